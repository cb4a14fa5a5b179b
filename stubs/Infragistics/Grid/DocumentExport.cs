// Stand-in for the grid's document exporter (Infragistics.Win.UltraWinGrid.DocumentExport): puts the grid's
// visible columns and rows (formatted text, group-by rows, summaries) as a table into a report section, or
// into a report of its own published as a real PDF file.
using System;
using System.ComponentModel;
using System.Linq;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Shared;
using PdfSharp.Drawing;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
    public enum GridExportFileFormat { PDF = 0, XPS = 1 }

    public static class Resources
    {
        private static readonly ResourceCustomizer customizer = new ResourceCustomizer();
        public static ResourceCustomizer Customizer { get { return customizer; } }
    }

    public class UltraGridDocumentExporter : Component
    {
        public UltraGridDocumentExporter() { }
        public UltraGridDocumentExporter(IContainer container) { if (container != null) container.Add(this); }

        public Report Export(UltraGrid grid, string fileName)
        {
            return Export(grid, fileName, GridExportFileFormat.PDF);
        }

        public Report Export(UltraGrid grid, string fileName, GridExportFileFormat fileFormat)
        {
            var report = new Report();
            Export(grid, report.AddSection());
            report.Publish(fileName, fileFormat == GridExportFileFormat.PDF ? FileFormat.PDF : FileFormat.XPS);
            return report;
        }

        public Report Export(UltraGrid grid, Report report)
        {
            Export(grid, report.AddSection());
            return report;
        }

        /// <summary>Adds the grid as a table to the section, after what it already holds.</summary>
        public void Export(UltraGrid grid, ISection section)
        {
            var target = section as ReportSection;
            if (target == null) throw new ArgumentException("The section does not come from a Report.", "section");
            var band = grid.Rows.Band;
            var columns = band == null ? new UltraGridColumn[0] : band.Columns.VisibleInOrder();
            var t = new TableContent
            {
                Captions = columns.Select(c => c.Header.Caption).ToArray(),
                Widths = columns.Select(c => (double)Math.Max(c.Width, 10) * 0.75).ToArray(),
                Alignments = columns.Select(Align).ToArray()
            };
            AddRows(t, grid.Rows, columns);
            if (band != null && band.Summaries.Count > 0)
            {
                var cells = new string[columns.Length];
                foreach (SummarySettings s in band.Summaries)
                {
                    if (s.Hidden) continue;
                    int at = s.SummaryPositionColumn == null ? -1 : Array.IndexOf(columns, s.SummaryPositionColumn);
                    if (at >= 0) cells[at] = s.FormatValue(s.Calculate(grid.Rows));
                }
                if (cells.Any(c => c != null)) t.Lines.Add(new TableLine { Cells = cells, Bold = true });
            }
            target.AddTable(t);
        }

        private static void AddRows(TableContent t, RowsCollection rows, UltraGridColumn[] columns)
        {
            foreach (var r in rows.All)
            {
                if (r.Hidden) continue;
                var g = r as UltraGridGroupByRow;
                if (g != null)
                {
                    t.Lines.Add(new TableLine { Text = g.Description, Bold = true });
                    AddRows(t, g.Rows, columns);
                    continue;
                }
                t.Lines.Add(new TableLine { Cells = columns.Select(c => r.GetCellText(c)).ToArray() });
            }
        }

        private static XStringAlignment Align(UltraGridColumn c)
        {
            if (!c.HasCellAppearance) return XStringAlignment.Near;
            switch (c.CellAppearance.TextHAlign)
            {
                case HAlign.Right: return XStringAlignment.Far;
                case HAlign.Center: return XStringAlignment.Center;
                default: return XStringAlignment.Near;
            }
        }
    }
}
