/*
 * Carries one tactical goal row for a table: task ID, article, name, description and end date,
 * with no progress value.
 */
namespace Tracker.ViewModels
{
    public class TableTacticalModel
    {
        public int TaskID { get; set; }
        public string Article { get; set; }
        public string Name { get; set; }
        public string Description { get; set; }
        public DateTime DateEnd { get; set; }

        public TableTacticalModel(int _taskID, string _taskNum, string _name, string _desc, DateTime _endDate) 
        {
            TaskID = _taskID;
            Article = _taskNum;
            Name = _name;
            Description = _desc;
            DateEnd = _endDate;
        }

    }
}
