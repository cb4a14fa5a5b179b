/*
 * Fills BaseABMComun's three grid hooks for a standard DataGridView, binding the table as is.
 */
using System.Data;
using System.Windows.Forms;

namespace Brivitia.Win
{
    /// <summary>
    /// List screen of one kind of record, shown in a Brivitia.Controles.DataGridView (see BaseABMComun).
    /// </summary>
    public class BaseABM : BaseABMComun<Brivitia.Controles.DataGridView>
    {
        public BaseABM()
        {
            this.Name = "BaseABM";
            this.Text = "BaseABM";
        }

        private protected override void ConfigurarGrilla()
        {
            this.dgvDatos.ReadOnly = true;
            this.dgvDatos.AllowUserToAddRows = false;
            this.dgvDatos.AllowUserToDeleteRows = false;
            this.dgvDatos.MultiSelect = false;
            this.dgvDatos.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            // RowIndex is -1 on the header row, so a double click there does not open an edit.
            this.dgvDatos.CellDoubleClick += (s, e) => { if (e.RowIndex >= 0) this.TryCatched(Editar); };
        }

        private protected override void MostrarEnGrilla(DataTable datos)
        {
            this.dgvDatos.DataSource = datos;
        }

        private protected override bool HayFilaSeleccionada()
        {
            // With FullRowSelect any selected cell belongs to a selected row, so one cell is
            // enough.
            return this.dgvDatos.SelectedCells.Count > 0;
        }
    }
}
