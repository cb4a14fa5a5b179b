// Part of the report viewer stand-in: writes a report's content (name, parameters, a table per data source)
// as a real PDF through PDFsharp, paging as needed and repeating each table's header on a new page; an image
// cell is drawn as its image (a taller row).
using System;
using System.Collections.Generic;
using System.IO;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace Microsoft.Reporting.WinForms
{
    internal sealed class PdfPageLayout
    {
        public double Width, Height, MarginTop, MarginLeft, MarginRight, MarginBottom;
    }

    /// <summary>
    /// Every family maps to DejaVu Sans (Debian's fonts-dejavu-core); without it, to the fonts that ship
    /// inside the PDFsharp package.
    /// </summary>
    internal sealed class ReportFontResolver : IFontResolver
    {
        private const string FontFolder = "/usr/share/fonts/truetype/dejavu/";

        /// <summary>
        /// The family name and the italic flag are not used: each request, whatever family it
        /// names, resolves to regular or bold DejaVu Sans, so the "Arial" fonts asked for below are
        /// drawn in that face.
        /// </summary>
        public FontResolverInfo ResolveTypeface(string familyName, bool bold, bool italic)
        {
            return new FontResolverInfo(bold ? "DejaVuSans-Bold" : "DejaVuSans");
        }

        public byte[] GetFont(string faceName)
        {
            string path = Path.Combine(FontFolder, faceName + ".ttf");
            if (File.Exists(path))
                return File.ReadAllBytes(path);
            return faceName.EndsWith("-Bold") ? PdfSharp.WPFonts.FontDataHelper.SegoeWPBold : PdfSharp.WPFonts.FontDataHelper.SegoeWP;
        }
    }

    internal static class PdfReportWriter
    {
        private const double RowHeight = 12;
        private const double ImageRowHeight = 40;

        public static byte[] Write(ReportContent content, PdfPageLayout layout)
        {
            if (GlobalFontSettings.FontResolver == null)
                GlobalFontSettings.FontResolver = new ReportFontResolver();

            using (var doc = new PdfDocument())
            {
                doc.Info.Title = content.Title;
                var writer = new PageWriter(doc, layout);

                writer.Line(content.Title, new XFont("Arial", 14, XFontStyleEx.Bold), 22);
                foreach (var p in content.Parameters)
                    writer.Line(p.Key + ": " + p.Value, new XFont("Arial", 9), RowHeight);

                foreach (ReportTable table in content.Tables)
                    writer.Table(table);

                writer.Close();
                using (var ms = new MemoryStream())
                {
                    doc.Save(ms, false);
                    return ms.ToArray();
                }
            }
        }

        private sealed class PageWriter
        {
            private readonly PdfDocument _doc;
            private readonly PdfPageLayout _layout;
            private readonly XFont _cell = new XFont("Arial", 8);
            private readonly XFont _header = new XFont("Arial", 8, XFontStyleEx.Bold);
            private XGraphics _g;
            private double _y;

            public PageWriter(PdfDocument doc, PdfPageLayout layout)
            {
                _doc = doc;
                _layout = layout;
                NewPage();
            }

            private double Left { get { return _layout.MarginLeft; } }
            private double Usable { get { return _layout.Width - _layout.MarginLeft - _layout.MarginRight; } }

            public void Line(string text, XFont font, double height)
            {
                Room(height);
                _g.DrawString(Fit(text ?? "", font, Usable), font, XBrushes.Black, new XRect(Left, _y, Usable, height), XStringFormats.CenterLeft);
                _y += height;
            }

            public void Table(ReportTable table)
            {
                _y += 6;
                Line(table.Name, new XFont("Arial", 10, XFontStyleEx.Bold), 16);
                if (table.Columns.Length == 0)
                    return;
                double width = Usable / table.Columns.Length;
                double height = Array.IndexOf(table.Images, true) >= 0 ? ImageRowHeight : RowHeight;
                Row(table.Columns, width, _header, RowHeight);
                foreach (object[] row in table.Rows)
                {
                    if (_y + height > _layout.Height - _layout.MarginBottom)
                    {
                        NewPage();
                        Row(table.Columns, width, _header, RowHeight);
                    }
                    Row(row, width, _cell, height);
                }
            }

            /// <summary>A row of cells: text, or the PNG bytes of an image, drawn at the largest size that fits.</summary>
            private void Row(object[] cells, double width, XFont font, double height)
            {
                Room(height);
                for (int i = 0; i < cells.Length; i++)
                {
                    var rect = new XRect(Left + i * width, _y, width, height);
                    _g.DrawRectangle(XPens.Gray, rect);
                    var inner = new XRect(rect.X + 2, rect.Y + 2, rect.Width - 4, rect.Height - 4);
                    var png = cells[i] as byte[];
                    if (png == null)
                    {
                        _g.DrawString(Fit(cells[i] as string ?? "", font, inner.Width), font, XBrushes.Black, inner, XStringFormats.CenterLeft);
                        continue;
                    }
                    using (XImage image = XImage.FromStream(new MemoryStream(png)))
                    {
                        double scale = Math.Min(inner.Width / image.PointWidth, inner.Height / image.PointHeight);
                        _g.DrawImage(image, inner.X, inner.Y, image.PointWidth * scale, image.PointHeight * scale);
                    }
                }
                _y += height;
            }

            /// <summary>The text cut to the width it has (a cell shows what fits).</summary>
            private string Fit(string text, XFont font, double width)
            {
                text = text.Replace("\r", " ").Replace("\n", " ");
                if (width <= 0)
                    return "";
                while (text.Length > 0 && _g.MeasureString(text, font).Width > width)
                    text = text.Substring(0, text.Length - 1);
                return text;
            }

            private void Room(double height)
            {
                if (_y + height > _layout.Height - _layout.MarginBottom && _y > _layout.MarginTop)
                    NewPage();
            }

            private void NewPage()
            {
                _g?.Dispose();
                PdfPage page = _doc.AddPage();
                page.Width = XUnit.FromPoint(_layout.Width);
                page.Height = XUnit.FromPoint(_layout.Height);
                _g = XGraphics.FromPdfPage(page);
                _y = _layout.MarginTop;
            }

            public void Close()
            {
                _g?.Dispose();
            }
        }
    }
}
