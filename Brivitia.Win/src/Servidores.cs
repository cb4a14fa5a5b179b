using System;
using System.Collections.Generic;
using System.IO;
using System.Windows.Forms;
using Brivitia.Ayudantes;

namespace Brivitia.Win
{
    /// <summary>
    /// Server chooser of the start of a program. The servers are the lines of StartupPath\Servidor.txt
    /// (one server per line, "SERVIDOR\INSTANCIA"); without that file the server of the program's
    /// .config stands. One server is taken at once; several are offered in a list. The chosen one goes
    /// to Conexiones.Servidor, and the machine part before "\" to Conexiones.ServidorWS.
    /// </summary>
    public class Servidores : Form
    {
        public const string Archivo = "Servidor.txt";

        protected ListBox lstServidores;
        protected Button btnAceptar;
        protected Button btnCancelar;

        public Servidores()
        {
            this.lstServidores = new ListBox();
            this.btnAceptar = new Button();
            this.btnCancelar = new Button();
            this.SuspendLayout();
            this.lstServidores.Location = new System.Drawing.Point(12, 12);
            this.lstServidores.Size = new System.Drawing.Size(260, 121);
            this.lstServidores.DoubleClick += (s, e) => Aceptar();
            this.btnAceptar.Text = "&Aceptar";
            this.btnAceptar.Location = new System.Drawing.Point(116, 142);
            this.btnAceptar.Click += (s, e) => Aceptar();
            this.btnCancelar.Text = "&Cancelar";
            this.btnCancelar.Location = new System.Drawing.Point(197, 142);
            this.btnCancelar.DialogResult = DialogResult.Cancel;
            this.AcceptButton = this.btnAceptar;
            this.CancelButton = this.btnCancelar;
            this.ClientSize = new System.Drawing.Size(284, 176);
            this.Controls.AddRange(new Control[] { this.lstServidores, this.btnAceptar, this.btnCancelar });
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "Servidores";
            this.ResumeLayout(false);
        }

        /// <summary>
        /// The servers listed in StartupPath\Servidor.txt; null when there is no such file.
        /// </summary>
        public static List<string> Leer()
        {
            string ruta = Path.Combine(Application.StartupPath, Archivo);
            if (!File.Exists(ruta))
            {
                return null;
            }
            var lista = new List<string>();
            foreach (string linea in File.ReadAllLines(ruta))
            {
                if (linea.Trim().Length > 0)
                {
                    lista.Add(linea.Trim());
                }
            }
            return lista;
        }

        /// <summary>
        /// Chooses the server: OK when one is set (or the .config one stands), Cancel when the list is
        /// empty or the user cancels.
        /// </summary>
        public DialogResult Elegir()
        {
            List<string> servidores = Leer();
            if (servidores == null)
            {
                return DialogResult.OK;
            }
            if (servidores.Count == 0)
            {
                return DialogResult.Cancel;
            }
            if (servidores.Count == 1)
            {
                Usar(servidores[0]);
                return DialogResult.OK;
            }
            this.lstServidores.Items.AddRange(servidores.ToArray());
            this.lstServidores.SelectedIndex = 0;
            return this.ShowDialog();
        }

        private void Aceptar()
        {
            if (this.lstServidores.SelectedItem == null)
            {
                return;
            }
            Usar(this.lstServidores.SelectedItem.ToString());
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        private static void Usar(string servidor)
        {
            Conexiones.Servidor = servidor;
            int barra = servidor.IndexOf('\\');
            Conexiones.ServidorWS = barra >= 0 ? servidor.Substring(0, barra) : servidor;
        }
    }
}
