using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win.Ayudante
{
    /// <summary>
    /// Column layout helpers for the grids: each call places one column at the running position and
    /// moves the position on.
    /// </summary>
    public static class Grilla
    {
        public static UltraGridColumn FormatearColumna(this UltraGridColumn columna, string titulo, ref int posicion, int ancho,
            HAlign alineacion = HAlign.Default, bool oculto = false, string formato = "", string mascara = "",
            Activation activacion = Activation.AllowEdit, string textoNulo = "")
        {
            columna.Header.Caption = titulo;
            columna.Header.VisiblePosition = posicion;
            posicion += 1;
            columna.Width = ancho;
            columna.CellAppearance.TextHAlign = alineacion;
            columna.Hidden = oculto;
            if (!string.IsNullOrEmpty(formato))
            {
                columna.Format = formato;
            }
            if (!string.IsNullOrEmpty(mascara))
            {
                columna.MaskInput = mascara;
            }
            columna.CellActivation = activacion;
            columna.NullText = textoNulo;
            return columna;
        }

        public static void OcultoPosicion(UltraGridColumn columna, bool oculto, ref int posicion)
        {
            columna.Hidden = oculto;
            columna.Header.VisiblePosition = posicion;
            posicion += 1;
        }

        public static void AnchoMinimoMaximo(UltraGridColumn columna, int minimo, int maximo)
        {
            columna.MinWidth = minimo;
            columna.MaxWidth = maximo;
        }

        /// <summary>
        /// Shows the filter row, filtering by "contains", on the named columns only (on every column when none is named).
        /// </summary>
        public static void AgregarFiltroEnLinea(UltraGrid grilla, params string[] columnas)
        {
            grilla.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True;
            grilla.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow;
            grilla.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains;
            foreach (UltraGridColumn columna in grilla.DisplayLayout.Bands[0].Columns)
            {
                columna.AllowRowFiltering = columnas.Length > 0 && System.Array.IndexOf(columnas, columna.Key) < 0 ? DefaultableBoolean.False : DefaultableBoolean.True;
            }
        }

        /// <summary>
        /// The filter row on the columns of the first list; the columns of the second list get none.
        /// </summary>
        public static void AgregarFiltroEnLinea(UltraGrid grilla, string[] columnas, string[] sinFiltro)
        {
            AgregarFiltroEnLinea(grilla, columnas);
            foreach (UltraGridColumn columna in grilla.DisplayLayout.Bands[0].Columns)
            {
                if (System.Array.IndexOf(sinFiltro, columna.Key) >= 0) columna.AllowRowFiltering = DefaultableBoolean.False;
            }
        }

        public static void AgregarFiltroEnLinea(UltraGrid grilla, string columna)
        {
            AgregarFiltroEnLinea(grilla, new string[] { columna });
        }

        /// <summary>
        /// A sum under each named column of the first band.
        /// </summary>
        public static void AgregarTotalesSuma(UltraGrid grilla, string[] columnas)
        {
            UltraGridBand banda = grilla.DisplayLayout.Bands[0];
            foreach (string columna in columnas)
            {
                if (!banda.Summaries.Exists(columna))
                {
                    SummarySettings suma = banda.Summaries.Add(columna, SummaryType.Sum, banda.Columns[columna]);
                    suma.DisplayFormat = "{0:N2}";
                }
            }
        }
    }
}
