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

        /// <summary>The filter row on the named columns, as Ayudante.Grilla.AgregarFiltroEnLinea sets it.</summary>
        public static void AgregarFiltroEnLinea(this UltraGrid grilla, params string[] columnas)
        {
            Ayudante.Grilla.AgregarFiltroEnLinea(grilla, columnas);
        }

        /// <summary>A sum under each named column, as Ayudante.Grilla.AgregarTotalesSuma sets it.</summary>
        public static void AgregarTotalesSuma(this UltraGrid grilla, params string[] columnas)
        {
            Ayudante.Grilla.AgregarTotalesSuma(grilla, columnas);
        }

        /// <summary>Empties the grid: the rows of its table, keeping the table and its columns bound.</summary>
        public static void ClearFilas(this UltraGrid grilla)
        {
            DataTable tabla = grilla.DataSource as DataTable;
            if (tabla == null && grilla.DataSource is DataView) tabla = ((DataView)grilla.DataSource).Table;
            if (tabla != null) tabla.Rows.Clear();
        }

        /// <summary>Expands (or collapses) every row of the grid with its child rows.</summary>
        public static void ColapsarExpandir(this UltraGrid grilla, bool expandir)
        {
            if (expandir) grilla.Rows.ExpandAll(true); else grilla.Rows.CollapseAll(true);
        }
    }
}
