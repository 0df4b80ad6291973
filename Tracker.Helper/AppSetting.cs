/*
 * Persists connection strings and app settings into the configuration file of the executable at
 * FilePath, which defaults to Tracker.exe in the current directory. Each save opens that file
 * fresh, replaces the key and writes back only the modified sections. Reads go through the running
 * application's own configuration instead, not FilePath.
 */
using System.Collections.Generic;
using System.Configuration;
using System.IO;

namespace Tracker.Helper
{
    public class AppSetting
    {
        string _filePath = Directory.GetCurrentDirectory() + "\\Tracker.exe";

        public AppSetting(string filePath)
        {
            _filePath = filePath;
        }


        public AppSetting()
        {
        }

        public string FilePath
        {
            get 
            {
                return _filePath;
            }
        }

        public void SaveConnectionString(string key, string val)
        {
           
            Configuration configuration = ConfigurationManager.OpenExeConfiguration(FilePath);
            
            // Removing first makes a save replace any existing entry under the same key rather
            // than keeping the old one.
            configuration.ConnectionStrings.ConnectionStrings.Remove(key);
            configuration.ConnectionStrings.ConnectionStrings.Add(new ConnectionStringSettings(key, val));

            configuration.Save(ConfigurationSaveMode.Modified);
        }

        public void SaveAppSetting(string key, string val)
        {
            Configuration configuration = ConfigurationManager.OpenExeConfiguration(FilePath);

            configuration.AppSettings.Settings.Remove(key);
            configuration.AppSettings.Settings.Add(new KeyValueConfigurationElement(key, val));

            configuration.Save(ConfigurationSaveMode.Modified);
        }

        public string GetAppSetting(string key)
        {
            // Returns null when the key is absent.
            return ConfigurationManager.AppSettings[key];
        }

        public void SaveTrackerConnection(string conn)
        {
            // CastleWindsor.Configure reads this "tracker" entry to build DataEntities.
            this.SaveConnectionString("tracker", conn);
        }
    }
}
