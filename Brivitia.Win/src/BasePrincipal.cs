using System;
using System.Data;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Brivitia.Ayudantes;

namespace Brivitia.Win
{
    /// <summary>
    /// Main (MDI) window of a program. Building it runs the start: the server chooser, the update check
    /// and the login; _ok tells whether they all passed. On load it fills the status strip and builds
    /// the menu from Brivitia.Reglas.Usuarios.ObtenerFunciones for the logged-in user. A menu entry
    /// creates the type Archivo.Pantalla from StartupPath\Archivo(.exe|.dll) and shows it as an MDI child.
    /// </summary>
    public class BasePrincipal : Form
    {
        // Column names of the rows that ObtenerFunciones returns.
        private const string usrId = "Id";
        private const string usrNombre = "Nombre";
        private const string usrEsMenu = "EsMenu";
        private const string usrDescripcion = "Descripcion";
        private const string usrEnabled = "Enabled";
        private const string usrVisible = "Visible";
        private const string usrEsBoton = "EsBoton";
        private const string usrArchivo = "Archivo";
        private const string usrPantalla = "Pantalla";
        private const string usrIcono = "Icono";

        protected bool _ok;
        protected internal StatusStrip stsPrincipal;
        protected internal ToolStripStatusLabel tssInfo;
        protected internal ToolStripStatusLabel tssUsuario;
        protected internal ToolStripStatusLabel tssEmpresa;
        protected internal ToolStripStatusLabel tssSucursal;
        protected internal ToolStripStatusLabel tssVersion;
        protected internal MenuStrip mnuPrincipal;
        protected internal ToolStrip tsBotones;
        private Brivitia.Reglas.Usuarios _usuarios;

