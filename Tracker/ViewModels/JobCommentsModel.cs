/*
 * Holds one display row of job progress history: the employee's colour, name, title and link, next
 * to the comment text, its date and a preformatted progress string.
 */
using Tracker.Database.Models;

namespace Tracker.ViewModels
{
    public class JobCommentsModel
    {
        public string Color { get; set; } = "";
        public string Comment { get; set; } = "";
        public DateTime AddDate { get; set; }
        public string EmployeeName { get; set; } = "";
        public string EmployeeTitle { get; set; } = "";
        public string EmployeeProgress { get; set; } = "";
        public string TelegramLink { get; set; } = "";

        /// <summary>
        /// Progress is the fourth argument, before the employee name, and both are strings, so
        /// swapping them still compiles.
        /// </summary>
        public JobCommentsModel(string _color, string _comment, DateTime _addDate, string _progress , string _employeeName, string _employeeTitle, string _telegramLink) 
        {
            Color = _color;
            Comment = _comment;
            AddDate = _addDate;
            EmployeeName = _employeeName;
            EmployeeTitle = _employeeTitle;
            EmployeeProgress = _progress;
            TelegramLink = _telegramLink;
        }   
    }
}
