/*
 * Takes the row chosen in a lookup, copies its IdLote into the lot search box, sets that box's
 * Permitido flag to false and moves focus to the query button.
 */
using System.Windows.Forms;
using Brivitia.Controles;
using Brivitia.Entidades;
using Brivitia.Reglas;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Brivitia.Win
{
    public partial class InfUtilidadesPorComprobantesDetallado : BaseForm
    {
        private void MostrarLoteSeleccionado(BuscadorEventArgs e)
        {
            // With no returned row, the box keeps its earlier text and Permitido value.
            if (e.FilaDevuelta != null)
            {
                bscLote.Text = e.FilaDevuelta.Cells["IdLote"].Value.ToString();
                bscLote.Permitido = false;
                btnConsultar.Focus();
            }
        }
    }
}
