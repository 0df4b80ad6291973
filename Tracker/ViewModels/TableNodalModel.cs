/*
 * Carries one nodal task row for a table, with the same six values as the job row: ID, article,
 * name, description, end date and progress.
 */
namespace Tracker.ViewModels
{
    public class TableNodalModel
    {
        public int TaskID { get; set; }
        public string Article { get; set; }
        public string Name { get; set; }
        public string Description { get; set; }
        public DateTime DateEnd { get; set; }
        public double Progress { get; set; }


        /// <summary>
        /// Article takes its value from _taskNum.
        /// </summary>
        public TableNodalModel(int _taskID, string _taskNum, string _name, string _desc, DateTime _endDate, double _progress)
        {
            TaskID = _taskID;
            Article = _taskNum;
            Name = _name;
            Description = _desc;
            DateEnd = _endDate;
            Progress = _progress;
        }
    }
}
