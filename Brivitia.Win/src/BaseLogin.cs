/*
 * Builds a fixed-size login dialog in code and, on Aceptar, passes the trimmed user name and the
 * password to the virtual Ingresar. Ingresar's result decides whether the dialog closes with OK or
 * shows a message and stays open. On success, state is left in shared static members for the rest
 * of the program. A subclass can change the check by overriding Ingresar.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Brivitia.Win
{
    /// <summary>
    /// Login window. Aceptar checks the user and password through Brivitia.Reglas.Usuarios; when they
    /// are right it makes that user, at the branch this computer works for, Usuario.Actual, keeps the
    /// credentials in Brivitia.Ayudantes.Common and closes with OK. Otherwise it says so and stays open.
    /// </summary>
    public class BaseLogin : Form
    {
        public System.Windows.Forms.TextBox txtUsuario;
        public System.Windows.Forms.TextBox txtPwd;
        protected System.Windows.Forms.Label lblUsuario;
        protected System.Windows.Forms.Label lblPwd;
        protected System.Windows.Forms.Label lblMensaje;
        protected System.Windows.Forms.Button btnAceptar;
        protected System.Windows.Forms.Button btnCancelar;

        /// <summary>
        /// The parameterless constructor only supplies a default caption.
        /// </summary>
        public BaseLogin() : this("Ingreso al sistema")
        {
        }

        /// <param name="titulo">Caption of the window (the program being entered).</param>
        public BaseLogin(string titulo)
        {
            this.lblUsuario = new System.Windows.Forms.Label();
            this.lblPwd = new System.Windows.Forms.Label();
            this.lblMensaje = new System.Windows.Forms.Label();
            this.txtUsuario = new System.Windows.Forms.TextBox();
            this.txtPwd = new System.Windows.Forms.TextBox();
            this.btnAceptar = new System.Windows.Forms.Button();
            this.btnCancelar = new System.Windows.Forms.Button();
            // Layout is suspended while every control is placed, then run once at the end.
            this.SuspendLayout();
            this.lblUsuario.Text = "Usuario";
            this.lblUsuario.Location = new Point(12, 15);
            this.lblUsuario.AutoSize = true;
            this.txtUsuario.Name = "txtUsuario";
            this.txtUsuario.Location = new Point(90, 12);
            this.txtUsuario.Size = new Size(160, 20);
            this.lblPwd.Text = "Contraseña";
            this.lblPwd.Location = new Point(12, 41);
            this.lblPwd.AutoSize = true;
            this.txtPwd.Name = "txtPwd";
            this.txtPwd.Location = new Point(90, 38);
            this.txtPwd.Size = new Size(160, 20);
            // The password box shows the system mask character instead of the typed text.
            this.txtPwd.UseSystemPasswordChar = true;
            this.lblMensaje.Name = "lblMensaje";
            this.lblMensaje.Location = new Point(12, 66);
            this.lblMensaje.Size = new Size(238, 18);
            this.lblMensaje.ForeColor = Color.Red;
            this.btnAceptar.Name = "btnAceptar";
            this.btnAceptar.Text = "&Aceptar";
            this.btnAceptar.Location = new Point(94, 90);
            this.btnAceptar.Size = new Size(75, 25);
            // Aceptar has no DialogResult of its own, so the dialog closes only when the handler
            // sets OK.
            this.btnAceptar.Click += btnAceptar_Click;
            this.btnCancelar.Name = "btnCancelar";
            this.btnCancelar.Text = "&Cancelar";
            this.btnCancelar.Location = new Point(175, 90);
            this.btnCancelar.Size = new Size(75, 25);
            // Cancelar, and Esc through CancelButton, closes the modal dialog with Cancel without
            // running any handler.
            this.btnCancelar.DialogResult = DialogResult.Cancel;
            // Enter in either box clicks Aceptar.
            this.AcceptButton = this.btnAceptar;
            this.CancelButton = this.btnCancelar;
            this.ClientSize = new Size(264, 127);
            this.Controls.AddRange(new Control[] { this.lblUsuario, this.txtUsuario, this.lblPwd, this.txtPwd, this.lblMensaje, this.btnAceptar, this.btnCancelar });
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Name = "BaseLogin";
            this.Text = titulo;
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        /// <summary>
        /// The message shown under the fields ("" while none).
        /// </summary>
        public string Mensaje
        {
            // Mensaje is empty until a failed attempt or an error sets the label.
            get { return this.lblMensaje.Text; }
        }

        private void btnAceptar_Click(object sender, EventArgs e)
        {
            try
            {
                // Only the user name is trimmed, so spaces in the password count.
                if (Ingresar(this.txtUsuario.Text.Trim(), this.txtPwd.Text))
                {
                    // On a modal dialog, setting DialogResult ends ShowDialog, which then returns
                    // OK to the caller.
                    this.DialogResult = DialogResult.OK;
                    this.Close();
                }
                else
                {
                    this.lblMensaje.Text = "Usuario o contraseña incorrectos.";
                    // Selecting the password lets the user type over it at once.
                    this.txtPwd.SelectAll();
                    this.txtPwd.Focus();
                }
            }
            catch (Exception ex)
            {
                // An exception from Ingresar, such as one raised by the rules, shows its text here
                // and keeps the dialog open.
                this.lblMensaje.Text = ex.Message;
            }
        }

        /// <summary>
        /// Checks the credentials and, when right, makes the user the current one.
        /// </summary>
        protected virtual bool Ingresar(string usuario, string pwd)
        {
            // On a failed check nothing shared is changed.
            if (!new Brivitia.Reglas.Usuarios().EsValido(usuario, pwd))
            {
                return false;
            }
            // If GetUno throws, Usuario.Actual and the Common fields stay as they were, and the
            // click handler shows the error.
            Brivitia.Entidades.Usuario.Actual = new Brivitia.Reglas.Usuarios().GetUno(usuario);
            Brivitia.Ayudantes.Common.usuario = usuario;
            Brivitia.Ayudantes.Common.pwd = pwd;
            return true;
        }
    }
}
