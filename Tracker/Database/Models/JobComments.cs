/*
 * Represents one comment on a job task, tied to task and employee by ID, with progress values and
 * timestamp.
 */
namespace Tracker.Database.Models
{
    public class JobComments
    {
        public int ID { get; set; }
        public int JobTaskID { get; set; }
        public int EmployeeID { get; set; }
        public int EmployeeProgress { get; set; }
        public int ProgressType { get; set; }
        public DateTime AddDate { get; set; }
        public string Comment { get; set; } = string.Empty;
    }
}
