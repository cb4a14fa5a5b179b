// Stand-in for the suite's report document model (Infragistics.Documents.Reports.Report): a report of
// sections holding text and tables, published as a real PDF through PDFsharp (fonts: DejaVu Sans, else the
// fonts inside the PDFsharp package).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Text;

namespace Infragistics.Documents.Reports.Report
{
    public enum FileFormat { PDF = 0, XPS = 1 }

    /// <summary>A report: sections, published to a PDF file.</summary>
    public class Report
    {
        private readonly List<ReportSection> sections = new List<ReportSection>();

        public ISection AddSection()
        {
            var s = new ReportSection();
            sections.Add(s);
            return s;
        }

        public void Publish(string fileName, FileFormat format)
        {
            using (var f = File.Create(fileName)) Publish(f, format);
        }

        public void Publish(Stream stream, FileFormat format)
        {
            // XPS is refused here, unlike the suite's report engine, which publishes a report as
            // XPS as well as PDF.
            if (format != FileFormat.PDF) throw new NotSupportedException("Only PDF is written.");
            PdfWriter.EnsureFonts();
            var doc = new PdfDocument();
            foreach (var s in sections) new PdfWriter(doc, s.Landscape).Write(s.Elements);
            if (doc.PageCount == 0) doc.AddPage();
            doc.Save(stream, false);
        }
    }

    /// <summary>A table as it is printed: captions, relative widths, alignments and the text of each line.</summary>
    internal sealed class TableContent
    {
        public string[] Captions;
        public double[] Widths;
        public XStringAlignment[] Alignments;
        public readonly List<TableLine> Lines = new List<TableLine>();
    }

    internal sealed class TableLine
    {
        public string[] Cells;   // null for a whole-line text
        public string Text;
        public bool Bold;
    }

    internal sealed class ReportSection : ISection
    {
        public readonly List<object> Elements = new List<object>();
        public bool Landscape;
        public IText AddText() { var t = new ReportText(); Elements.Add(t); return t; }
        internal void AddTable(TableContent table)
        {
            Elements.Add(table);
            if (table.Widths.Sum() > 760) Landscape = true;
        }
    }

    internal sealed class ReportText : IText
    {
        public readonly List<string> Content = new List<string>();
        public void AddContent(string text) { Content.Add(text ?? string.Empty); }
    }

    /// <summary>Lays text and tables out on pages, starting a new page when one is full.</summary>
    internal sealed class PdfWriter
    {
        private const double Margin = 36;
        private readonly PdfDocument doc;
        private readonly bool landscape;
        private PdfPage page;
        private XGraphics g;
        private double y;
        private readonly XFont font = new XFont("Arial", 8);
        private readonly XFont bold = new XFont("Arial", 8, XFontStyleEx.Bold);

        public PdfWriter(PdfDocument doc, bool landscape) { this.doc = doc; this.landscape = landscape; }

        internal static void EnsureFonts()
        {
            if (GlobalFontSettings.FontResolver == null) GlobalFontSettings.FontResolver = new DejaVuResolver();
        }

        private double Width { get { return page.Width.Point - 2 * Margin; } }
        private double Bottom { get { return page.Height.Point - Margin; } }

        private void NewPage()
        {
            if (g != null) g.Dispose();
            page = doc.AddPage();
            if (landscape) page.Orientation = PdfSharp.PageOrientation.Landscape;
            g = XGraphics.FromPdfPage(page);
            y = Margin;
        }

        public void Write(IEnumerable<object> elements)
        {
            NewPage();
            foreach (var e in elements)
            {
                var t = e as ReportText;
                if (t != null) WriteText(string.Concat(t.Content));
                var table = e as TableContent;
                if (table != null) WriteTable(table);
            }
            g.Dispose();
            g = null;
        }

