using System;
using System.Windows.Forms;

namespace Brivitia.Win
{
    /// <summary>
    /// Picks a ledger account: the user types its number and, on leaving the box, the account is read
    /// through Brivitia.Reglas.ContabilidadCuentas and its name shown. Cuenta is Nothing while the box is
    /// empty, and an account with IdCuenta 0 when the number does not exist.
    /// </summary>
    public class ucCuentas : UserControl
    {
        private Brivitia.Entidades.ContabilidadCuenta _cuenta;
        private readonly System.Windows.Forms.TextBox txtIdCuenta;
        private readonly System.Windows.Forms.Label lblNombreCuenta;

        public ucCuentas()
        {
            this.txtIdCuenta = new System.Windows.Forms.TextBox();
            this.lblNombreCuenta = new System.Windows.Forms.Label();
            this.SuspendLayout();
            this.txtIdCuenta.Name = "txtIdCuenta";
            this.txtIdCuenta.Location = new System.Drawing.Point(0, 0);
            this.txtIdCuenta.Size = new System.Drawing.Size(90, 20);
            this.txtIdCuenta.Validated += (s, e) => this.TryCatched(LeerCuenta);
            this.lblNombreCuenta.Name = "lblNombreCuenta";
            this.lblNombreCuenta.Location = new System.Drawing.Point(95, 3);
            this.lblNombreCuenta.Size = new System.Drawing.Size(250, 17);
            this.lblNombreCuenta.AutoEllipsis = true;
            this.Controls.Add(this.txtIdCuenta);
            this.Controls.Add(this.lblNombreCuenta);
            this.Name = "ucCuentas";
            this.Size = new System.Drawing.Size(350, 22);
            this.ResumeLayout(false);
        }

        public Brivitia.Entidades.ContabilidadCuenta Cuenta
        {
            get { return _cuenta; }
            set
            {
                _cuenta = value;
                this.txtIdCuenta.Text = value == null || value.IdCuenta == 0 ? string.Empty : value.IdCuenta.ToString();
                this.lblNombreCuenta.Text = value == null ? string.Empty : value.NombreCuenta;
            }
        }

        private void LeerCuenta()
        {
            string texto = this.txtIdCuenta.Text.Trim();
            if (texto.Length == 0)
            {
                this.Cuenta = null;
                return;
            }
            this.Cuenta = new Brivitia.Reglas.ContabilidadCuentas().GetUna(long.Parse(texto));
            if (this.Cuenta.IdCuenta == 0)
            {
                this.txtIdCuenta.Text = texto;
                this.lblNombreCuenta.Text = "No existe la cuenta " + texto;
            }
        }

        private void TryCatched(Action accion)
        {
            try
            {
                accion();
            }
            catch (Exception ex)
            {
                MessageBox.Show(this, ex.Message, this.Name, MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }
    }
}
