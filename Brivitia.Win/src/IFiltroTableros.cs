/*
 * Supplies the current dashboard filter values and lets callers ask for the grid to refresh.
 */
using Brivitia.Entidades;

namespace Brivitia.Win
{
    public interface IFiltroTableros
    {
        Brivitia.Entidades.TablerosDeComando.FiltroTableros GetFiltros();
        void RefrescarGrilla();
    }
}