        public BasePrincipal()
        {
            if (this.GetService(typeof(System.ComponentModel.Design.IDesignerHost)) != null) return;

            if (new Servidores().Elegir() != DialogResult.OK)
            {
                MessageBox.Show("No existen servidores para conectarse.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Error);
                _ok = false;
                return;
            }

            // False means startup must stop: a start error, or a new version is being installed.
            if (!Actualiza())
            {
                _ok = false;
                return;
            }

            using (BaseLogin fl = GetLogin())
            {
                _ok = fl.ShowDialog() == DialogResult.OK;
            }
            if (_ok)
            {
                InitializeComponent();
            }
        }

        private void InitializeComponent()
        {
            this.stsPrincipal = new StatusStrip();
            this.tssInfo = new ToolStripStatusLabel();
            this.tssUsuario = new ToolStripStatusLabel();
            this.tssEmpresa = new ToolStripStatusLabel();
            this.tssSucursal = new ToolStripStatusLabel();
            this.tssVersion = new ToolStripStatusLabel();
            this.mnuPrincipal = new MenuStrip();
            this.tsBotones = new ToolStrip();
            this.SuspendLayout();
            this.tssInfo.Name = "tssInfo";
            this.tssInfo.Spring = true;
            this.tssInfo.TextAlign = ContentAlignment.MiddleLeft;
            this.tssUsuario.Name = "tssUsuario";
            this.tssEmpresa.Name = "tssEmpresa";
            this.tssSucursal.Name = "tssSucursal";
            this.tssVersion.Name = "tssVersion";
            this.stsPrincipal.Name = "stsPrincipal";
            this.stsPrincipal.Items.AddRange(new ToolStripItem[] { this.tssInfo, this.tssUsuario, this.tssEmpresa, this.tssSucursal, this.tssVersion });
            this.mnuPrincipal.Name = "mnuPrincipal";
            this.tsBotones.Name = "tsBotones";
            this.Controls.Add(this.tsBotones);
            this.Controls.Add(this.mnuPrincipal);
            this.Controls.Add(this.stsPrincipal);
            this.MainMenuStrip = this.mnuPrincipal;
            this.IsMdiContainer = true;
            this.Name = "BasePrincipal";
            this.WindowState = FormWindowState.Maximized;
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        /// <summary>
        /// The login window; a program may give its own.
        /// </summary>
        public virtual BaseLogin GetLogin()
        {
            return new BaseLogin(Application.ProductName);
        }

        /// <summary>
        /// The update check. StartupPath\ActualizaVersion.sin holds True or False: False skips the check.
        /// Without the file, "False" is written and the check runs this once. The check runs
        /// Actualizador.exe (Brivitia.Ayudantes.Actualizador.Common.CheckVersion); a True answer (a new
        /// version is being installed) stops the start.
        /// </summary>
        public bool Actualiza()
        {
            try
            {
                bool miConfig;
                if (!new Microsoft.VisualBasic.Devices.Network().IsAvailable) return true;

                string path = Application.StartupPath + "\\ActualizaVersion.sin";
                if (File.Exists(path))
                {
                    miConfig = bool.Parse(File.ReadAllText(path).Trim());
                }
                else
                {
                    File.WriteAllText(path, "False");
                    miConfig = true;
                }
                if (!miConfig) return true;

                if (!File.Exists(Application.StartupPath + "\\Actualizador.exe"))
                {
                    throw new Exception("Falta el archivo Actualizador.exe, contactese con sistemas.");
                }
                if (!File.Exists(Application.StartupPath + "\\Actualizador.exe.config"))
                {
                    throw new Exception("Falta el archivo Actualizador.exe.config, contactese con sistemas.");
                }

                string url = "http://" + Conexiones.ServidorWS + "/Sinergia/WSActualizador.asmx";
                if (Brivitia.Ayudantes.Actualizador.Common.CheckVersion(Application.CompanyName, Application.ProductName,
                    Application.StartupPath, Application.ExecutablePath, url))
                {
                    return false;
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, " E R R O R ", MessageBoxButtons.OK, MessageBoxIcon.Information);
                MessageBox.Show("Tiene que reiniciar la aplicación", "A V I S O", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return false;
            }
            return true;
        }

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            if (this.GetService(typeof(System.ComponentModel.Design.IDesignerHost)) != null) return;
            // When the start was cancelled the controls were never built.
            if (!_ok) return;
            try
            {
                Brivitia.Entidades.Usuario actual = Brivitia.Entidades.Usuario.Actual;
                tssUsuario.Text = actual.Nombre.ToUpper();
                tssEmpresa.Text = (Brivitia.Reglas.Publicos.NombreEmpresa ?? "").ToUpper();
                tssSucursal.Text = actual.Sucursal.Nombre.ToUpper();
                tssVersion.Text = Application.ProductVersion;
                CrearMenu();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }

        /// <summary>
        /// One top menu per first-level row shown in the menu (EsMenu), its entries from the rows under
        /// it; a row marked EsBoton is also a button of the tool bar.
        /// </summary>
        private void CrearMenu()
        {
            _usuarios = new Brivitia.Reglas.Usuarios();
            foreach (ToolStripItem item in CrearItems(null))
            {
                this.mnuPrincipal.Items.Add(item);
            }
        }

        private ToolStripItem[] CrearItems(string padre)
        {
            Brivitia.Entidades.Usuario actual = Brivitia.Entidades.Usuario.Actual;
            DataTable dt = _usuarios.ObtenerFunciones(actual.Nombre, actual.Sucursal.Id, padre);
            var items = new System.Collections.Generic.List<ToolStripItem>();
            foreach (DataRow dr in dt.Rows)
            {
                if (!bool.Parse(dr[usrEsMenu].ToString())) continue;

                var item = new ToolStripMenuItem(dr[usrNombre].ToString());
                item.Name = dr[usrId].ToString();
                item.Tag = dr;
                item.Enabled = bool.Parse(dr[usrEnabled].ToString());
                item.Visible = bool.Parse(dr[usrVisible].ToString());
                item.ToolTipText = dr[usrDescripcion].ToString();
                item.Image = GetImagen(dr);
                item.DropDownItems.AddRange(CrearItems(dr[usrId].ToString()));
                if (item.DropDownItems.Count == 0)
                {
                    item.Click += CargaPantallas;
                }
                items.Add(item);

                if (bool.Parse(dr[usrEsBoton].ToString()))
                {
                    var boton = new ToolStripButton(item.Text, item.Image, CargaPantallasBoton);
                    boton.Name = item.Name;
                    boton.Tag = dr;
                    boton.Enabled = item.Enabled;
                    boton.Visible = item.Visible;
                    boton.ToolTipText = item.ToolTipText;
                    this.tsBotones.Items.Add(boton);
                }
            }
            return items.ToArray();
        }

        /// <summary>
        /// A null Icono gives an entry with no image.
        /// </summary>
        private static Bitmap GetImagen(DataRow dr)
        {
            if (!dr.Table.Columns.Contains(usrIcono) || dr.IsNull(usrIcono)) return null;
            return new Bitmap(new MemoryStream((byte[])dr[usrIcono]));
        }

        public void CargaPantallas(object sender, EventArgs e)
        {
            CargaAssembly((DataRow)((ToolStripMenuItem)sender).Tag);
        }

        public void CargaPantallasBoton(object sender, EventArgs e)
        {
            CargaAssembly((DataRow)((ToolStripButton)sender).Tag);
        }

        /// <summary>
        /// StartupPath\clase.exe when it exists, else StartupPath\clase.dll.
        /// </summary>
        private static string GetNombreAssembly(string clase)
        {
            string asmFile = Application.StartupPath + "\\" + clase;
            return File.Exists(asmFile + ".exe") ? asmFile + ".exe" : asmFile + ".dll";
        }

        private void CargaAssembly(DataRow dr)
        {
            // A row without Archivo or Pantalla opens nothing.
            if (string.IsNullOrEmpty(dr[usrArchivo].ToString()) || string.IsNullOrEmpty(dr[usrPantalla].ToString())) return;
            LevantaPantalla(GetNombreAssembly(dr[usrArchivo].ToString()), dr[usrArchivo] + "." + dr[usrPantalla], dr[usrId].ToString());
        }

        /// <summary>
        /// Creates typeName from assemblyFile: a form is shown as an MDI child (knowing the menu function
        /// that opened it); a menu command is run with this window.
        /// </summary>
        private void LevantaPantalla(string assemblyFile, string typeName, string idFuncion)
        {
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                object pantalla = Activator.CreateInstanceFrom(assemblyFile, typeName).Unwrap();
                var comando = pantalla as IComandoMenu;
                if (comando != null)
                {
                    comando.Ejecutar(this, idFuncion);
                    return;
                }
                var conIdFuncion = pantalla as IConIdFuncion;
                if (conIdFuncion != null)
                {
                    conIdFuncion.IdFuncion = idFuncion;
                }
                var f = (Form)pantalla;
                f.MdiParent = this;
                f.Show();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
            finally
            {
                Cursor.Current = Cursors.Default;
            }
        }
    }
}
