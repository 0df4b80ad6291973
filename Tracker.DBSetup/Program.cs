/*
 * Runs the .NET 4 InstallUtil tool on Tracker.Data.Install.dll without waiting for it to finish.
 */
using System.Diagnostics;

namespace Tracker.DBSetup
{
    class Program
    {
        static void Main(string[] args)
        {
            // start utility
            string path = @"c:\WINDOWS\Microsoft.NET\Framework\v4.0.30319\InstallUtil.exe";
            // The relative DLL name resolves against the working directory the tool inherits from
            // this process.
            Process.Start(path, "Tracker.Data.Install.dll");

        }
    }
}
