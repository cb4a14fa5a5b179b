/*
 * Runs the customer audit report against its own database, which the BaseAuditoria fixture creates
 * once for the class. The test points the connection setting at that database. It writes a
 * customer row and takes an audit copy after the insert and after the update. It then opens the
 * report, presses Consultar and checks the grid's rows and cell colours, then filters by operation
 * and queries again. The connection setting is reset to null in finally.
 */
using System;
using System.Data.Common;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Brivitia.Entidades;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace Brivitia.Win.Tests
{
    /// <summary>Creates brivitia_win_auditoria from database/Brivitia.sql and SiClub.sql, which holds AuditoriaClientes.</summary>
    public class BaseAuditoria
    {
        public const string Nombre = "brivitia_win_auditoria";

        public BaseAuditoria()
        {
            BaseDeDatos.Crear(Nombre, "Brivitia.sql", "SiClub.sql");
        }
    }

    /// <summary>The customer audit report on the copies that Brivitia.Reglas.Auditorias writes.</summary>
    public class InfAuditoriaClientesTests : IClassFixture<BaseAuditoria>
    {
        /// <summary>
        /// Opens a connection, runs one statement that returns no rows, and closes the connection
        /// even when the statement throws.
        /// </summary>
        private static void Ejecutar(string sql)
        {
            var da = new Brivitia.Datos.DataAccess();
            da.OpenConection();
            try
            {
                DbCommand cmd = da.Connection.CreateCommand();
                cmd.CommandText = sql;
                da.ExecuteNonQuery(cmd);
            }
            finally
            {
                da.CloseConection();
            }
        }

        private static T Control<T>(Form form, string nombre) where T : Control
        {
            // Searches the whole control tree; Single throws unless exactly one control has that
            // name.
            return (T)form.Controls.Find(nombre, true).Single();
        }

        [Fact]
        public void MuestraLasCopiasDelDiaMarcaLoCambiadoYFiltraPorOperacion()
        {
            Brivitia.Ayudantes.Conexiones.Base = BaseAuditoria.Nombre;
            try
            {
                Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente) VALUES (7, 70, 'Ana')");
                var auditorias = new Brivitia.Reglas.Auditorias();
                // Each copy is taken right after its change, so the first holds the original name
                // and the second the updated one.
                auditorias.Insertar("Clientes", OperacionesAuditorias.Alta, "admin", "IdCliente = 7", false);
                Ejecutar("UPDATE Clientes SET NombreCliente = 'Ana María' WHERE IdCliente = 7");
                auditorias.Insertar("Clientes", OperacionesAuditorias.Modificacion, "admin", "IdCliente = 7", false);

                using (var dialogos = new Dialogos())
                using (var informe = new InfAuditoriaClientes())
                {
                    informe.Show();
                    var grilla = Control<UltraGrid>(informe, "ugDetalle");
                    Control<Button>(informe, "btnConsultar").PerformClick();

                    Assert.Empty(dialogos.Mensajes);
                    // Rows follow the order of the copies: the insert as A, then the update as M.
                    Assert.Equal(new[] { "A", "M" }, grilla.Rows.Cast<UltraGridRow>().Select(r => r.Cells["OperacionAuditoria"].Value.ToString()).ToArray());
                    UltraGridRow cambio = grilla.Rows[1];
                    // In the update row only the changed column is painted SkyBlue; the unchanged
                    // code keeps another colour.
                    Assert.Equal(Color.SkyBlue, cambio.Cells["NombreCliente"].Appearance.BackColor);
                    Assert.NotEqual(Color.SkyBlue, cambio.Cells["CodigoCliente"].Appearance.BackColor);
                    // The Modificado cell marks the operation: green on the insert row, yellow on
                    // the update row.
                    Assert.Equal(Color.Green, grilla.Rows[0].Cells["Modificado"].Appearance.BackColor);
                    Assert.Equal(Color.Yellow, cambio.Cells["Modificado"].Appearance.BackColor);

                    // The combo's value is the operation's enum name, so only the update copy is
                    // left after the second query.
                    Control<ComboBox>(informe, "cmbOperacion").SelectedValue = OperacionesAuditorias.Modificacion.ToString();
                    Control<Button>(informe, "btnConsultar").PerformClick();
                    UltraGridRow modificacion = Assert.Single(grilla.Rows.Cast<UltraGridRow>());
                    Assert.Equal("Ana María", modificacion.Cells["NombreCliente"].Value);
                }
            }
            finally
            {
                Brivitia.Ayudantes.Conexiones.Base = null;
            }
        }
    }
}
