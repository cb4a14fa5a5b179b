using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using System;

namespace App_GestorBasesDatos
{
    /// <summary>
    /// Grid helpers of the pickers: column layout at a running position, the filter row, the
    /// record count for the status bar and the object behind the active row.
    /// </summary>
    public class Grillas
    {
        /// <summary>Hides every column of the band; FormateaGrilla shows the ones it places.</summary>
        public void OcultaTodasLasColumnas(UltraGridBand banda)
        {
            foreach (UltraGridColumn columna in banda.Columns)
            {
                columna.Hidden = true;
            }
        }

        /// <summary>
        /// Shows the column of the band with its caption and width at the running position and
        /// moves the position on.
        /// </summary>
        public void FormateaGrilla(UltraGridLayout layout, int banda, string columna, string titulo, ref int posicion, int ancho,
            bool oculto = false, HAlign alineacion = HAlign.Default)
        {
            UltraGridColumn col = layout.Bands[banda].Columns[columna];
            col.Header.Caption = titulo;
            col.Header.VisiblePosition = posicion;
            posicion += 1;
            col.Width = ancho;
            col.CellAppearance.TextHAlign = alineacion;
            col.Hidden = oculto;
        }

        /// <summary>The number of rows of the grid as the status bar shows it.</summary>
        public string CantidadRegistrosParaStatusbar(UltraGrid grilla)
        {
            return grilla.Rows.Count.ToString() + " Registros";
        }

        /// <summary>Shows the filter row; the named columns filter by "contains".</summary>
        public void AgregarFiltroEnLinea(ref UltraGrid grilla, string[] columnasContains)
        {
            grilla.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True;
            grilla.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow;
            foreach (UltraGridColumn columna in grilla.DisplayLayout.Bands[0].Columns)
            {
                columna.FilterOperatorDefaultValue = Array.IndexOf(columnasContains, columna.Key) >= 0
                    ? FilterOperatorDefaultValue.Contains
                    : FilterOperatorDefaultValue.Default;
            }
        }

        /// <summary>The object of the active row, or the default of T when no row is active.</summary>
        public T FilaSeleccionada<T>(ref UltraGrid grilla)
        {
            if (grilla.ActiveRow == null || !(grilla.ActiveRow.ListObject is T))
            {
                return default(T);
            }
            return (T)grilla.ActiveRow.ListObject;
        }
    }
}
