/*
 * Builds the shared brivitia_win database and tests the program's start. BaseDeDatos.Crear runs a
 * helper executable from the output folder under mono with createdb, the database name and the
 * full script paths. It throws with the process's error output when the process exits non-zero.
 * The collection fixture does this once for all classes in the brivitia_win collection. The tests
 * drive the login window with a wrong and a right password, check which menu items the main window
 * builds for that user, and check that the item opens an MDI child.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace Brivitia.Win.Tests
{
    /// <summary>
    /// Creates brivitia_win from database/Brivitia.sql and Menu.sql through the SQL Server stand-in.
    /// </summary>
    public class BaseDeDatos
    {
        public BaseDeDatos()
        {
            // Menu.sql is passed as an absolute path; Path.Combine drops the earlier parts when a
            // later one is rooted, so Crear uses it as is instead of looking in database/.
            Crear("brivitia_win", "Brivitia.sql", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Menu.sql"));
        }

        /// <summary>Drops and creates the database from the scripts (a bare name is one of database/).</summary>
        public static void Crear(string nombre, params string[] scripts)
        {
            string carpeta = AppDomain.CurrentDomain.BaseDirectory;
            // Each script becomes a quoted full path in the database folder two levels above the
            // output folder, and the paths are joined with spaces.
            string rutas = string.Join(" ", scripts.Select(s => "\"" + Path.GetFullPath(Path.Combine(carpeta, "..", "..", "database", s)) + "\""));
            var psi = new ProcessStartInfo("mono", "\"" + Path.Combine(carpeta, "SqlServerStandIn.exe") + "\" createdb " + nombre + " " + rutas)
            {
                UseShellExecute = false,
                RedirectStandardError = true,
                RedirectStandardOutput = true
            };
            using (Process p = Process.Start(psi))
            {
                // Standard output is drained in the background while standard error is read to the
                // end, so the process cannot block on a full output pipe that nobody reads.
                p.StandardOutput.ReadToEndAsync();
                string errores = p.StandardError.ReadToEnd();
                p.WaitForExit();
                if (p.ExitCode != 0) throw new InvalidOperationException("createdb: " + errores);
            }
        }
    }

    /// <summary>The test classes share one brivitia_win: creating it again would end the connections in use.</summary>
    [CollectionDefinition("brivitia_win")]
    public class ColeccionBrivitiaWin : ICollectionFixture<BaseDeDatos>
    {
    }

    /// <summary>
    /// The start of a program: login and the main window's menu.
    /// </summary>
    [Collection("brivitia_win")]
    public class InicioTests
    {
        [Fact]
        public void ElLoginRechazaUnaClaveIncorrecta()
        {
            Brivitia.Entidades.Usuario.Actual = null;
            using (var login = new BaseLogin("Prueba"))
            {
                login.Show();
                login.txtUsuario.Text = "vendedor";
                login.txtPwd.Text = "otra";
                login.AcceptButton.PerformClick();

                Assert.NotEqual(DialogResult.OK, login.DialogResult);
                Assert.True(login.Visible);
                Assert.NotEqual("", login.Mensaje);
                Assert.Null(Brivitia.Entidades.Usuario.Actual);
            }
        }

        [Fact]
        public void ElMenuMuestraSoloLoConcedidoYAbreLaPantallaComoHijaMdi()
        {
            // The shipped settings turn the update check off.
            File.WriteAllText(Path.Combine(Application.StartupPath, "ActualizaVersion.sin"), "False");

            // Answers the login window when the start shows it.
            var timer = new Timer { Interval = 100 };
            // Ticks run on the UI thread whenever it pumps messages, including inside a modal
            // loop, so this can answer a login window shown while the main window starts.
            timer.Tick += (s, e) =>
            {
                BaseLogin login = Application.OpenForms.OfType<BaseLogin>().FirstOrDefault();
                if (login == null) return;
                // Stopped before answering, so the login is filled and accepted only once.
                timer.Stop();
                login.txtUsuario.Text = "vendedor";
                login.txtPwd.Text = "clave";
                login.AcceptButton.PerformClick();
            };
            timer.Start();

            using (var principal = new BasePrincipal())
            {
                principal.Show();
                Application.DoEvents();

                Assert.Equal("vendedor", Brivitia.Entidades.Usuario.Actual.Nombre);
                // Only the menu granted to vendedor is built: one top item holding one entry.
                Assert.Equal(new[] { "MNU_VENTAS" }, principal.MainMenuStrip.Items.Cast<ToolStripItem>().Select(i => i.Name).ToArray());

                var menu = (ToolStripMenuItem)principal.MainMenuStrip.Items[0];
                Assert.Equal(new[] { "VISOR" }, menu.DropDownItems.Cast<ToolStripItem>().Select(i => i.Name).ToArray());
                menu.DropDownItems[0].PerformClick();
                // Lets the click's effects be processed before MdiChildren is read.
                Application.DoEvents();

                Form hija = Assert.Single(principal.MdiChildren);
                Assert.IsType<VisorReportes>(hija);
            }
        }
    }
}
