using System.Data;
using System.Windows.Forms;
using Infragistics.Documents.Excel;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinGrid.DocumentExport;
using Infragistics.Win.UltraWinGrid.ExcelExport;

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

        /// <summary>The count of the grid's rows as the status bars show it ("N Registros").</summary>
        public static string CantidadRegistrosParaStatusbar(this UltraGrid grilla)
        {
            return grilla.Rows.Count + " Registros";
        }

        /// <summary>Asks where to save (nombreArchivo suggested) and writes the title, the filters and the grid to an Excel workbook.</summary>
        public static void Exportar(this UltraGrid grilla, string nombreArchivo, string titulo, UltraGridExcelExporter exportador, string filtros)
        {
            string archivo = ArchivoDeExportacion(nombreArchivo, "Archivos excel|*" + System.IO.Path.GetExtension(nombreArchivo));
            if (archivo == null) return;
            Workbook libro = new Workbook(Workbook.FormatOf(archivo));
            Worksheet hoja = libro.Worksheets.Add("Sheet1");
            string[] encabezado = (titulo + System.Environment.NewLine + filtros).Split(new[] { System.Environment.NewLine }, System.StringSplitOptions.RemoveEmptyEntries);
            for (int i = 0; i < encabezado.Length; i++) hoja.Rows[i].Cells[0].Value = encabezado[i];
            exportador.Export(grilla, hoja, encabezado.Length + 1, 0);
            libro.Save(archivo);
        }

        /// <summary>Asks where to save (nombreArchivo suggested) and writes the title, the filters and the grid to a PDF.</summary>
        public static void Exportar(this UltraGrid grilla, string nombreArchivo, string titulo, UltraGridDocumentExporter exportador, string filtros)
        {
            string archivo = ArchivoDeExportacion(nombreArchivo, "Archivos pdf|*.pdf");
            if (archivo == null) return;
            Report reporte = new Report();
            ISection seccion = reporte.AddSection();
            seccion.AddText().AddContent(titulo);
            if (!string.IsNullOrEmpty(filtros)) seccion.AddText().AddContent(filtros);
            exportador.Export(grilla, seccion);
            reporte.Publish(archivo, FileFormat.PDF);
        }

        private static string ArchivoDeExportacion(string nombreArchivo, string filtro)
        {
            using (SaveFileDialog dialogo = new SaveFileDialog { FileName = nombreArchivo, Filter = filtro })
            {
                return dialogo.ShowDialog() == DialogResult.OK && dialogo.FileName.Trim() != "" ? dialogo.FileName : null;
            }
        }

        /// <summary>Expands (or collapses) every row of the grid with its child rows.</summary>
        public static void ColapsarExpandir(this UltraGrid grilla, bool expandir)
        {
            if (expandir) grilla.Rows.ExpandAll(true); else grilla.Rows.CollapseAll(true);
        }
    }
}
