/*
 * Lets an implementer apply its own formatting to a passengers UltraGrid.
 */
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win
{
    public interface IGenerarCuentaCorrienteConfirmar
    {
        void FormatearGrillaPasajeros(UltraGrid ugPasajeros);
    }
}
