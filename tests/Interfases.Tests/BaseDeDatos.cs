/*
 * Creates the interfases database by running a helper executable under mono with createdb. It
 * passes Brivitia.sql from the database folder two levels above the output folder, and
 * Contactos.sql from the output folder. It throws with the error output on a non-zero exit.
 */
using System;
using System.Diagnostics;
using System.IO;
using Xunit;

namespace Interfases.Tests
{
    /// <summary>
    /// Creates the database interfases from database/Brivitia.sql and Contactos.sql through the SQL Server
    /// stand-in, once for every test.
    /// </summary>
    public class BaseDeDatos
    {
        public BaseDeDatos()
        {
            string carpeta = AppDomain.CurrentDomain.BaseDirectory;
            string brivitia = Path.GetFullPath(Path.Combine(carpeta, "..", "..", "database", "Brivitia.sql"));
            string contactos = Path.Combine(carpeta, "Contactos.sql");
            var psi = new ProcessStartInfo("mono", "\"" + Path.Combine(carpeta, "SqlServerStandIn.exe") + "\" createdb interfases \"" + brivitia + "\" \"" + contactos + "\"")
            {
                UseShellExecute = false,
                RedirectStandardError = true,
                RedirectStandardOutput = true
            };
            using (Process p = Process.Start(psi))
            {
                string errores = p.StandardError.ReadToEnd();
                p.WaitForExit();
                if (p.ExitCode != 0) throw new InvalidOperationException("createdb: " + errores);
            }
        }
    }

    /// <summary>
    /// Classes marked with the Base collection share one instance of this fixture, and xUnit runs
    /// them one after another.
    /// </summary>
    [CollectionDefinition("Base")]
    public class ColeccionBase : ICollectionFixture<BaseDeDatos> { }
}
