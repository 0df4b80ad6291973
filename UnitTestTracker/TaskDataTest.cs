/*
 * Drives the data layer against a real database. An assembly-wide initializer drops and recreates
 * the tables from the schema script beside the test assembly, configures the mapper and the
 * container, resolves one ITaskData into a static field, and caches the ID of the "created" status
 * that the script inserts. Helpers build statuses, fields and tasks through that same instance
 * with names made unique by a counter plus a GUID fragment, so each test looks up only what it
 * made and ignores rows other tests leave behind. Direct SQL is used only in the initializer and
 * where no data call can set a value, namely a log's ModifiedDate.
 */
using System;
using System.Collections.Generic;
using System.Configuration;
using System.IO;
using System.Linq;
using FluentAssertions;
using Microsoft.VisualStudio.TestTools.UnitTesting;
using MySql.Data.MySqlClient;
using Tracker.Data.DataTransfer;
using Tracker.Helper;
using Tracker.Helper.Mapper;
using Tracker.Services;

namespace UnitTestTracker
{
    /// <summary>
    /// Every ITaskData call, through TaskData as the program resolves it, on the MariaDB database of the "tracker"
    /// connection string. Before any test of the assembly the tables are made anew from the shipped schema and
    /// AutoMapper and the container are configured as the program does; each test makes its own data.
    /// </summary>
    [TestClass]
    public class TaskDataTest
    {
        /// <summary>
        /// Shared by every test and assigned once in Initialize, which MSTest runs before any test
        /// of the assembly.
        /// </summary>
        private static ITaskData td;
        /// <summary>
        /// ID of the "created" status, against which the statuses of new tasks and logs are
        /// checked.
        /// </summary>
        private static int created;
        /// <summary>
        /// Increments across all tests of the run; together with the GUID fragment it keeps
        /// generated names distinct.
        /// </summary>
        private static int counter;

        [AssemblyInitialize]
        public static void Initialize(TestContext context)
        {
            // MySql.Data 6.9.5 fails on MariaDB after a statement that leaves a note (dropping a missing table).
            Sql("SET SESSION sql_notes = 0; DROP TABLE IF EXISTS `ObjectData`, `Log`, `Task`, `ObjectAttribute`, `StatusDomain`");
            // The script is read from the test output folder, so it must be copied there with the
            // build.
            var schema = Path.Combine(Path.GetDirectoryName(typeof(TaskDataTest).Assembly.Location), "Tracker.MySql.sql");
            // Each ';' ends a statement, so the script may hold no semicolon inside a statement;
            // blank pieces such as the text after the last semicolon are skipped because executing
            // them would fail.
            foreach (var statement in File.ReadAllText(schema).Split(';').Where(s => !string.IsNullOrWhiteSpace(s)))
                Sql(statement);

            // Mapper first, then container, then the instance is resolved; the other test classes
            // also resolve ITaskData through CastleWindsor and rely on this having run.
            AutoMapperConfiguration.Configure();
            CastleWindsor.Configure();
            td = CastleWindsor.Resolve<ITaskData>();
            // Single throws unless the script inserted exactly one "created" status, which stops
            // the run before any test.
            created = td.GetStatusDomainList().Single(s => s.Status == "created").ID;
        }

        private static void Sql(string text, params object[] values)
        {
            // One connection per statement, opened and disposed here, using the "tracker"
            // connection string from the test assembly's configuration.
            using (var cn = new MySqlConnection(ConfigurationManager.ConnectionStrings["tracker"].ConnectionString))
            {
                cn.Open();
                var cmd = new MySqlCommand(text, cn);
                // Values bind in order to @p0, @p1 and so on, so the text must name them that way;
                // in the ModifiedDate updates @p0 takes the date and @p1 the log ID.
                for (var i = 0; i < values.Length; i++) cmd.Parameters.AddWithValue("@p" + i, values[i]);
                cmd.ExecuteNonQuery();
            }
        }

        private static string Unique(string word)
        {
            // The prefix increment makes the first number 1; for example the third call of
            // Unique("st") gives "st3" followed by six hex characters.
            return word + ++counter + Guid.NewGuid().ToString("N").Substring(0, 6);
        }

        private static StatusDomain NewStatus()
        {
            // Returns the stored status with the ID the insert gave it.
            return td.UpdateStatusDomain(new StatusDomain { Status = Unique("st") });
        }

