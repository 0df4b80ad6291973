/*
 * Exercises the presenters' search, report and options handlers end to end. Each test writes its
 * own rows through the resolved ITaskData, builds a TrackerPresenter or OptionPresenter on a
 * substituted view, raises the view's events with NSubstitute, and reads back what the presenter
 * assigned to the view's properties. Detail and summary grid rows are read by property name
 * through reflection, while report rows are typed. The database is shared with other tests, so
 * names carry a random suffix and assertions filter to the test's own rows. The last two tests
 * swap the database for a substituted ITaskData, so ordering, sums and empty-value rules can be
 * pinned exactly.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Linq;
using FluentAssertions;
using Microsoft.VisualStudio.TestTools.UnitTesting;
using NSubstitute;
using Tracker.Data.DataTransfer;
using Tracker.Data.EFDAL.Interfaces.Entity;
using Tracker.Helper;
using Tracker.Presenters;
using Tracker.Services;
using Tracker.Views;

namespace UnitTestTracker
{
    /// <summary>
    /// The detail search, the summary search, the summary report and the options window,
    /// through TrackerPresenter and OptionPresenter with the real TaskData on the test database,
    /// then the rules they rest on with substituted data.
    /// </summary>
    [TestClass]
    public class SearchAndOptionTest
    {
        /// <summary>
        /// Resolves on every read, so it relies on the container having been configured beforehand;
        /// the assembly initializer in TaskDataTest does that once for the whole test assembly.
        /// </summary>
        private static ITaskData Data
        {
            get { return CastleWindsor.Resolve<ITaskData>(); }
        }

        private static string Unique(string prefix)
        {
            // Ten hex characters of a new GUID keep descriptions and status names distinct across
            // tests and runs, so the Single lookups below stay unambiguous on a database that
            // keeps rows from earlier tests.
            return prefix + Guid.NewGuid().ToString("N").Substring(0, 10);
        }

        private static int StatusId(string status)
        {
            var found = Data.GetStatusDomainList().FirstOrDefault(s => s.Status == status);
            // Looks the status up by name and inserts it when absent, returning the ID either way;
            // this relies on UpdateStatusDomain handing back the stored row with its new ID.
            return found != null ? found.ID : Data.UpdateStatusDomain(new StatusDomain { Status = status }).ID;
        }

        // AddTask gives no ID back, so the task is found again by its description.
        private static Task NewTask(string description, decimal hours, params decimal[] moreLogs)
        {
            // AddTask gives the new task the "created" status, so that status row must exist
            // first; the returned ID is not needed here.
            StatusId("created");
            Data.AddTask(description, hours);
            // Single throws if the description was used twice, which the unique suffix in every
            // caller's description prevents.
            var id = Data.GetTaskInfoList().Single(t => t.Description == description).ID;
            // Each extra hour value becomes one more log in status "in progress", and AddLog moves
            // the task to that status; for example NewTask(d, 1.5m, 2m) leaves two logs, 3.5 hours
            // in all, and a task in progress.
            foreach (var h in moreLogs)
            {
                Data.AddLog(id, description + " log", StatusId("in progress"), h);
            }
            // Reloaded so the returned task carries its stored status, logs and dates, which the
            // tests compare against the presenter's rows.
            return Data.GetTaskInfoList().Single(t => t.ID == id);
        }

        // The presenter's rows are anonymous types of another assembly: read them by name.
        private static object P(object row, string name)
        {
            // GetProperty returns null for an unknown name, so a renamed column fails the test
            // here with a NullReferenceException.
            return row.GetType().GetProperty(name).GetValue(row, null);
        }

        private static ITrackerView View(ITaskData data)
        {
            var view = Substitute.For<ITrackerView>();
            // The presenter attaches itself to the view's events in its constructor, so the
            // instance needs no variable; the end dates below are set afterwards so they replace
            // any defaults the constructor assigned.
            new TrackerPresenter(data, view);
            // The stored dates may round up past the constructor's "now".
            view.DetailCreateTimeEnd = view.DetailUpdateTimeEnd = DateTime.Now.AddMinutes(1);
            // The same one-minute margin is applied to the summary search and the summary report
            // ranges.
            view.SummaryCreateTimeEnd = view.SummaryUpdateTimeEnd = DateTime.Now.AddMinutes(1);
            view.SummaryReportCreateTimeEnd = view.SummaryReportUpdateTimeEnd = DateTime.Now.AddMinutes(1);
            return view;
        }

        [TestMethod]
        public void DetailSearch_ListsLogsInRangesWithTheWord_NewestTaskFirst()
        {
            var word = Unique("w");
            var first = NewTask("first " + word, 1.5m, 2m);
            var second = NewTask("second " + word, 3m);
            // The third task lacks the word, so none of its logs may appear in the rows.
            NewTask(Unique("other "), 4m);
            var view = View(Data);
            view.DetailSearchWord = word;

            // With NSubstitute, += Raise.Event() invokes the handler the presenter attached; it
            // does not subscribe anything.
            view.InitializeDetailSearchView += Raise.Event();

            var rows = view.DetailSearchView;
            // Expected order: second has the higher ID, so its one log comes first, then first's
            // two logs newest first, its 2-hour "in progress" log before the 1.5-hour "created"
            // log written by AddTask.
            rows.Select(r => (int?)P(r, "TaskId")).Should().Equal(second.ID, first.ID, first.ID);
            rows.Select(r => P(r, "TaskDescription")).Should().Equal(second.Description, first.Description, first.Description);
            rows.Select(r => P(r, "Status")).Should().Equal("created", "in progress", "created");
            rows.Select(r => (decimal?)P(r, "Hours")).Should().Equal(3m, 2m, 1.5m);

            // Moving the update-time end back a day puts every log of this run outside the range,
            // so the same word now yields no rows.
            view.DetailUpdateTimeEnd = DateTime.Now.AddDays(-1);
            view.InitializeDetailSearchView += Raise.Event();
            view.DetailSearchView.Should().BeEmpty();
        }

        [TestMethod]
        public void SummarySearch_ListsEachTaskWithTotalHoursStartAndLastLogDate()
        {
            // The two logs give 1.5 + 2.25 = 3.75 hours, and the second one moved the task to "in
            // progress".
            var task = NewTask(Unique("summary "), 1.5m, 2.25m);
            var view = View(Data);

            view.InitializeSummarySearchView += Raise.Event();

            // Other tests' tasks share the database, so the row is picked by ID instead of
            // assuming a count or position.
            var row = view.TaskSearchView.Single(r => (int)P(r, "ID") == task.ID);
            ((decimal?)P(row, "Hours")).Should().Be(3.75m);
            P(row, "Status").Should().Be("in progress");
            ((DateTime?)P(row, "StartDate")).Should().Be(task.CreatedDate);
            // In the search grid EndDate is the latest log's ModifiedDate as a short date string;
            // the report row keeps the full DateTime.
            P(row, "EndDate").Should().Be(task.Task_logLogList.Max(l => l.ModifiedDate).Value.ToShortDateString());
        }

        [TestMethod]
        public void Report_PointsAtTheRdlcAndHandsTheSameTasksAndHours()
        {
            var task = NewTask(Unique("report "), 1m, 0.5m);
            var view = View(Data);

            view.InitializeSummarySearchView += Raise.Event();
            // Raised after the summary search so both lists come from the same date ranges and can
            // be compared row by row.
            view.InitializeReport += Raise.Event();

            // The expected path is the working directory joined with a backslash and the report
            // file name, the same concatenation the presenter is expected to build.
            view.ReportPath.Should().Be(Directory.GetCurrentDirectory() + "\\ReportSummary.rdlc");
            view.ReportSource.Select(r => r.ID).Should().Equal(view.TaskSearchView.Select(r => (int)P(r, "ID")));
            view.ReportSource.Select(r => (decimal?)r.Hours).Should().Equal(view.TaskSearchView.Select(r => (decimal?)P(r, "Hours")));
            var row = view.ReportSource.Single(r => r.ID == task.ID);
            // One hour from AddTask plus the 0.5-hour log gives 1.5.
            row.Hours.Should().Be(1.5m);
            row.EndDate.Should().Be(task.Task_logLogList.Max(l => l.ModifiedDate).Value);
        }

        [TestMethod]
        public void Options_StatusIsAddedEditedAndDeleted()
        {
            var view = Substitute.For<IOptionView>();
            new OptionPresenter(Data, view);
            var name = Unique("status ");

            view.RefreshStatusDomainEvent += Raise.Event();
            // The status grid must list the same statuses in the same order as
            // GetStatusDomainList.
            view.StatusDomainView.Select(s => s.ID).Should().Equal(Data.GetStatusDomainList().Select(s => s.ID));

            // A row the grid adds comes from the presenter's AddingNew.
            var added = view.StatusDomainView.AddNew();
            added.Status = name;
            // The update event carries the grid's new row; the lookup by its unique name then also
            // checks that exactly one row was inserted.
            view.UpdateStatusDomainEvent += Raise.Event<EventHandler<StatusDomain>>(view, added);
            var stored = Data.GetStatusDomainList().Single(s => s.Status == name);

            // The row read back has its stored ID, so raising the update again must rename it
            // rather than insert a second status.
            stored.Status = name + " renamed";
            view.UpdateStatusDomainEvent += Raise.Event<EventHandler<StatusDomain>>(view, stored);
            Data.GetStatusDomainList().Single(s => s.ID == stored.ID).Status.Should().Be(name + " renamed");

            view.DeleteStatusDomainEvent += Raise.Event<EventHandler<StatusDomain>>(view, stored);
            Data.GetStatusDomainList().Should().NotContain(s => s.ID == stored.ID);
        }

        [TestMethod]
        public void Options_CustomFieldIsDeletedAndRootPathIsSaved()
        {
            // Made directly through the data layer so the field already exists when the grid is
            // refreshed.
            var field = Data.UpdateTaskFieldDomain(new ObjectAttribute { AttributeName = Unique("field"), ObjectName = "task" });
            var dir = Path.Combine(Path.GetTempPath(), Unique("tracker"));
            Directory.CreateDirectory(dir);
            var exe = Path.Combine(dir, "Tracker.exe");
            // The empty executable file exists only so AppSetting can open the configuration file
            // beside it, which the assertion at the end reads from disk.
            File.WriteAllText(exe, string.Empty);
            File.WriteAllText(exe + ".config", "<?xml version=\"1.0\" encoding=\"utf-8\"?><configuration><appSettings><add key=\"FileRootPath\" value=\"old\" /></appSettings></configuration>");
            var view = Substitute.For<IOptionView>();
            // The initializer replaces the presenter's appSetting after construction, so the save
            // goes to the temporary file and not to the test host's configuration.
            new OptionPresenter(Data, view) { appSetting = new AppSetting(exe) };

            view.RefreshTaskFieldsEvent += Raise.Event();
            var shown = view.TaskFieldView.Single(f => f.ID == field.ID);
            // The row passed to the delete event is the one the refreshed grid shows, not the
            // object returned when the field was made.
            view.DeleteTaskFieldDomainEvent += Raise.Event<EventHandler<ObjectAttribute>>(view, shown);
            Data.GetTaskField().Should().NotContain(f => f.ID == field.ID);

            view.RootPath = Path.Combine(dir, "files");
            view.ChangeRootPathEvent += Raise.Event();
            // Reading the file from disk checks that the new root path was written out, not only
            // held in memory.
            XDocument.Load(exe + ".config").Descendants("add").Single(a => (string)a.Attribute("key") == "FileRootPath")
                .Attribute("value").Value.Should().Be(Path.Combine(dir, "files"));
        }

        private static ILog Log(decimal? hours, DateTime modified)
        {
            // Only Hours and ModifiedDate are stubbed; every other member returns NSubstitute's
            // default.
            var log = Substitute.For<ILog>();
            log.Hours.Returns(hours);
            log.ModifiedDate.Returns(modified);
            return log;
        }

        [TestMethod]
        public void SummaryAndReport_SumHoursSkippingNone_TaskWithoutLogsEnds100YearsBack_OrderedById()
        {
            // No database here: the substituted data returns exactly these tasks for any date
            // range, so sums, dates and order are fully known.
            var data = Substitute.For<ITaskData>();
            // The constructor reads the status list, so it gets an empty list instead of an
            // unconfigured auto value.
            data.GetStatusDomainList().Returns(new List<StatusDomain>());
            var open = Substitute.For<IStatusDomain>();
            open.Status.Returns("open");
            var last = new DateTime(2024, 3, 9, 17, 0, 0);
            // Task 7 logs 1.5, none and 2 hours; the null is skipped, giving 3.5, and the latest
            // ModifiedDate belongs to the null-hours log, so EndDate is last even though that log
            // adds no hours.
            var logged = new Task { ID = 7, Description = "logged", CreatedDate = new DateTime(2024, 3, 1), Status_taskStatusDomain = open,
                Task_logLogList = new List<ILog> { Log(1.5m, last.AddDays(-2)), Log(null, last), Log(2m, last.AddDays(-1)) } };
            // Task 3 has no logs, so its Hours is 0 and its EndDate falls back to about 100 years
            // before now.
            var empty = new Task { ID = 3, Description = "empty", CreatedDate = new DateTime(2024, 3, 2), Status_taskStatusDomain = open, Task_logLogList = new List<ILog>() };
            // Task 7 is listed before task 3, so the expected order 3, 7 below shows the presenter
            // sorts by ID.
            data.GetTaskInfoList(Arg.Any<DateTime>(), Arg.Any<DateTime>(), Arg.Any<DateTime>(), Arg.Any<DateTime>()).Returns(new List<Task> { logged, empty });
            var view = View(data);

            view.InitializeSummarySearchView += Raise.Event();
            view.InitializeReport += Raise.Event();

            view.TaskSearchView.Select(r => (int)P(r, "ID")).Should().Equal(3, 7);
            view.TaskSearchView.Select(r => (decimal?)P(r, "Hours")).Should().Equal(0m, 3.5m);
            // Comparing short date strings absorbs the moment between the presenter's DateTime.Now
            // and the test's.
            view.TaskSearchView.Select(r => P(r, "EndDate")).Should().Equal(DateTime.Now.AddYears(-100).ToShortDateString(), last.ToShortDateString());
            view.ReportSource.Select(r => r.ID).Should().Equal(3, 7);
            view.ReportSource.Select(r => r.Hours).Should().Equal(0m, 3.5m);
            // Only the date part is compared for the same reason; the logged task's end date is
            // exact.
            view.ReportSource[0].EndDate.Date.Should().Be(DateTime.Now.AddYears(-100).Date);
            view.ReportSource[1].EndDate.Should().Be(last);
        }

        [TestMethod]
        public void DetailSearch_OrdersByTaskThenLogNewestFirst_MissingTaskOrStatusShowsEmptyText()
        {
            var data = Substitute.For<ITaskData>();
            data.GetStatusDomainList().Returns(new List<StatusDomain>());
            var task = Substitute.For<ITask>();
            task.Description.Returns("task");
            // Any ranges and word return these four logs out of order; log 13 has no task, and
            // none of them has a status.
            data.GetLogInfoList(Arg.Any<DateTime>(), Arg.Any<DateTime>(), Arg.Any<DateTime>(), Arg.Any<DateTime>(), Arg.Any<string>()).Returns(new List<Log>
            {
                new Log { ID = 10, TaskId = 1, Task_logTask = task },
                new Log { ID = 12, TaskId = 2, Task_logTask = task },
                new Log { ID = 11, TaskId = 2, Task_logTask = task },
                new Log { ID = 13, TaskId = 1 }
            });
            var view = View(data);

            view.InitializeDetailSearchView += Raise.Event();

            // Higher task ID first, then higher log ID first within a task: task 2 gives 12, 11,
            // and task 1 gives 13, 10.
            view.DetailSearchView.Select(r => (int)P(r, "LogId")).Should().Equal(12, 11, 13, 10);
            // Row 2 is log 13, whose missing task becomes an empty description instead of an
            // exception; its status, like every status here, is empty as well.
            P(view.DetailSearchView[2], "TaskDescription").Should().Be(string.Empty);
            P(view.DetailSearchView[2], "Status").Should().Be(string.Empty);
        }
    }
}
