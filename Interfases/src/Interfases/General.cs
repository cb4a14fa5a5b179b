/*
 * Finds the executable path of a running process by name. It takes the first process with that
 * name and asks WMI's Win32_Process for its ExecutablePath. GetPathApp returns null when no
 * process matches or WMI gives no path.
 */
using DataGridViewGrouper;
using Brivitia.Entidades;
using Brivitia.Reglas;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTabControl;
using System;
using System.Diagnostics;
using System.Linq;
using System.Management;
using System.Runtime;
using System.Windows.Forms;

namespace Interfases
{
    public class General
    {
        public General() { }

        public string GetPathApp(string name)
        {
            string path = null;
            var processes = Process.GetProcessesByName(name);

            // When several processes share the name, only the first one in the returned array is
            // used.
            if (processes.Length > 0)
            {
                string executablePath = GetExecutablePathEx(processes[0].Id);
                if (executablePath != null)
                {
                    // Turns each doubled backslash into one, so C:\\App\\x.exe becomes
                    // C:\App\x.exe.
                    path = executablePath.Replace("\\\\", "\\");
                }
            }

            return path;
        }

        private static string GetExecutablePathEx(int processId)
        {
            using (var searcher = new ManagementObjectSearcher(
                "SELECT ExecutablePath FROM Win32_Process WHERE ProcessId = " + processId))
            {
                using (var results = searcher.Get())
                {
                    // A process that exited before the query gives no result, so this returns
                    // null.
                    var mo = results.Cast<ManagementObject>().FirstOrDefault();
                    if (mo != null)
                        return mo["ExecutablePath"]?.ToString();
                }
            }
            return null;
        }
    }
}
