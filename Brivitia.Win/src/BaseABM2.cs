/*
 * Fills BaseABMComun's three grid hooks for an UltraGrid: a click selects the whole row and a
 * double click on a row edits it.
 */
using System.Data;
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win
{
    /// <summary>
    /// List screen of one kind of record, shown in an UltraGrid (see BaseABMComun).
    /// </summary>
    public class BaseABM2 : BaseABMComun<UltraGrid>
    {
        public BaseABM2()
        {
            this.Name = "BaseABM2";
            this.Text = "BaseABM2";
        }

        private protected override void ConfigurarGrilla()
        {
            this.dgvDatos.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect;
            // DoubleClickRow fires for a row only, so no header check is needed here.
            this.dgvDatos.DoubleClickRow += (s, e) => this.TryCatched(Editar);
        }

        private protected override void MostrarEnGrilla(DataTable datos)
        {
            this.dgvDatos.DataSource = datos;
        }

        private protected override bool HayFilaSeleccionada()
        {
            // The active row counts as the selection, whether or not it is highlighted.
            return this.dgvDatos.ActiveRow != null;
        }
    }
}