        // Built as the task grid builds a row: one entry for each custom task field.
        private static Task Row(Task task, Func<string, object> value)
        {
            // The dictionary has an entry for every custom task field, including fields other
            // tests added, with the value the delegate gives for its name; the cast throws if the
            // built row is not a Task.
            return (Task)task.Add<object>(td.GetTaskField().ToDictionary(f => f.AttributeName, f => value(f.AttributeName)));
        }

        private static Task NewTask(string description, int statusId)
        {
            // Every field value is null and the ID is 0, so UpdateTask inserts the task.
            return td.UpdateTask(Row(new Task { Description = description, StatusId = statusId }, n => null));
        }

        private static ObjectAttribute NewField(string objectName = "task")
        {
            return td.UpdateTaskFieldDomain(new ObjectAttribute { ObjectName = objectName, AttributeName = Unique("f") });
        }

        #region StatusDomain

        [TestMethod]
        public void GetStatusDomainList_ListsStatusesInIdOrder()
        {
            var a = NewStatus();
            var b = NewStatus();

            var list = td.GetStatusDomainList();

            // The whole list must be in ascending ID order, not only the two statuses added here.
            list.Select(s => s.ID).Should().BeInAscendingOrder();
            list.Should().Contain(s => s.ID == created && s.Status == "created");
            list.Should().Contain(s => s.ID == a.ID && s.Status == a.Status).And.Contain(s => s.ID == b.ID);
        }

        [TestMethod]
        public void UpdateStatusDomain_InsertsUnknownIdAndUpdatesKnownOne()
        {
            var added = NewStatus();
            added.ID.Should().BeGreaterThan(0);

            // Same ID with a new name, so UpdateStatusDomain must update rather than insert.
            var renamed = td.UpdateStatusDomain(new StatusDomain { ID = added.ID, Status = added.Status + "x" });

            renamed.ID.Should().Be(added.ID);
            td.GetStatusDomainList().Single(s => s.ID == added.ID).Status.Should().Be(added.Status + "x");
        }

        [TestMethod]
        public void DeleteStatusDomain_RemovesStatus()
        {
            var status = NewStatus();

            td.DeleteStatusDomain(status);

            td.GetStatusDomainList().Should().NotContain(s => s.ID == status.ID);
        }

        #endregion

        #region Task

        [TestMethod]
        public void AddTask_AddsTaskWithCreatedStatusAndFirstLog()
        {
            var word = Unique("add");

            td.AddTask(word, 2.5m);

            var task = td.GetTaskInfoList().Single(t => t.Description == word);
            task.StatusId.Should().Be(created);
            task.Status_taskStatusDomain.Status.Should().Be("created");
            // AddTask writes exactly one log, described like the task, with the given hours and
            // the "created" status.
            var log = td.GetLog(task.ID).Single();
            log.Description.Should().Be(word);
            log.Hours.Should().Be(2.5m);
            log.StatusId.Should().Be(created);
            log.UpdateTime.Should().HaveValue();
        }

        [TestMethod]
        public void UpdateTask_IdZeroInsertsTaskFieldRowsAndCreatedLog()
        {
            var field = NewField();
            var status = NewStatus();

            // ID 0 means insert; the new field gets "blue" and every other field null.
            var task = td.UpdateTask(Row(new Task { Description = Unique("new"), StatusId = status.ID }, n => n == field.AttributeName ? "blue" : null));

            task.ID.Should().BeGreaterThan(0);
            task.CreatedDate.Should().HaveValue();
            // One value row per custom task field, so the count equals the field count, and the
            // new field's row holds "blue".
            td.GetTaskField(task.ID).Should().HaveCount(td.GetTaskField().Count).And.Contain(d => d.AttributeId == field.ID && d.Value == "blue");
            var log = td.GetLog(task.ID).Single();
            // The log written on insert is described "created" but carries the task's own status,
            // not the "created" status.
            log.Description.Should().Be("created");
            log.StatusId.Should().Be(status.ID);
        }

        [TestMethod]
        public void UpdateTask_KnownIdUpdatesTaskAndFieldValues()
        {
            var field = NewField();
            var task = NewTask(Unique("old"), created);
            var status = NewStatus();
            var description = Unique("changed");

            // A known ID updates the task row and each field value, here setting the new field to
            // "red".
            var updated = td.UpdateTask(Row(new Task { ID = task.ID, Description = description, StatusId = status.ID }, n => n == field.AttributeName ? "red" : null));

            updated.ID.Should().Be(task.ID);
            var stored = td.GetTaskInfoList().Single(t => t.ID == task.ID);
            stored.Description.Should().Be(description);
            stored.StatusId.Should().Be(status.ID);
            td.GetTaskField(task.ID).Single(d => d.AttributeId == field.ID).Value.Should().Be("red");
            td.GetLog(task.ID).Should().HaveCount(1, "an update writes no log");
        }

