// Stand-in for the grid's print document (Infragistics.Win.UltraWinGrid): paginates the grid's visible
// columns (VisiblePosition order, captions, widths fitted to the page) and rows (formatted cell text,
// group-by rows, then the summaries), inside the header and footer of UltraPrintDocument.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using Infragistics.Win.Printing;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>
    /// OnBeginPrint resets the page cursor next to zero and flattens the grid into print lines: one
    /// per visible data row, one bold line per group-by row (its expanded children one indent
    /// deeper), then one bold summary line. Each PrintBody call draws the column headers, then
    /// lines from next onward until the page is full, and returns true while lines remain, so
    /// another page follows. Any positive FitWidthToPages scales the columns to a single page
    /// width, whereas the library's value is a count of pages across.
    /// </summary>
    public class UltraGridPrintDocument : UltraPrintDocument
    {
        private List<PrintLine> lines;
        private UltraGridColumn[] columns;
        private int next;

        public UltraGridPrintDocument() { }
        public UltraGridPrintDocument(IContainer container) : base(container) { }

        public UltraGrid Grid { get; set; }
        /// <summary>Pages across that the columns must fit in (0: scale only when wider than one page).</summary>
        public int FitWidthToPages { get; set; }

        private sealed class PrintLine
        {
            public UltraGridRow Row;
            public string Text;      // group-by or summary text (whole line)
            public bool Bold;
            public int Indent;
        }

        protected override void OnBeginPrint(PrintEventArgs e)
        {
            base.OnBeginPrint(e);
            next = 0;
            lines = new List<PrintLine>();
            columns = new UltraGridColumn[0];
            if (Grid == null || Grid.Rows.Band == null) return;
            columns = Grid.Rows.Band.Columns.VisibleInOrder();
            AddRows(Grid.Rows, 0);
            AddSummaries(Grid.Rows, 0);
        }

        private void AddRows(RowsCollection rows, int indent)
        {
            foreach (var r in rows.All)
            {
                if (r.Hidden) continue;
                var g = r as UltraGridGroupByRow;
                if (g != null)
                {
                    lines.Add(new PrintLine { Text = g.Description, Bold = true, Indent = indent });
                    if (g.Expanded) AddRows(g.Rows, indent + 1);
                    continue;
                }
                lines.Add(new PrintLine { Row = r, Indent = indent });
            }
        }

        private void AddSummaries(RowsCollection rows, int indent)
        {
            var band = rows.Band;
            if (band == null || band.Summaries.Count == 0) return;
            var parts = new List<string>();
            foreach (SummarySettings s in band.Summaries)
            {
                if (s.Hidden) continue;
                var at = s.SummaryPositionColumn;
                parts.Add((at != null ? at.Header.Caption : s.Key) + ": " + s.FormatValue(s.Calculate(rows)));
            }
            if (parts.Count == 0) return;
            string caption = string.IsNullOrEmpty(band.SummaryFooterCaption) ? "" : band.SummaryFooterCaption + "   ";
            lines.Add(new PrintLine { Text = caption + string.Join("   ", parts), Bold = true, Indent = indent });
        }

        protected override bool PrintBody(Graphics g, Rectangle bounds)
        {
            if (lines == null || columns.Length == 0) return false;
            var font = Grid.Font ?? BaseFont;
            var bold = new Font(font, FontStyle.Bold);
            float lineHeight = font.GetHeight(g) + 4;
            int total = columns.Sum(c => Math.Max(c.Width, 1));
            float scale = total > bounds.Width || FitWidthToPages > 0 ? (float)bounds.Width / total : 1f;
            var xs = new float[columns.Length + 1];
            xs[0] = bounds.Left;
            for (int i = 0; i < columns.Length; i++) xs[i + 1] = xs[i] + Math.Max(columns[i].Width, 1) * scale;

            float y = bounds.Top;
            using (var pen = new Pen(Color.Gray))
            using (var sf = new StringFormat { Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap, LineAlignment = StringAlignment.Center })
            {
                // column headers on every page
                g.FillRectangle(Brushes.Gainsboro, xs[0], y, xs[columns.Length] - xs[0], lineHeight);
                for (int i = 0; i < columns.Length; i++)
                {
                    var cell = new RectangleF(xs[i], y, xs[i + 1] - xs[i], lineHeight);
                    g.DrawRectangle(pen, cell.X, cell.Y, cell.Width, cell.Height);
                    sf.Alignment = StringAlignment.Near;
                    g.DrawString(columns[i].Header.Caption, bold, Brushes.Black, Inset(cell), sf);
                }
                y += lineHeight;

                while (next < lines.Count && y + lineHeight <= bounds.Bottom + 0.5f)
                {
                    var line = lines[next++];
                    if (line.Row == null)
                    {
                        var r = new RectangleF(xs[0] + line.Indent * 10, y, xs[columns.Length] - xs[0] - line.Indent * 10, lineHeight);
                        sf.Alignment = StringAlignment.Near;
                        g.DrawString(line.Text, line.Bold ? bold : font, Brushes.Black, Inset(r), sf);
                    }
                    else
                    {
                        for (int i = 0; i < columns.Length; i++)
                        {
                            var cell = new RectangleF(xs[i], y, xs[i + 1] - xs[i], lineHeight);
                            g.DrawRectangle(pen, cell.X, cell.Y, cell.Width, cell.Height);
                            var c = columns[i];
                            sf.Alignment = Alignment(c);
                            g.DrawString(line.Row.GetCellText(c), font, Brushes.Black, Inset(cell), sf);
                        }
                    }
                    y += lineHeight;
                }
            }
            bold.Dispose();
            return next < lines.Count;
        }

        private static RectangleF Inset(RectangleF r) { return new RectangleF(r.X + 2, r.Y, Math.Max(0, r.Width - 4), r.Height); }

        private static StringAlignment Alignment(UltraGridColumn c)
        {
            if (!c.HasCellAppearance) return StringAlignment.Near;
            switch (c.CellAppearance.TextHAlign)
            {
                case HAlign.Right: return StringAlignment.Far;
                case HAlign.Center: return StringAlignment.Center;
                default: return StringAlignment.Near;
            }
        }
    }
}
