using System;
using System.Collections.Generic;
using System.ComponentModel;
using Tracker.Data.DataTransfer;

namespace Tracker.Views
{
    /// <summary>
    /// Contract for the main screen: inputs and filters are exposed as properties, and user actions
    /// are raised as events for a presenter to handle.
    /// </summary>
    public interface ITrackerView
    {
        #region properties
        Task CurrentTask { get; }

        int FilterStatus { get; set; }
        List<StatusDomain> FilterStatusSource { get; set; }
        string FilterTime { get; set; }
        List<string> FilterTimeSource { get; set; }

        /// <summary>
        /// Write-only, so the presenter can replace this list but never read it back; items are
        /// typed object.
        /// Write-only, so the view only receives task and log lists and never hands them back.
        /// </summary>
        BindingList<object> TaskInputView { set; }
        BindingList<Log> LogInputView { set; }
        string InputSearchWord { get; set; }
        void ShowMessage(string message);

        string FilePath { get; set; }
        /// <summary>
        /// Each search has its own Start and End pair; nothing here requires Start to be before
        /// End.
        /// Each search and report tab has its own start and end pairs for create and update time,
        /// so changing one tab's range leaves the others untouched.
        /// </summary>
        DateTime DetailCreateTimeEnd { get; set; }
        DateTime DetailCreateTimeStart { get; set; }
        DateTime DetailUpdateTimeEnd { get; set; }
        DateTime DetailUpdateTimeStart { get; set; }
        string DetailSearchWord { get; set; }
        /// <summary>
        /// Search results are untyped object lists, so the displayed row type is left to whoever
        /// fills them.
        /// </summary>
        List<object> DetailSearchView { get; set; }

        DateTime SummaryCreateTimeEnd { get; set; }
        DateTime SummaryCreateTimeStart { get; set; }
        DateTime SummaryUpdateTimeEnd { get; set; }
        DateTime SummaryUpdateTimeStart { get; set; }
        List<object> TaskSearchView { get; set; }

        /// <summary>
        /// Kept apart from the Summary bounds, so the report and the summary search use independent
        /// ranges.
        /// </summary>
        DateTime SummaryReportCreateTimeEnd { get; set; }
        DateTime SummaryReportCreateTimeStart { get; set; }
        DateTime SummaryReportUpdateTimeEnd { get; set; }
        DateTime SummaryReportUpdateTimeStart { get; set; }
        List<ReportDataSummary> ReportSource { get; set; }
        string ReportPath { get; set; }
        #endregion


        // workspace event
        event EventHandler ShowOptionForm;

        // normal command events
        event EventHandler<Task> InitializeLogView;
        event EventHandler InitializeReport;
        /// <summary>
        /// Item commands pass the Task or Log they act on; the Initialize events carry no data.
        /// </summary>
        event EventHandler<Log> DeleteLog;
        event EventHandler<Task> DeleteTask;
        event EventHandler<Log> UpdateLog;
        event EventHandler<Task> UpdateTask;
        event EventHandler InitializeTaskView;
        event EventHandler InitializeSummarySearchView;
        event EventHandler InitializeDetailSearchView;

        /// <summary>
        /// The string argument carries the clicked file link.
        /// </summary>
        event EventHandler<string> FilesLinkClicked;
    }
}
