using System.Collections;
using System.ComponentModel;
using System.Configuration;
using System.IO;
using MySql.Data.MySqlClient;

namespace Tracker.Data.Install
{
    /// <summary>
    /// Run by InstallUtil from the program's folder: creates the tracker schema on the database named
    /// by the "tracker" connection string of Tracker.exe.config there, with the status "created"
    /// (ID 1) that TaskData.AddTask and new task rows need. Running it again changes nothing.
    /// </summary>
    [RunInstaller(true)]
    public class DatabaseInstaller : System.Configuration.Install.Installer
    {
        public override void Install(IDictionary stateSaver)
        {
            base.Install(stateSaver);
            var map = new ExeConfigurationFileMap { ExeConfigFilename = Path.Combine(Directory.GetCurrentDirectory(), "Tracker.exe.config") };
            var configuration = ConfigurationManager.OpenMappedExeConfiguration(map, ConfigurationUserLevel.None);
            CreateDatabase(configuration.ConnectionStrings.ConnectionStrings["tracker"].ConnectionString);
        }

        public static void CreateDatabase(string connectionString)
        {
            string script;
            using (var stream = typeof(DatabaseInstaller).Assembly.GetManifestResourceStream("Tracker.MySql.sql"))
            using (var reader = new StreamReader(stream))
            {
                script = reader.ReadToEnd();
            }

            using (var connection = new MySqlConnection(connectionString))
            {
                connection.Open();
                // MySql.Data 6.9.5 fails on MariaDB after a statement that leaves a note, such as
                // CREATE TABLE IF NOT EXISTS on a table that is there.
                new MySqlCommand("SET SESSION sql_notes = 0", connection).ExecuteNonQuery();
                new MySqlScript(connection, script).Execute();
            }
        }
    }
}
