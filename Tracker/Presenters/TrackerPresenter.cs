/*
 * Connects a tracker view to a task data source. The constructor sets default date ranges on the
 * view, fills the filter lists and subscribes to the view's events. Most event handlers pass the
 * call to a public method of the same name, which queries or saves through _td and writes the
 * results back into view properties. Task grid rows are dynamic objects that add each task's
 * custom field values, and the log grid is a BindingList for the selected task. Each task can also
 * have a folder under a configured root path, named after its description.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using System.IO;
using System.Diagnostics;
using Tracker.Data.DataTransfer;
using Tracker.Data.EFDAL.Interfaces.Entity;
using Tracker.Services;
using Tracker.Views;
using System.ComponentModel;
using Tracker.Helper;

namespace Tracker.Presenters
{
    public class TrackerPresenter:ITrackerPresenter
    {
        private ITaskData _td;
        private ITrackerView _tv;
        /// <summary>
        /// These labels must match the case labels in GetDatelimit exactly, because any other text
        /// falls to its default of one day.
        /// </summary>
        private List<string> _filterTime = new List<string> { "All","Last Day", "Last 2 Days", "Last Week", "Last 2 Weeks", "Last Month", "Last 2 Months" };
        /// <summary>
        /// Read once when the presenter is built; folder paths are formed as this root plus a
        /// backslash plus the task description.
        /// </summary>
        private string _rootPath = new AppSetting().GetAppSetting("FileRootPath");

        public TrackerPresenter(ITaskData td, ITrackerView tv)
        {
            _td = td;
            _tv = tv;

            // Create search form date range
            _tv.DetailCreateTimeStart = DateTime.Now.AddMonths(-2);
            _tv.DetailCreateTimeEnd = DateTime.Now;
            _tv.DetailUpdateTimeStart = DateTime.Now.AddMonths(-2);
            _tv.DetailUpdateTimeEnd = DateTime.Now;
            _tv.SummaryCreateTimeStart = DateTime.Now.AddMonths(-2);
            _tv.SummaryCreateTimeEnd = DateTime.Now;
            _tv.SummaryUpdateTimeStart = DateTime.Now.AddMonths(-2);
            _tv.SummaryUpdateTimeEnd = DateTime.Now;
            _tv.SummaryReportCreateTimeStart = DateTime.Now.AddMonths(-2);
            _tv.SummaryReportCreateTimeEnd = DateTime.Now;
            _tv.SummaryReportUpdateTimeStart = DateTime.Now.AddMonths(-2);
            _tv.SummaryReportUpdateTimeEnd = DateTime.Now;
            // Runs after _td and _tv are assigned, because it reads statuses from _td and writes
            // the filter sources to _tv.
            InitializeTaskViewFilter();

            _tv.ShowOptionForm += ShowOption;
            _tv.InitializeLogView += InitializeLogView;
            _tv.InitializeReport += InitializeReport;
            _tv.UpdateLog += UpdateLog;
            _tv.DeleteLog += DeleteLog;
            _tv.DeleteTask += DeleteTask;
            _tv.UpdateTask += UpdateTask;
            _tv.InitializeTaskView += InitializeTaskView;
            _tv.InitializeSummarySearchView += InitializeSummarySearchView;
            _tv.InitializeDetailSearchView += InitializeDetailSearchView;
            _tv.FilesLinkClicked += Files_LinkClicked;
        }

        public ITrackerView TrackerView { get { return _tv; } }

        // Triggered by "Option" Button, show option form
        public void ShowOption(object sender, EventArgs e)
        {
            // Resolved from the container on every click, and Show opens the form without blocking
            // the tracker window.
            var optionPresenter = CastleWindsor.Resolve<OptionPresenter>();
            var option = optionPresenter.OptionView as Form;
            option.Show();
        }

        // show Files folder
        public void Files_LinkClicked(object sender, string e)
        {
            // e is used as a folder name under the root, the same task description that
            // InitializeLogView uses to build the path.
            var path = _rootPath + @"\" + e;

            if (Directory.Exists(path))
            {
                Process.Start("explorer.exe", path);
            }
            else if (_tv.FilePath == "Create Folder")
            {
                // A folder is created only when the view shows the "Create Folder" marker set by
                // InitializeLogView; FilePath is then switched to the real path, so the next click
                // opens it in Explorer.
                Directory.CreateDirectory(_rootPath + @"\" + e);
                _tv.FilePath = _rootPath + @"\" + e;
            }
        }

        public void InitializeLogView(object sender, Task e)
        {
            InitializeLogView(e);
        }

        public void InitializeReport(object sender, EventArgs e)
        {
            InitializeReport();
        }

        public void InitializeTaskView(object sender, EventArgs e)
        {
            InitializeTaskView();
        }

        public void InitializeSummarySearchView(object sender, EventArgs e)
        {
            InitializeSummarySearchView();
        }

        public void InitializeDetailSearchView(object sender, EventArgs e)
        {
            InitializeDetailSearchView();
        }

        public void UpdateLog(object sender, Log e)
        {
            if (e != null)
            {
                // Copies the stored ID and ModifiedDate back into the grid's object, so a newly
                // added row keeps its generated key; null entries are ignored.
                var log = UpdateLog(e);
                e.ID = log.ID;
                e.ModifiedDate = log.ModifiedDate;
            }
        }

        public void DeleteLog(object sender, Log e)
        {
            DeleteLog(e);
        }

        public void DeleteTask(object sender, Task e)
        {
            DeleteTask(e);
        }

        public void UpdateTask(object sender, Task e)
        {
            // Same write-back as UpdateLog, here copying ID and CreatedDate, but with no null
            // check on e.
            var task = UpdateTask(e);
            e.ID = task.ID;
            e.CreatedDate = task.CreatedDate;
        }

        public void InitializeDetailSearchView()
        {
            var logInfos = _td.GetLogInfoList(_tv.DetailCreateTimeStart, _tv.DetailCreateTimeEnd, _tv.DetailUpdateTimeStart, _tv.DetailUpdateTimeEnd, _tv.DetailSearchWord);
            // Flattens each log into an anonymous row, using an empty string when the task or
            // status navigation is null. Rows are sorted by TaskId and then LogId, both
            // descending, so the highest IDs come first.
            _tv.DetailSearchView = logInfos.Select(l1 => new { TaskId = l1.TaskId, TaskDescription = l1.Task_logTask == null ? string.Empty : l1.Task_logTask.Description, LogId = l1.ID, Description = l1.Description, Status = l1.Status_logStatusDomain == null ? string.Empty : l1.Status_logStatusDomain.Status, Hours = l1.Hours, ModifiedDate = l1.ModifiedDate }).OrderByDescending(l => l.TaskId).ThenByDescending(l => l.LogId).ToList<object>();
        }

        public void InitializeSummarySearchView()
        {
            var tasks = _td.GetTaskInfoList(_tv.SummaryCreateTimeStart, _tv.SummaryCreateTimeEnd, _tv.SummaryUpdateTimeStart, _tv.SummaryUpdateTimeEnd);
            _tv.TaskSearchView = tasks.Select(t =>
            {
                // Hours is the sum over the task's logs, or 0 with no logs. EndDate is the latest
                // log ModifiedDate; with no logs it is a date 100 years ago, so such tasks stand
                // out when sorted.
                var hours = t.Task_logLogList.Count < 1 ? 0 : t.Task_logLogList.Sum(l => l.Hours);
                var endDate = t.Task_logLogList.Count < 1 ? DateTime.Now.AddYears(-100).ToShortDateString() : t.Task_logLogList.Max(l => l.ModifiedDate).Value.ToShortDateString();
                return new { ID = t.ID, Description = t.Description, Status = t.Status_taskStatusDomain.Status, Hours = hours, StartDate = t.CreatedDate, EndDate = endDate };
            }).OrderBy(t => t.ID).ToList<object>();
        }

        public void InitializeReport()
        {
            // Uses the same aggregation as the summary search but fills typed ReportDataSummary
            // objects with DateTime values, unwrapping the nullable hours and created date with
            // .Value.
            var tasks = _td.GetTaskInfoList(_tv.SummaryReportCreateTimeStart, _tv.SummaryReportCreateTimeEnd, _tv.SummaryReportUpdateTimeStart, _tv.SummaryReportUpdateTimeEnd);
            var reportData = tasks.Select(t =>
            {
                 var hours = t.Task_logLogList.Count < 1 ? 0 : t.Task_logLogList.Sum(l => l.Hours);
                 var endDate = t.Task_logLogList.Count < 1 ? DateTime.Now.AddYears(-100) : t.Task_logLogList.Max(l => l.ModifiedDate).Value;
                 return new ReportDataSummary { ID = t.ID, Description = t.Description, Status = t.Status_taskStatusDomain.Status, Hours = hours.Value, StartDate = t.CreatedDate.Value, EndDate = endDate }; 
            }
            ).OrderBy(t => t.ID).ToList();
            // The report definition is looked up in the process's current working directory, not
            // next to the executable.
            _tv.ReportPath = Directory.GetCurrentDirectory() + "\\ReportSummary.rdlc";
            _tv.ReportSource = reportData;
        }

       

        public void InitializeTaskView()
        {
            var statusFilter = _tv.FilterStatus;
            var datelimit = GetDatelimit(_tv.FilterTime);
            var tasks = _td.GetTasks(datelimit, statusFilter, _tv.InputSearchWord);
            var fields = _td.GetTaskField();
            // Every field name is first set to an empty string, so all rows have the same columns
            // even when a task has no stored value for some fields. The task's stored values then
            // overwrite those entries through Set.
            var taskView = new BindingList<object>(tasks.Select(t =>
            {
                Dictionary<string, object> dicValues = new Dictionary<string, object>();
                foreach (var field in fields)
                {
                    dicValues.Add(field.AttributeName, String.Empty);
                }
                dynamic task = t.Add<object>(dicValues);

                // Runs one GetTaskField query per task row.
                foreach (var row in _td.GetTaskField(t.ID))
                {
                    task.Set(row.ObjectAttribute.AttributeName, row.Value);
                }
                return task;
            }).OrderBy(t => t.ID).ToList());
            // New grid rows get the same dynamic shape from AddNewTask.
            taskView.AddingNew += AddNewTask;
            _tv.TaskInputView = taskView;
        }

        public void InitializeLogView(Task t)
        {
            // A null task clears the log grid and leaves FilePath unchanged.
            if (t == null)
            {
                _tv.LogInputView = null;
            }
            else
            {
                var logView = new BindingList<Log>(_td.GetLog(t.ID).OrderBy(l => l.ID).ToList());
                logView.AddingNew += AddNewLog;
                _tv.LogInputView = logView;
                var taskdes = t == null? "not existing": t.Description;
                // FilePath ends up either as an existing folder path or as the "Create Folder"
                // marker that Files_LinkClicked checks for.
                if (Directory.Exists(_rootPath + @"\" + taskdes))
                {
                    _tv.FilePath = _rootPath + @"\" + taskdes;
                }
                else
                {
                    _tv.FilePath = "Create Folder";
                }
            }
        }

        private void AddNewLog(object sender, AddingNewEventArgs e)
        {
            // A new log takes the selected task's ID and current status and starts at 0 hours.
            var task = _tv.CurrentTask;
            if (task != null)
            {
                e.NewObject = new Log { TaskId = task.ID, StatusId = task.StatusId, Hours = 0 };
            }
            else
            {
                // With no selected task, no log object is supplied and the user is told to pick a
                // task first.
                e.NewObject = null;
                _tv.ShowMessage("Please select task before creating logs");
            }
            
        }

        public void AddNewTask(object sender, AddingNewEventArgs e)
        {
            // New tasks start with StatusId 1 and an empty value for every defined field, matching
            // the rows built in InitializeTaskView.
            var taskDef = new Task { StatusId = 1 };
            Dictionary<string, object> dicValues = new Dictionary<string, object>();
            foreach (var field in _td.GetTaskField())
            {
                dicValues.Add(field.AttributeName, String.Empty);
            }
            e.NewObject = taskDef.Add<object>(dicValues);
        }

        public void InitializeTaskViewFilter()
        {
            _tv.FilterTimeSource = _filterTime;
            _tv.FilterTime = "Last 2 Months";
            var statusList = _td.GetStatusDomainList();
            // A status with ID 0 labelled "All" is added, and ordering by ID puts it ahead of any
            // status with a positive ID.
            statusList.Add(new StatusDomain {ID = 0, Status = "All"});
            _tv.FilterStatusSource = statusList.OrderBy(s => s.ID).ToList();
        }

        /// <summary>
        /// Turns a filter label into a cutoff time counted back from now. "All" means ten years
        /// back rather than no limit, and an unknown label gives one day. For example, "Last 2
        /// Weeks" at noon returns noon fourteen days earlier.
        /// </summary>
        public DateTime GetDatelimit(string filterTime)
        {
            switch (filterTime)
            {
                case "All":
                {
                    return DateTime.Now.AddYears(-10);
                }
                case "Last Week":
                {
                    return DateTime.Now.AddDays(-7);
                }
                case "Last 2 Weeks":
                {
                    return DateTime.Now.AddDays(-14);
                }
                    
                case "Last Day":
                {
                    return DateTime.Now.AddDays(-1);
                }
                case "Last 2 Days":
                {
                    return DateTime.Now.AddDays(-2);
                }
                
                case "Last Month":
                {
                    return DateTime.Now.AddMonths(-1);
                }
                case "Last 2 Months":
                {
                    return DateTime.Now.AddMonths(-2);
                }
                    
                default:
                {
                    return DateTime.Now.AddDays(-1);
                }
            }  
        }

        public Task UpdateTask(Task t)
        {
            return _td.UpdateTask(t);
        }

        public Log UpdateLog(Log l)
        {
            return _td.UpdateLog(l);
        }

        public void DeleteTask(Task t)
        {
            // The task's logs are deleted one by one before the task itself, so no log is left
            // pointing at a removed task.
            var logs = _td.GetLog(t.ID);
            foreach (var log in logs)
            {
                _td.DeleteLog(log.ID);
            }
            _td.DeleteTask(t.ID);
            // Both grids are reloaded after the deletion.
            InitializeTaskView();
            // Passing a Task with ID 0 instead of null reloads the log grid with whatever is
            // fetched for ID 0. Because its Description is null, the folder check runs against the
            // root path followed by a bare backslash.
            InitializeLogView(new Task{ID = 0});
        }

        public void DeleteLog(Log l)
        {
            // Deletes only this log by ID and does not reload either grid, unlike DeleteTask.
            _td.DeleteLog(l.ID);
        }
       

    }
}