        [TestMethod]
        public void DeleteTask_RemovesTaskWithItsLogs()
        {
            var task = NewTask(Unique("del"), created);
            // A second log, so the delete must remove more than the one log written on insert.
            td.AddLog(task.ID, Unique("work"), created, 1m);

            td.DeleteTask(task.ID);

            td.GetTaskInfoList().Should().NotContain(t => t.ID == task.ID);
            // GetLogInfoList without arguments covers every log, so no orphaned log may remain.
            td.GetLogInfoList().Should().NotContain(l => l.TaskId == task.ID);
        }

        [TestMethod]
        public void GetTaskInfoList_GivesEveryTaskWithStatusAndLogs()
        {
            var task = NewTask(Unique("info"), created);
            td.AddLog(task.ID, Unique("work"), created, 3m);

            var info = td.GetTaskInfoList().Single(t => t.ID == task.ID);

            info.Status_taskStatusDomain.Status.Should().Be("created");
            // The insert's log plus the added one; the insert's log adds nothing to the sum, which
            // stays at the 3 hours added.
            info.Task_logLogList.Should().HaveCount(2);
            info.Task_logLogList.Sum(l => l.Hours).Should().Be(3m);
        }

        [TestMethod]
        public void GetTaskInfoList_UpdateRangeTestsTheLatestLogDate()
        {
            var task = NewTask(Unique("range"), created);
            td.AddLog(task.ID, Unique("late"), created, 1m);
            var logs = td.GetLog(task.ID);
            // No data call sets ModifiedDate, so the two logs are back-dated directly, one to each
            // of two months, leaving the later month as the latest log date.
            Sql("UPDATE `Log` SET `ModifiedDate` = @p0 WHERE `ID` = @p1", new DateTime(2020, 1, 10), logs[0].ID);
            Sql("UPDATE `Log` SET `ModifiedDate` = @p0 WHERE `ID` = @p1", new DateTime(2020, 6, 10), logs[1].ID);
            // A creation range from yesterday to tomorrow, which contains the task's creation
            // time.
            DateTime from = DateTime.Now.AddDays(-1), to = DateTime.Now.AddDays(1);

            // Arguments are the creation range, then the update range; the task matches when its
            // latest log falls in the update range.
            td.GetTaskInfoList(from, to, new DateTime(2020, 6, 1), new DateTime(2020, 6, 30)).Should().Contain(t => t.ID == task.ID);
            // The earlier month holds one of the task's logs, but only the latest log date is
            // tested, so the task is left out.
            td.GetTaskInfoList(from, to, new DateTime(2020, 1, 1), new DateTime(2020, 1, 31)).Should().NotContain(t => t.ID == task.ID, "the latest log is from June");
            // Shifting the creation range two days forward excludes the task even though its
            // update range matches.
            td.GetTaskInfoList(from.AddDays(2), to.AddDays(2), new DateTime(2020, 6, 1), new DateTime(2020, 6, 30)).Should().NotContain(t => t.ID == task.ID, "the task was made before that");
        }

        [TestMethod]
        public void GetTasks_KeepsTasksFromTheDateLimit()
        {
            var task = NewTask(Unique("date"), created);

            // The date limit filters on creation time: yesterday keeps the task, tomorrow drops
            // it; null word and status 0 add no filter.
            td.GetTasks(DateTime.Now.AddDays(-1), 0, null).Should().Contain(t => t.ID == task.ID);
            td.GetTasks(DateTime.Now.AddDays(1), 0, null).Should().NotContain(t => t.ID == task.ID);
        }

        [TestMethod]
        public void GetTasks_StatusZeroMeansAllStatuses()
        {
            var status = NewStatus();
            var a = NewTask(Unique("sa"), status.ID);
            var b = NewTask(Unique("sb"), created);
            var since = DateTime.Now.AddDays(-1);

            td.GetTasks(since, status.ID, "").Select(t => t.ID).Should().Contain(a.ID).And.NotContain(b.ID);
            // Status 0 drops the status filter, and an empty word, like null in the search-word
            // test, drops the word filter.
            td.GetTasks(since, 0, "").Select(t => t.ID).Should().Contain(new[] { a.ID, b.ID });
            td.GetTasks(since, status.ID, "").Single(t => t.ID == a.ID).Status_taskStatusDomain.Status.Should().Be(status.Status);
        }

