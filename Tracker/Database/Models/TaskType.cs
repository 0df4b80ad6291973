/*
 * Describes a task category: name, description, float weight, and an Employees value stored as one
 * string.
 */
namespace Tracker.Database.Models
{
    public class TaskType
    {
        public int ID { get; set;}
        public string Name { get; set;} = string.Empty;
        public string Employees { get; set;} = string.Empty;
        public float Weight { get; set;}
        public string Description { get; set;} = string.Empty;
    }
}