        private void WriteText(string text)
        {
            double h = font.GetHeight() + 2;
            var lines = text.Replace("\r\n", "\n").Split('\n');
            // a trailing newline ends the line; it does not add an empty one
            int n = lines.Length;
            if (n > 1 && lines[n - 1].Length == 0) n--;
            for (int i = 0; i < n; i++)
            {
                if (y + h > Bottom) NewPage();
                if (lines[i].Length > 0) g.DrawString(lines[i], font, XBrushes.Black, new XRect(Margin, y, Width, h), XStringFormats.TopLeft);
                y += h;
            }
        }

        private void WriteTable(TableContent t)
        {
            if (t.Captions.Length == 0) return;
            double total = t.Widths.Sum();
            double scale = total > Width ? Width / total : 1.0;
            var xs = new double[t.Widths.Length + 1];
            xs[0] = Margin;
            for (int i = 0; i < t.Widths.Length; i++) xs[i + 1] = xs[i] + t.Widths[i] * scale;
            double h = font.GetHeight() + 4;

            Action header = () =>
            {
                g.DrawRectangle(XBrushes.Gainsboro, xs[0], y, xs[xs.Length - 1] - xs[0], h);
                for (int i = 0; i < t.Captions.Length; i++) Cell(t.Captions[i], bold, xs[i], xs[i + 1], XStringAlignment.Near);
                y += h;
            };
            if (y + 2 * h > Bottom) NewPage();
            header();
            foreach (var line in t.Lines)
            {
                if (y + h > Bottom) { NewPage(); header(); }
                if (line.Cells == null)
                {
                    var r = new XRect(xs[0] + 2, y, xs[xs.Length - 1] - xs[0] - 4, h);
                    g.DrawString(Fit(line.Text, line.Bold ? bold : font, r.Width), line.Bold ? bold : font, XBrushes.Black, r, XStringFormats.CenterLeft);
                }
                else
                    for (int i = 0; i < line.Cells.Length; i++) Cell(line.Cells[i], line.Bold ? bold : font, xs[i], xs[i + 1], t.Alignments[i]);
                y += h;
            }
            y += h / 2;
        }

        private void Cell(string text, XFont f, double x0, double x1, XStringAlignment align)
        {
            double h = font.GetHeight() + 4;
            g.DrawRectangle(XPens.Gray, x0, y, x1 - x0, h);
            var r = new XRect(x0 + 2, y, Math.Max(0, x1 - x0 - 4), h);
            var fmt = new XStringFormat { Alignment = align, LineAlignment = XLineAlignment.Center };
            g.DrawString(Fit(text ?? string.Empty, f, r.Width), f, XBrushes.Black, r, fmt);
        }

        private string Fit(string text, XFont f, double width)
        {
            if (string.IsNullOrEmpty(text) || g.MeasureString(text, f).Width <= width) return text;
            while (text.Length > 1 && g.MeasureString(text + "…", f).Width > width) text = text.Substring(0, text.Length - 1);
            return text + "…";
        }

        /// <summary>Every family maps to DejaVu Sans (regular/bold); without it, the fonts inside the PDFsharp package.</summary>
        private sealed class DejaVuResolver : IFontResolver
        {
            private const string Dir = "/usr/share/fonts/truetype/dejavu/";
            public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic)
            {
                return new FontResolverInfo(isBold ? "DejaVuSans-Bold" : "DejaVuSans");
            }
            public byte[] GetFont(string faceName)
            {
                var path = Path.Combine(Dir, faceName + ".ttf");
                if (File.Exists(path)) return File.ReadAllBytes(path);
                return faceName.EndsWith("-Bold") ? PdfSharp.WPFonts.FontDataHelper.SegoeWPBold : PdfSharp.WPFonts.FontDataHelper.SegoeWP;
            }
        }
    }
}

namespace Infragistics.Documents.Reports.Report.Section
{
    /// <summary>A section of a report: text and tables, one after another.</summary>
    public interface ISection
    {
        IText AddText();
    }
}

namespace Infragistics.Documents.Reports.Report.Text
{
    /// <summary>A paragraph of text; its contents are written one after another.</summary>
    public interface IText
    {
        void AddContent(string text);
    }
}