        [TestMethod]
        public void GetTasks_SearchWordMatchesTaskOrItsLogs()
        {
            var word = Unique("needle");
            var inTask = NewTask("a " + word + " b", created);
            var inLog = NewTask(Unique("plain"), created);
            var other = NewTask(Unique("plain"), created);
            td.AddLog(inLog.ID, "x" + word + "y", created, 1m);
            var since = DateTime.Now.AddDays(-1);

            // The word matches as a substring of the task description or of any of its logs;
            // because the word is unique, exactly these two tasks match.
            td.GetTasks(since, 0, word).Select(t => t.ID).Should().BeEquivalentTo(inTask.ID, inLog.ID);
            td.GetTasks(since, 0, null).Select(t => t.ID).Should().Contain(other.ID);
        }

        #endregion

        #region Log

        [TestMethod]
        public void GetLog_GivesTheTasksLogsWithStatusAndTask()
        {
            var task = NewTask(Unique("log"), created);
            var other = NewTask(Unique("log"), created);

            var logs = td.GetLog(task.ID);

            // Only the log written when the task was inserted, with its status and task loaded.
            logs.Should().ContainSingle().Which.TaskId.Should().Be(task.ID);
            logs[0].Status_logStatusDomain.Status.Should().Be("created");
            logs[0].Task_logTask.Description.Should().Be(task.Description);
            td.GetLog(other.ID).Should().NotContain(l => l.ID == logs[0].ID);
        }

        [TestMethod]
        public void GetLogInfoList_GivesEveryLogByTaskThenId()
        {
            var task = NewTask(Unique("all"), created);
            td.AddLog(task.ID, Unique("w"), created, 1m);

            var logs = td.GetLogInfoList();

            logs.Where(l => l.TaskId == task.ID).Should().HaveCount(2);
            // TaskId * 1000000 + ID rises only when logs are ordered by task and then by log ID,
            // as long as log IDs stay below a million.
            logs.Select(l => l.TaskId * 1000000L + l.ID).Should().BeInAscendingOrder();
            logs.First(l => l.TaskId == task.ID).Task_logTask.Description.Should().Be(task.Description);
        }

        [TestMethod]
        public void GetLogInfoList_FiltersByTaskDateLogDateAndWord()
        {
            var word = Unique("hay");
            // The word sits at the end of the task description; the other task has it only in a
            // log.
            var task = NewTask(Unique("t") + word, created);
            var logged = NewTask(Unique("t"), created);
            td.AddLog(logged.ID, "found " + word, created, 1m);
            DateTime from = DateTime.Now.AddDays(-1), to = DateTime.Now.AddDays(1);

            // Arguments are the creation range, the log date range and the word; the first task
            // matches by its description and the second by its log text.
            td.GetLogInfoList(from, to, from, to, word).Select(l => l.TaskId).Should().BeEquivalentTo(task.ID, logged.ID);
            td.GetLogInfoList(from, to, from, to, "").Should().Contain(l => l.TaskId == task.ID);
            // A creation range starting tomorrow excludes both tasks.
            td.GetLogInfoList(to, to.AddDays(1), from, to, word).Should().BeEmpty("the tasks were made before");
            // A log date range starting tomorrow excludes every log.
            td.GetLogInfoList(from, to, to, to.AddDays(1), word).Should().BeEmpty("the logs were written before");
        }

        [TestMethod]
        public void AddLog_AddsLogAndMovesTaskToItsStatus()
        {
            var task = NewTask(Unique("addlog"), created);
            var status = NewStatus();

            td.AddLog(task.ID, "done", status.ID, 4m);

            // AddLog stores the log and moves the task to the log's status.
            td.GetLog(task.ID).Should().Contain(l => l.Description == "done" && l.Hours == 4m && l.StatusId == status.ID);
            td.GetTaskInfoList().Single(t => t.ID == task.ID).StatusId.Should().Be(status.ID);
        }

