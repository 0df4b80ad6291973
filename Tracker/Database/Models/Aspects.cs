/*
 * Aspect record; JobTask and other models store its ID.
 */
namespace Tracker.Database.Models
{
    public class Aspects
    {
        public int ID { get; set; }
        public string Name { get; set; } = string.Empty;
    }
}
