// Stand-in for the grid's Excel exporter (Infragistics.Win.UltraWinGrid.ExcelExport): writes the grid's
// visible columns (captions in bold, VisiblePosition order) and rows (group-by rows as a line of text,
// cell values as numbers/dates/text) and the summaries into a worksheet, and saves a real workbook file.
using System.ComponentModel;
using System.Linq;
using Infragistics.Documents.Excel;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
    public static class Resources
    {
        private static readonly ResourceCustomizer customizer = new ResourceCustomizer();
        public static ResourceCustomizer Customizer { get { return customizer; } }
    }

    public class UltraGridExcelExporter : Component
    {
        public UltraGridExcelExporter() { }
        public UltraGridExcelExporter(IContainer container) { if (container != null) container.Add(this); }

        /// <summary>Writes the grid to a new workbook file; .xlsx names get Excel 2007, others Excel 97-2003.</summary>
        public Workbook Export(UltraGrid grid, string fileName)
        {
            return Export(grid, fileName, Workbook.FormatOf(fileName));
        }

        public Workbook Export(UltraGrid grid, string fileName, WorkbookFormat workbookFormat)
        {
            var wb = new Workbook(workbookFormat);
            var ws = wb.Worksheets.Add("Sheet1");
            Export(grid, ws, 0, 0);
            wb.Save(fileName);
            return wb;
        }

        public Workbook Export(UltraGrid grid, Workbook workbook)
        {
            var ws = workbook.Worksheets.Count > 0 ? workbook.Worksheets[0] : workbook.Worksheets.Add("Sheet1");
            return Export(grid, ws, 0, 0);
        }

        /// <summary>Writes the grid into the worksheet from the given row and column on.</summary>
        public Workbook Export(UltraGrid grid, Worksheet worksheet, int startRow, int startColumn)
        {
            var band = grid.Rows.Band;
            if (band == null) return worksheet.Workbook;
            var columns = band.Columns.VisibleInOrder();
            int r = startRow;
            var header = worksheet.Rows[r++];
            for (int i = 0; i < columns.Length; i++)
            {
                var cell = header.Cells[startColumn + i];
                cell.Value = columns[i].Header.Caption;
                cell.MakeBold();
            }
            r = WriteRows(grid.Rows, worksheet, columns, r, startColumn);
            if (band.Summaries.Count > 0)
            {
                var row = worksheet.Rows[r++];
                foreach (SummarySettings s in band.Summaries)
                {
                    if (s.Hidden) continue;
                    int at = s.SummaryPositionColumn == null ? -1 : System.Array.IndexOf(columns, s.SummaryPositionColumn);
                    if (at < 0) continue;
                    var cell = row.Cells[startColumn + at];
                    object v = s.Calculate(grid.Rows);
                    cell.Value = string.IsNullOrEmpty(s.DisplayFormat) ? v : s.FormatValue(v);
                    cell.MakeBold();
                }
            }
            return worksheet.Workbook;
        }

        private static int WriteRows(RowsCollection rows, Worksheet ws, UltraGridColumn[] columns, int r, int c0)
        {
            foreach (var row in rows.All)
            {
                if (row.Hidden) continue;
                var g = row as UltraGridGroupByRow;
                if (g != null)
                {
                    var cell = ws.Rows[r++].Cells[c0];
                    cell.Value = g.Description;
                    cell.MakeBold();
                    r = WriteRows(g.Rows, ws, columns, r, c0);
                    continue;
                }
                var line = ws.Rows[r++];
                for (int i = 0; i < columns.Length; i++)
                {
                    object v = row.GetCellValue(columns[i]);
                    bool plain = v is System.DateTime || v is bool || v == null || v is System.DBNull || (v is System.IConvertible && !(v is string) && !(v is char));
                    line.Cells[c0 + i].Value = plain ? v : columns[i].FormatValue(v);
                }
            }
            return r;
        }
    }
}