        [TestMethod]
        public void UpdateLog_InsertsNewAndUpdatesKnownAndMovesTaskStatus()
        {
            var task = NewTask(Unique("uplog"), created);
            var status = NewStatus();

            // ID 0 inserts the log; the returned log has its new ID and a ModifiedDate set by the
            // store.
            var added = td.UpdateLog(new Log { TaskId = task.ID, StatusId = status.ID, Description = "first", Hours = 1m });

            added.ID.Should().BeGreaterThan(0);
            added.ModifiedDate.Should().HaveValue();
            td.GetTaskInfoList().Single(t => t.ID == task.ID).StatusId.Should().Be(status.ID);

            // A known ID updates the log, and the task follows the saved log's status on update
            // too, back to "created".
            var changed = td.UpdateLog(new Log { ID = added.ID, TaskId = task.ID, StatusId = created, Description = "second", Hours = 2m });

            changed.ID.Should().Be(added.ID);
            td.GetLog(task.ID).Single(l => l.ID == added.ID).Description.Should().Be("second");
            td.GetTaskInfoList().Single(t => t.ID == task.ID).StatusId.Should().Be(created);
        }

        [TestMethod]
        public void DeleteLog_RemovesLog()
        {
            var task = NewTask(Unique("dellog"), created);
            var log = td.GetLog(task.ID).Single();

            td.DeleteLog(log.ID);

            // Deleting the only log leaves the task with none.
            td.GetLog(task.ID).Should().BeEmpty();
        }

        #endregion

        #region TaskField

        [TestMethod]
        public void GetTaskField_ListsTheFieldsOfTasksOnly()
        {
            var field = NewField();
            // A field of another object name, which must not show among the task fields.
            var other = NewField("other");

            var fields = td.GetTaskField();

            fields.Should().Contain(f => f.ID == field.ID).And.NotContain(f => f.ID == other.ID);
            fields.Should().OnlyContain(f => f.ObjectName == "task");
        }

        [TestMethod]
        public void GetTaskField_ByTaskGivesItsValuesWithTheirField()
        {
            var field = NewField();
            var task = NewTask(Unique("val"), created);
            var other = NewTask(Unique("val"), created);
            // Key is the task ID; the call replaces the null value NewTask stored for this field.
            td.UpdateTaskField(new ObjectData { Key = task.ID, AttributeId = field.ID, Value = "mine" });

            td.GetTaskField(task.ID).Single(d => d.AttributeId == field.ID).ObjectAttribute.AttributeName.Should().Be(field.AttributeName);
            // The other task got a null value for the field when it was inserted, and the value
            // row still comes back.
            td.GetTaskField(other.ID).Single(d => d.AttributeId == field.ID).Value.Should().BeNull();
        }

        [TestMethod]
        public void UpdateTaskField_UpsertsOneValuePerTaskAndField()
        {
            // A field of another object name still accepts a task value, so UpdateTaskField does
            // not look at ObjectName.
            var field = NewField("other");
            var task = NewTask(Unique("up"), created);

            td.UpdateTaskField(new ObjectData { Key = task.ID, AttributeId = field.ID, Value = "one" });
            td.UpdateTaskField(new ObjectData { Key = task.ID, AttributeId = field.ID, Value = "two" });

            // The second call replaces the first value instead of adding a row.
            td.GetTaskField(task.ID).Where(d => d.AttributeId == field.ID).Should().ContainSingle().Which.Value.Should().Be("two");
        }

        [TestMethod]
        public void UpdateTaskFieldDomain_InsertsUnknownIdAndUpdatesKnownOne()
        {
            var added = td.UpdateTaskFieldDomain(new ObjectAttribute { ObjectName = "task", AttributeName = Unique("f"), AttributeType = "int" });

            added.ID.Should().BeGreaterThan(0);
            // The returned field has an empty AttributeType although "int" was sent, and the test
            // pins that.
            added.AttributeType.Should().Be("");

            var renamed = td.UpdateTaskFieldDomain(new ObjectAttribute { ID = added.ID, ObjectName = "task", AttributeName = added.AttributeName + "x" });

            renamed.ID.Should().Be(added.ID);
            td.GetTaskField().Single(f => f.ID == added.ID).AttributeName.Should().Be(added.AttributeName + "x");
        }

        [TestMethod]
        public void DeleteTaskFieldDomain_RemovesFieldAndHidesItsValues()
        {
            var field = NewField();
            var task = NewTask(Unique("fd"), created);
            // NewTask stored a null value for the field, so it is listed before the delete.
            td.GetTaskField(task.ID).Should().Contain(d => d.AttributeId == field.ID);

            td.DeleteTaskFieldDomain(field);

            td.GetTaskField().Should().NotContain(f => f.ID == field.ID);
            // The task's stored value for the deleted field stops being listed too.
            td.GetTaskField(task.ID).Should().NotContain(d => d.AttributeId == field.ID);
        }

        #endregion
    }
}
