using System.Data;
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win.Extensiones
{
    /// <summary>
    /// Reads the data item behind a grid row.
    /// </summary>
    public static class GridExtensions
    {
        /// <summary>
        /// The data item of the active row (default(T) when there is none).
        /// </summary>
        public static T FilaSeleccionada<T>(this UltraGrid grilla)
        {
            return grilla.FilaSeleccionada<T>(grilla.ActiveRow);
        }

        /// <summary>
        /// The data item of fila as T; a DataRowView gives its DataRow when T is DataRow.
        /// </summary>
        public static T FilaSeleccionada<T>(this UltraGrid grilla, UltraGridRow fila)
        {
            if (fila == null || fila.ListObject == null)
            {
                return default(T);
            }
            object item = fila.ListObject;
            DataRowView vista = item as DataRowView;
            if (vista != null && typeof(T) == typeof(DataRow))
            {
                item = vista.Row;
            }
            return (T)item;
        }
    }
}
