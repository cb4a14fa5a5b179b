using Infragistics.Documents.Excel;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinGrid.ExcelExport;

namespace Brivitia.Win
{
    /// <summary>
    /// Writes a grid to the Excel file it is given (no dialog), under the company's name, the title and the filters,
    /// or the grid alone when sinEncabezado.
    /// </summary>
    public class UltraGridExportarExcel
    {
        private readonly UltraGridExcelExporter _exportador;
        private readonly string _nombreEmpresa;

        public UltraGridExportarExcel(UltraGridExcelExporter exportador, string nombreEmpresa)
        {
            _exportador = exportador;
            _nombreEmpresa = nombreEmpresa;
        }

        public void Exportar(string archivo, string titulo, UltraGrid grilla, string filtros, bool sinEncabezado)
        {
            Workbook libro = new Workbook(Workbook.FormatOf(archivo));
            Worksheet hoja = libro.Worksheets.Add("Sheet1");
            int fila = 0;
            if (!sinEncabezado)
                foreach (string linea in new[] { _nombreEmpresa, titulo, filtros })
                    if (!string.IsNullOrEmpty(linea)) hoja.Rows[fila++].Cells[0].Value = linea;
            _exportador.Export(grilla, hoja, fila == 0 ? 0 : fila + 1, 0);
            libro.Save(archivo);
        }
    }
}
