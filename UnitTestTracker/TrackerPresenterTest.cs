/*
 * Tests TrackerPresenter in two ways. ConstructorTest and the date-limit test use fresh
 * substitutes for both data and view, while the others build the presenter on the real ITaskData
 * from the container with a substituted view and raise the view's events. The view's list
 * properties can only be set, so StartView captures each BindingList the presenter assigns, and
 * tests add rows to those lists to reach the presenter's AddingNew handling. Task rows are runtime
 * types with one property per custom task field, read and written by reflection. The folder test
 * puts an explorer executable first on PATH and sets EXPLORER_LOG so that opening a folder can be
 * seen in a file.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Threading;
using Microsoft.VisualStudio.TestTools.UnitTesting;
using NSubstitute;
using Tracker.Data.DataTransfer;
using Tracker.Services;
using Tracker.Views;
using FluentAssertions;
using Tracker.Presenters;
using Tracker;
using Tracker.Helper;

namespace UnitTestTracker
{
    /// <summary>
    /// Tests that TrackerPresenter can be built from substituted task data and view, and that
    /// construction fills in view defaults.
    /// </summary>
    [TestClass]
    public class TrackerPresenterTest 
    {
        // Substitutes
        private ITaskData taskdata;
        private ITrackerView trackerview;
   

        /// <summary>
        /// Runs before each test, so every test gets fresh substitutes with no leftover stubs or
        /// received calls.
        /// </summary>
        [TestInitialize]
        public void Initialize()
        {
            // Subsititute for Interfaces
            taskdata = Substitute.For<ITaskData>();
            trackerview = Substitute.For<ITrackerView>();
            
        }

        [TestMethod]
        public void ConstructorTest()
        {
            // Stubs the status list as empty, so the constructor gets a list rather than an
            // unconfigured default.
            taskdata.GetStatusDomainList().Returns(new List<StatusDomain>());

            // Constructor should not throw exceptions
            Action action = () => { ITrackerPresenter presenter = new TrackerPresenter(this.taskdata, this.trackerview); };
            // ShouldNotThrow runs the action, so a constructor exception fails here instead of in
            // the lines below.
            action.ShouldNotThrow();

            // Class initialization
            var prezenter = new TrackerPresenter(this.taskdata, this.trackerview);
            // Checks the default creation start against the current time, so any date not in the
            // future passes.
            this.trackerview.DetailCreateTimeStart.Should().BeOnOrBefore(DateTime.Now);
            // The status source is set even when the status list is empty, so the constructor adds
            // at least one entry of its own.
            this.trackerview.FilterStatusSource.Should().NotBeNull();

        }

        // The main window's jobs run through TrackerPresenter with the real TaskData on the test database.
        private static ITaskData Data
        {
            // Resolves on every read; the container is configured once by the assembly initializer
            // in TaskDataTest.
            get { return CastleWindsor.Resolve<ITaskData>(); }
        }

        private static string Unique(string prefix)
        {
            // A GUID fragment keeps descriptions unique on the shared database, so lookups by
            // description find one task.
            return prefix + Guid.NewGuid().ToString("N").Substring(0, 10);
        }

        private static int StatusId(string status)
        {
            var found = Data.GetStatusDomainList().FirstOrDefault(s => s.Status == status);
            // Looks the status up by name and inserts it when absent, returning the ID either way.
            return found != null ? found.ID : Data.UpdateStatusDomain(new StatusDomain { Status = status }).ID;
        }

        private static Task NewTask(string description)
        {
            StatusId("created");
            // Field() needs at least one custom task field to find a column, so a "Customer" field
            // is made when the store has none.
            if (!Data.GetTaskField().Any())
            {
                Data.UpdateTaskFieldDomain(new ObjectAttribute { AttributeName = "Customer", ObjectName = "task" });
            }
            Data.AddTask(description, 1m);
            // AddTask returns nothing, so the task is read back by its unique description.
            return Data.GetTaskInfoList().Single(t => t.Description == description);
        }

        /// <summary>
        /// Each assignment the presenter makes replaces these, so after an event they hold the
        /// latest list it handed the view.
        /// </summary>
        private BindingList<object> tasks;
        private BindingList<Log> logs;

        // The view's lists are write-only: keep what the presenter hands over.
        private ITrackerView StartView()
        {
            var view = Substitute.For<ITrackerView>();
            // When...Do intercepts the setter call and keeps its argument.
            view.When(v => v.TaskInputView = Arg.Any<BindingList<object>>()).Do(c => tasks = c.Arg<BindingList<object>>());
            view.When(v => v.LogInputView = Arg.Any<BindingList<Log>>()).Do(c => logs = c.Arg<BindingList<Log>>());
            new TrackerPresenter(Data, view);
            return view;
        }

        // A field that the rows carry as a column.
        private static string Field(object row)
        {
            // The first custom field name the row type has as a property; First throws if the row
            // carries none.
            return Data.GetTaskField().Select(f => f.AttributeName).First(n => row.GetType().GetProperty(n) != null);
        }

        private static object Column(object row, string name)
        {
            return row.GetType().GetProperty(name).GetValue(row, null);
        }

        [TestMethod]
        public void Start_ShowsRecentTasksWithLastTwoMonthsAndAllStatus()
        {
            var word = Unique("w");
            var task = NewTask("start " + word);
            var view = StartView();
            view.InputSearchWord = word;

            view.FilterTime.Should().Be("Last 2 Months");
            view.FilterTimeSource.Should().Contain("Last 2 Months");
            view.FilterStatusSource.First().Status.Should().Be("All");
            // "All" comes first with ID 0, the status value GetTasks treats as no status filter.
            view.FilterStatusSource.First().ID.Should().Be(0);
            view.InitializeTaskView += Raise.Event();

            // Rows are Task instances sorted by ascending ID and include this task.
            tasks.Cast<Task>().Select(t => t.ID).Should().Contain(task.ID).And.BeInAscendingOrder();
        }

        [TestMethod]
        public void Filters_StatusAndWordNarrowTheList()
        {
            var word = Unique("w");
            var hit = NewTask("hit " + word);
            var moved = NewTask(Unique("moved "));
            var view = StartView();

            view.InputSearchWord = word;
            view.InitializeTaskView += Raise.Event();
            // Only the hit task carries the word, so it is the one row.
            tasks.Cast<Task>().Select(t => t.ID).Should().Equal(hit.ID);

            view.InputSearchWord = null;
            // A new unique status; logging the moved task in it below moves the task there, and
            // the null word drops the word filter.
            view.FilterStatus = StatusId("status " + word);
            Data.AddLog(moved.ID, "moved", view.FilterStatus, 1m);
            view.InitializeTaskView += Raise.Event();
            tasks.Cast<Task>().Select(t => t.ID).Should().Equal(moved.ID);
        }

        [TestMethod]
        public void NewTask_HasFieldColumnsAndStatus1_SavingStoresIt_EditingStoresChanges()
        {
            NewTask(Unique("other "));
            var view = StartView();
            // A word that matches nothing leaves the list empty, so the row added below is the
            // only one.
            view.InputSearchWord = Unique("none");
            view.InitializeTaskView += Raise.Event();

            // AddNew raises the list's AddingNew, where the presenter builds a row of the runtime
            // task type.
            var row = (Task)tasks.AddNew();
            var field = Field(row);
            // A new row starts with StatusId 1 and an empty string for each field column.
            row.StatusId.Should().Be(1);
            Column(row, field).Should().Be(string.Empty);
            row.Description = Unique("new ");
            row.GetType().GetProperty(field).SetValue(row, "ACME", null);
            // The row has ID 0, so the update inserts it, and the presenter writes the new ID and
            // CreatedDate back into the same object.
            view.UpdateTask += Raise.Event<EventHandler<Task>>(view, row);

            row.ID.Should().BeGreaterThan(0);
            row.CreatedDate.Should().HaveValue();
            // An inserted task gets exactly one log, described "created".
            Data.GetLog(row.ID).Select(l => l.Description).Should().Equal("created");
            Data.GetTaskField(row.ID).Single(f => f.ObjectAttribute.AttributeName == field).Value.Should().Be("ACME");

            row.Description = Unique("edited ");
            row.GetType().GetProperty(field).SetValue(row, "Globex", null);
            // The row now has an ID, so this update changes the stored task and field value
            // instead of inserting.
            view.UpdateTask += Raise.Event<EventHandler<Task>>(view, row);
            Data.GetTaskInfoList().Single(t => t.ID == row.ID).Description.Should().Be(row.Description);
            Data.GetTaskField(row.ID).Single(f => f.ObjectAttribute.AttributeName == field).Value.Should().Be("Globex");
        }

        [TestMethod]
        public void DeleteTask_DeletesTheTaskWithItsLogs()
        {
            var task = NewTask(Unique("delete "));
            Data.AddLog(task.ID, "second", task.StatusId, 2m);
            var view = StartView();
            view.InputSearchWord = task.Description;

            // Deleting the task also removes its two logs.
            view.DeleteTask += Raise.Event<EventHandler<Task>>(view, task);

            Data.GetLog(task.ID).Should().BeEmpty();
            Data.GetTaskInfoList().Should().NotContain(t => t.ID == task.ID);
        }

        [TestMethod]
        public void Logs_ShowAddEditDelete_NewLogMovesTheTaskToItsStatus()
        {
            var task = NewTask(Unique("logs "));
            var view = StartView();
            // CurrentTask is stubbed so new log rows attach to this task.
            view.CurrentTask.Returns(task);

            view.InitializeLogView += Raise.Event<EventHandler<Task>>(view, task);
            // The only log is the one AddTask wrote, described like the task.
            logs.Select(l => l.Description).Should().Equal(task.Description);

            // The presenter fills a new log with the current task's ID and status and 0 hours.
            var log = logs.AddNew();
            log.TaskId.Should().Be(task.ID);
            log.StatusId.Should().Be(task.StatusId);
            log.Hours.Should().Be(0);
            log.Description = "worked";
            log.StatusId = StatusId("in progress");
            // The first save inserts the log and moves the task to the log's status.
            view.UpdateLog += Raise.Event<EventHandler<Log>>(view, log);
            log.ID.Should().BeGreaterThan(0);
            Data.GetTaskInfoList().Single(t => t.ID == task.ID).StatusId.Should().Be(log.StatusId.Value);

            log.Hours = 2.5m;
            // The log now has an ID, so this save updates its hours.
            view.UpdateLog += Raise.Event<EventHandler<Log>>(view, log);
            Data.GetLog(task.ID).Single(l => l.ID == log.ID).Hours.Should().Be(2.5m);

            view.DeleteLog += Raise.Event<EventHandler<Log>>(view, log);
            Data.GetLog(task.ID).Should().NotContain(l => l.ID == log.ID);

            // a task whose logs are all deleted shows an empty log list, not the last task's
            var other = NewTask(Unique("no logs "));
            // Deleting the other task's only log leaves it with none before its log view is
            // opened.
            view.DeleteLog += Raise.Event<EventHandler<Log>>(view, Data.GetLog(other.ID).Single());
            view.InitializeLogView += Raise.Event<EventHandler<Task>>(view, other);
            logs.Should().BeEmpty();
        }

        [TestMethod]
        public void NewLog_WithoutSelectedTask_AsksForATask()
        {
            var task = NewTask(Unique("none "));
            var view = StartView();
            view.InitializeLogView += Raise.Event<EventHandler<Task>>(view, task);
            // CurrentTask is cleared after the log view opens, so the next new log row finds no
            // task.
            view.CurrentTask.Returns((Task)null);

            logs.AddNew();

            view.Received().ShowMessage("Please select task before creating logs");
        }

        [TestMethod]
        public void FolderLink_ShowsCreateFolder_CreatesIt_ThenOpensIt()
        {
            // The explorer stand-in in stubs/ writes the folder it was asked to open to EXPLORER_LOG.
            var dir = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory);
            while (!Directory.Exists(Path.Combine(dir.FullName, "stubs", "explorer"))) dir = dir.Parent;
            // Prepending the folder makes it win over any other explorer on PATH, for this process
            // and the processes it starts.
            Environment.SetEnvironmentVariable("PATH", Path.Combine(dir.FullName, "stubs", "explorer") + Path.PathSeparator + Environment.GetEnvironmentVariable("PATH"));
            // GetTempFileName creates an empty file; a length of 0 means nothing has been opened
            // yet.
            var opened = Path.GetTempFileName();
            Environment.SetEnvironmentVariable("EXPLORER_LOG", opened);
            var task = NewTask(Unique("folder "));
            // The expected folder is the FileRootPath setting, a backslash and the task
            // description.
            var folder = new AppSetting().GetAppSetting("FileRootPath") + @"\" + task.Description;
            var view = StartView();

            view.InitializeLogView += Raise.Event<EventHandler<Task>>(view, task);
            // Before the folder exists the link reads "Create Folder".
            view.FilePath.Should().Be("Create Folder");
            // The first click creates the folder, and the link then shows its path.
            view.FilesLinkClicked += Raise.Event<EventHandler<string>>(view, task.Description);
            Directory.Exists(folder).Should().BeTrue();
            view.FilePath.Should().Be(folder);

            // The folder now exists, so this click opens it in a separate process.
            view.FilesLinkClicked += Raise.Event<EventHandler<string>>(view, task.Description);
            // Polls up to 50 times 100 ms, five seconds in all, for the other process to write the
            // file.
            for (var i = 0; i < 50 && new FileInfo(opened).Length == 0; i++) Thread.Sleep(100);
            File.ReadAllText(opened).Should().Contain(task.Description);
            // Directory.Delete removes only an empty folder, and this one holds nothing.
            Directory.Delete(folder);
        }

        [TestMethod]
        public void GetDatelimit_MapsEachTimeFilter_UnknownTextIsOneDayBack()
        {
            taskdata.GetStatusDomainList().Returns(new List<StatusDomain>());
            // Kept in a variable so GetDatelimit can be called directly.
            var presenter = new TrackerPresenter(this.taskdata, this.trackerview);
            var now = DateTime.Now;
            // Expected limit for each filter text; text not listed, such as "anything", falls back
            // to one day back.
            var expected = new Dictionary<string, DateTime>
            {
                { "All", now.AddYears(-10) }, { "Last Day", now.AddDays(-1) }, { "Last 2 Days", now.AddDays(-2) },
                { "Last Week", now.AddDays(-7) }, { "Last 2 Weeks", now.AddDays(-14) },
                { "Last Month", now.AddMonths(-1) }, { "Last 2 Months", now.AddMonths(-2) }, { "anything", now.AddDays(-1) }
            };
            foreach (var filter in expected)
            {
                // A 5000 ms tolerance covers the time between the test's DateTime.Now and the
                // presenter's.
                presenter.GetDatelimit(filter.Key).Should().BeCloseTo(filter.Value, 5000, filter.Key);
            }
        }

        [TestMethod]
        public void TaskRows_CarryEveryCustomFieldColumn_StoredValueOrEmpty()
        {
            var word = Unique("w");
            var stored = NewTask("stored " + word);
            var blank = NewTask("blank " + word);
            var view = StartView();
            view.InputSearchWord = word;
            view.InitializeTaskView += Raise.Event();
            // The field is taken from the columns of the first loaded row's type.
            var field = Data.GetTaskField().First(f => f.AttributeName == Field(tasks[0]));
            // The value is stored after the first refresh, so the second refresh must rebuild the
            // rows to show it.
            Data.UpdateTaskField(new ObjectData { Key = stored.ID, AttributeId = field.ID, Value = "ACME" });

            view.InitializeTaskView += Raise.Event();

            Column(tasks.Single(t => ((Task)t).ID == stored.ID), field.AttributeName).Should().Be("ACME");
            // A task with no value for the field shows an empty string.
            Column(tasks.Single(t => ((Task)t).ID == blank.ID), field.AttributeName).Should().Be(string.Empty);
            // A row added by the grid has the same runtime type as the loaded rows.
            tasks.AddNew().GetType().Should().Be(tasks[0].GetType());

            // a field added later is a column of the rows built next; a stored empty value can be changed
            var added = Data.UpdateTaskFieldDomain(new ObjectAttribute { AttributeName = Unique("Field"), ObjectName = "task" });
            Data.UpdateTaskField(new ObjectData { Key = blank.ID, AttributeId = added.ID, Value = null });
            view.InitializeTaskView += Raise.Event();
            var row = tasks.Single(t => ((Task)t).ID == blank.ID);
            // A stored null comes back as null in the row, unlike the empty string shown when no
            // value is stored.
            Column(row, added.AttributeName).Should().BeNull();
            row.GetType().GetProperty(added.AttributeName).SetValue(row, "Initech", null);
            Column(row, added.AttributeName).Should().Be("Initech");
            // The added field is removed so rows built by other tests do not carry it as a column.
            Data.DeleteTaskFieldDomain(added);
        }
    }
}
