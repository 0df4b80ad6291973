/*
 * Checks that DatabaseInstaller builds the schema on an empty MySQL database and can run a second
 * time. The test drops the five tables, then writes a config file holding the test connection
 * string into a temporary folder. It makes that folder the current directory for the two Install
 * calls and restores the old directory afterwards. Finally it checks the table count, the seeded
 * status row, and that adding a task writes a log with status 1.
 */
using System.Collections;
using System.Configuration;
using System.IO;
using FluentAssertions;
using Microsoft.VisualStudio.TestTools.UnitTesting;
using MySql.Data.MySqlClient;
using Tracker.Data.EFDAL;
using Tracker.Data.Install;
using Tracker.Services;

namespace UnitTestTracker
{
    /// <summary>
    /// The installer, run as InstallUtil runs it (from the program's folder), on an empty database.
    /// </summary>
    [TestClass]
    public class DatabaseInstallerTest
    {
        [TestMethod]
        public void InstallCreatesSchemaAndCreatedStatusAndRunsAgain()
        {
            // This keeps the server and credentials from the "tracker" connection string but
            // switches to the tracker_install database.
            var builder = new MySqlConnectionStringBuilder(ConfigurationManager.ConnectionStrings["tracker"].ConnectionString) { Database = "tracker_install" };
            // Setting sql_notes to 0 stops MySQL from raising notes for tables that are already
            // missing.
            Execute(builder.ConnectionString, "SET SESSION sql_notes = 0; DROP TABLE IF EXISTS ObjectData, ObjectAttribute, Log, Task, StatusDomain");
            var folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
            Directory.CreateDirectory(folder);
            File.WriteAllText(Path.Combine(folder, "Tracker.exe.config"), "<configuration><connectionStrings><add name=\"tracker\" connectionString=\"" + builder.ConnectionString + "\" /></connectionStrings></configuration>");
            var current = Directory.GetCurrentDirectory();
            try
            {
                Directory.SetCurrentDirectory(folder);
                new DatabaseInstaller().Install(new Hashtable());
                // The second run must succeed on the schema the first run created.
                new DatabaseInstaller().Install(new Hashtable());
            }
            finally
            {
                // Restoring in finally means a failing Install cannot leave later tests in the
                // temporary folder.
                Directory.SetCurrentDirectory(current);
            }

            // COUNT returns a 64-bit value, so the expected value is 5L, one for each table
            // dropped above.
            Execute(builder.ConnectionString, "SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = DATABASE()").Should().Be(5L);
            // This yields "1:created" only if StatusDomain holds exactly one row, with ID 1.
            Execute(builder.ConnectionString, "SELECT GROUP_CONCAT(CONCAT(ID, ':', Status)) FROM StatusDomain").Should().Be("1:created");
            new TaskData(new DataEntities(builder.ConnectionString)).AddTask("installed", 1m);
            Execute(builder.ConnectionString, "SELECT COUNT(*) FROM Log WHERE StatusId = 1 AND Description = 'installed'").Should().Be(1L);
        }

        /// <summary>
        /// Returns the first column of the first row and closes the connection each time.
        /// </summary>
        private static object Execute(string connectionString, string sql)
        {
            using (var connection = new MySqlConnection(connectionString))
            {
                connection.Open();
                return new MySqlCommand(sql, connection).ExecuteScalar();
            }
        }
    }
}
