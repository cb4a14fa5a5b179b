/*
 * Opens the recipient picker with its contact type already set, types into its search editors and
 * presses each editor's button. It then acts on the grid through the DataGridView found inside it.
 * Double-click and Enter are raised by calling the grid's protected handlers through reflection,
 * after the first row's first visible cell is made current. The checks cover the title for each
 * type, the filtered list and its count, and the column layout. They also cover the recipient and
 * state the picker leaves when a row is confirmed or when the list is empty.
 */
using Brivitia.Entidades;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinStatusBar;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace Interfases.Tests
{
    /// <summary>
    /// The WhatsApp recipient picker, opened as its caller does: the contact type set before it is shown.
    /// </summary>
    [Collection("Base")]
    public class BuscadorWhatsAppTests
    {
        public BuscadorWhatsAppTests(BaseDeDatos bd) { }

        private static T Control<T>(Form f, string nombre) where T : Control
        {
            return (T)f.Controls.Find(nombre, true).Single();
        }

        private static void Buscar(Form f, string editor, string texto)
        {
            var e = Control<UltraTextEditor>(f, editor);
            e.Value = texto;
            // Single throws unless the editor holds exactly one Button; pressing it runs the
            // search.
            e.Controls.OfType<Button>().Single().PerformClick();
        }

        private static DataGridView Vista(Control c)
        {
            // Depth-first search of the control tree: the control itself if it is a DataGridView,
            // else the one found under its children; SingleOrDefault throws if two children each
            // hold one.
            return c as DataGridView ?? c.Controls.Cast<Control>().Select(Vista).SingleOrDefault(v => v != null);
        }

        private static void ActivarPrimeraFila(DataGridView vista)
        {
            // A hidden column's cell cannot be made current, so the first visible cell of row 0 is
            // used; with no rows this throws.
            vista.CurrentCell = vista.Rows[0].Cells.Cast<DataGridViewCell>().First(c => c.Visible);
        }

        private static void Invocar(Control c, string metodo, object argumento)
        {
            // The overload is picked by the argument's exact runtime type, and the handler gets
            // the same event arguments that real input would produce.
            typeof(DataGridView).GetMethod(metodo, BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { argumento.GetType() }, null)
                .Invoke(c, new[] { argumento });
        }

        [Fact]
        public void ElijeUnClientePorNombreYLoDevuelveComoDestinatario()
        {
            using (var f = new BuscadorWhatsApp { _tipoContacto = "CLI" })
            {
                f.Show();
                Assert.Equal("Buscador de Clientes WhatsApp", f.Text);
                // With the type CLI the supplier list stays empty.
                Assert.Empty(f.eProveedor);

                // "ez" is part of both "Ana Gómez" and "López Pérez"; they are listed by name, not by code.
                Buscar(f, "uteNombreDestinatario", "EZ");
                // The upper-case "EZ" finds names spelled with lower case, so the name search
                // ignores case; the list comes back ordered by name.
                var lista = (System.Collections.Generic.List<ClienteLiviano>)f.ugDestinatario.DataSource;
                Assert.Equal(new[] { "Ana Gómez", "López Pérez" }, lista.Select(c => c.NombreCliente));
                // Panel 4 of the status bar shows the row count.
                Assert.Equal("2 Registros", Control<UltraStatusBar>(f, "usbBuscador").Panels[4].Text);
                var columnas = f.ugDestinatario.DisplayLayout.Bands[0].Columns;
                Assert.True(columnas["IdCliente"].Hidden);
                Assert.False(columnas["WhatsApp"].Hidden);
                Assert.Equal("Teléfono", columnas["Telefono"].Header.Caption);

                var vista = Vista(f.ugDestinatario);
                ActivarPrimeraFila(vista);
                // The column index is the current cell's, which ActivarPrimeraFila set to a
                // visible one.
                Invocar(vista, "OnCellDoubleClick", new DataGridViewCellEventArgs(vista.CurrentCell.ColumnIndex, 0));

                // Confirming a row sets the accept state, hides the picker and copies the row's
                // fields into eDestinatario.
                Assert.Equal(CapaEntidades.Enumeraciones.StateForm.Aceptar, f.StateForm);
                Assert.False(f.Visible);
                Assert.Equal(2, f.eDestinatario.IdDestinatario);
                Assert.Equal(1205, f.eDestinatario.CodigoDestinatario);
                Assert.Equal("Ana Gómez", f.eDestinatario.NombreDestinatario);
                Assert.Equal("+5493410002", f.eDestinatario.WhatsAppDestinatario);
                Assert.Equal("3410002", f.eDestinatario.CelularDestinatario);
                Assert.Equal("4210002", f.eDestinatario.TelefonoDestinatario);
            }
        }

        [Fact]
        public void EnterEnUnaListaVaciaNoConfirmaNada()
        {
            using (var f = new BuscadorWhatsApp { _tipoContacto = "CLI" })
            {
                f.Show();
                Buscar(f, "uteNombreDestinatario", "Nadie");
                // Enter is char 13; with no rows nothing is confirmed, so the state is unchanged
                // and the picker stays visible.
                Invocar(Vista(f.ugDestinatario), "OnKeyPress", new KeyPressEventArgs((char)13));

                Assert.NotEqual(CapaEntidades.Enumeraciones.StateForm.Aceptar, f.StateForm);
                Assert.True(f.Visible);
            }
        }

        [Fact]
        public void ElCodigoDeProveedorBuscaComoTextoYEnterConfirmaLaFilaActiva()
        {
            using (var f = new BuscadorWhatsApp { _tipoContacto = "PRV" })
            {
                f.Show();
                Assert.Equal("Buscador de Proveedores WhatsApp", f.Text);

                // "20" is part of the codes 20 and 1205, not of 33.
                Buscar(f, "uteCodigoDestinatario", "20");
                var lista = (System.Collections.Generic.List<ProveedorLiviano>)f.ugDestinatario.DataSource;
                Assert.Equal(new[] { "Alfa SRL", "Zeta SA" }, lista.Select(p => p.NombreProveedor));
                Assert.Equal(FilterOperatorDefaultValue.Contains, f.ugDestinatario.DisplayLayout.Bands[0].Columns["CodigoProveedor"].FilterOperatorDefaultValue);

                var vista = Vista(f.ugDestinatario);
                ActivarPrimeraFila(vista);
                // Enter confirms the current row the same way the double-click does in the first
                // test.
                Invocar(vista, "OnKeyPress", new KeyPressEventArgs((char)13));

                Assert.Equal(CapaEntidades.Enumeraciones.StateForm.Aceptar, f.StateForm);
                Assert.Equal(11, f.eDestinatario.IdDestinatario);
                Assert.Equal(20, f.eDestinatario.CodigoDestinatario);
                Assert.Equal("+5493410011", f.eDestinatario.WhatsAppDestinatario);
                Assert.Equal("4210011", f.eDestinatario.TelefonoDestinatario);
            }
        }
    }
}
