/*
 * Drives a parameter detail screen built on BaseDetalle and a numeric text box as a user would.
 * The detail's constructor adds three bound text boxes and its load binds them to the entity. The
 * first test fills the boxes and presses accept while Dialogos records each message box, then
 * reads the saved value back through the parameter rules. The second test feeds keystrokes and a
 * focus loss to a decimal box under a culture whose decimal separator is the comma, and restores
 * the thread's culture afterwards.
 */
using System;
using System.Windows.Forms;
using Xunit;

namespace Brivitia.Win.Tests
{
    /// <summary>
    /// BaseDetalle's insert: a new record saved from the detail, then the screen cleared for the next one.
    /// </summary>
    [Collection("brivitia_win")]
    public class DetalleTests
    {
        /// <summary>A detail of a parameter: the company (an Integer property), the key and the value.</summary>
        private class ParametroDetalle : BaseDetalle
        {
            public readonly Brivitia.Controles.TextBox txtIdEmpresa;
            public readonly Brivitia.Controles.TextBox txtIdParametro;
            public readonly Brivitia.Controles.TextBox txtValorParametro;

            public ParametroDetalle(Brivitia.Entidades.Parametro parametro)
            {
                // The entity is stored before any box exists, so OnLoad has it ready when the form
                // is shown.
                _entidad = parametro;
                txtIdEmpresa = Caja("IdEmpresa", 10);
                txtIdParametro = Caja("IdParametro", 40);
                txtValorParametro = Caja("ValorParametro", 70);
            }

            private Brivitia.Controles.TextBox Caja(string propiedad, int y)
            {
                // Each box is named "txt" plus the property it binds, at x 10; the three calls
                // stack them at y 10, 40 and 70.
                var caja = new Brivitia.Controles.TextBox { Name = "txt" + propiedad, Location = new System.Drawing.Point(10, y) };
                caja.BindearPropiedadControl = "Text";
                caja.BindearPropiedadEntidad = propiedad;
                this.Controls.Add(caja);
                return caja;
            }

            protected override void OnLoad(EventArgs e)
            {
                base.OnLoad(e);
                // Runs after base.OnLoad and after the constructor added all three boxes, so every
                // box is already in Controls when the entity is bound.
                BindearControles(_entidad);
            }

            protected override Brivitia.Reglas.Base GetReglas()
            {
                return new Brivitia.Reglas.Parametros();
            }

            public void Aceptar_Click()
            {
                // Lets the test press the inherited accept button through PerformClick.
                btnAceptar.PerformClick();
            }
        }

        [Fact]
        public void UnRegistroNuevoSeGrabaYLaPantallaQuedaLimpiaSinCuadroDeError()
        {
            // The save runs as the admin user, read through the user rules before the screen
            // opens.
            Brivitia.Entidades.Usuario.Actual = new Brivitia.Reglas.Usuarios().GetUno("admin");
            using (var dialogos = new Dialogos())
            using (var detalle = new ParametroDetalle(new Brivitia.Entidades.Parametro()) { StateForm = StateForm.Insertar })
            {
                // Showing the form raises OnLoad, so the boxes are bound before they are filled.
                detalle.Show();
                detalle.txtIdEmpresa.Text = "1";
                detalle.txtIdParametro.Text = "PRUEBA_DETALLE";
                detalle.txtValorParametro.Text = "42";
                detalle.Aceptar_Click();

                // Exactly one message box, the insert confirmation, was shown and closed by
                // Dialogos.
                Assert.Equal(new[] { "Se ingreso el registro." }, dialogos.Mensajes);
                Assert.False(detalle.HayError);
                // Only the key and value boxes are checked for clearing; the company box is not
                // asserted.
                Assert.Equal("", detalle.txtIdParametro.Text);
                Assert.Equal("", detalle.txtValorParametro.Text);
            }
            // Read after the form is disposed, so this checks what reached the database rather
            // than the screen.
            Assert.Equal("42", new Brivitia.Reglas.Parametros().GetValor("PRUEBA_DETALLE"));
        }

        [Fact]
        public void UnImporteEscritoConPuntoSeLeeConElSeparadorDecimalDelUsuario()
        {
            var cultura = System.Threading.Thread.CurrentThread.CurrentCulture;
            // Under es-AR the comma is the decimal separator and the period groups thousands, so a
            // text still holding "12.5" would not parse back as 12.5.
            System.Threading.Thread.CurrentThread.CurrentCulture = new System.Globalization.CultureInfo("es-AR");
            try
            {
                using (var caja = new Brivitia.Controles.TextBox { IsNumber = true, IsDecimal = true, Formato = "0.00" })
                {
                    var flags = System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic;
                    foreach (char tecla in "12.5")
                    {
                        var e = new KeyPressEventArgs(tecla);
                        // OnKeyPress is protected on Control, so it is reached by reflection; this
                        // runs the box's own key handling as a real keystroke would.
                        typeof(Control).GetMethod("OnKeyPress", flags).Invoke(caja, new object[] { e });
                        // A key the box does not handle is inserted at the selection, using
                        // e.KeyChar so that any character the handler substituted is what lands in
                        // the text.
                        if (!e.Handled) caja.SelectedText = e.KeyChar.ToString();
                    }
                    // Raised the same way, the focus loss runs the box's leave handling before the
                    // text is read.
                    typeof(Control).GetMethod("OnLostFocus", flags).Invoke(caja, new object[] { EventArgs.Empty });
                    // decimal.Parse uses es-AR here; decimal equality ignores trailing zeros, so a
                    // formatted "12,50" also equals 12.5m.
                    Assert.Equal(12.5m, decimal.Parse(caja.Text));
                }
            }
            finally
            {
                // Restored in finally, so later tests on this thread keep the original culture
                // even when the assertion fails.
                System.Threading.Thread.CurrentThread.CurrentCulture = cultura;
            }
        }
    }
}
