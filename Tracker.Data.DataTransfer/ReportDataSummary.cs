using System;

namespace Tracker.Data.DataTransfer
{
    /// <summary>
    /// One row of the summary report: a task with its status, hours and first and last dates.
    /// </summary>
    [Serializable]
    public class ReportDataSummary
    {
        public int ID { get; set; }
        public string Description { get; set; }
        public string Status { get; set; }
        public decimal Hours { get; set; }
        public DateTime StartDate { get; set; }
        public DateTime EndDate { get; set; }
    }
}
