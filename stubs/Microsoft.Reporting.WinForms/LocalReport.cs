// Stand-in for the report viewer's LocalReport: holds the report's name (embedded resource or file path),
// its data sources and parameters, and renders them to PDF. There are no report layouts, so the rendering
// is a plain listing of that content and no subreport is ever processed.
using System;
using System.Collections.Generic;
using System.Drawing.Printing;
using System.Globalization;
using System.Xml;

namespace Microsoft.Reporting.WinForms
{
    public delegate void SubreportProcessingEventHandler(object sender, SubreportProcessingEventArgs e);

    public sealed class SubreportProcessingEventArgs : EventArgs
    {
        internal SubreportProcessingEventArgs(IList<string> dataSourceNames)
        {
            DataSourceNames = dataSourceNames;
            DataSources = new ReportDataSourceCollection();
        }

        public IList<string> DataSourceNames { get; private set; }

        public ReportDataSourceCollection DataSources { get; private set; }
    }

    /// <summary>A rendering warning; this renderer raises none.</summary>
    public sealed class Warning
    {
    }

    public sealed class ReportPageSettings
    {
        internal ReportPageSettings(PaperSize paperSize, Margins margins)
        {
            PaperSize = paperSize;
            Margins = margins;
        }

        /// <summary>In hundredths of an inch.</summary>
        public PaperSize PaperSize { get; private set; }

        /// <summary>In hundredths of an inch.</summary>
        public Margins Margins { get; private set; }
    }

    public sealed class LocalReport
    {
        private string _reportEmbeddedResource;
        private string _reportPath;
        private readonly List<ReportParameter> _parameters = new List<ReportParameter>();

        public LocalReport()
        {
            DataSources = new ReportDataSourceCollection();
        }

        /// <summary>The report's resource name; setting it replaces a ReportPath set before.</summary>
        public string ReportEmbeddedResource
        {
            get { return _reportEmbeddedResource; }
            set { _reportEmbeddedResource = value; _reportPath = null; }
        }

        /// <summary>The report's file path; setting it replaces a ReportEmbeddedResource set before.</summary>
        public string ReportPath
        {
            get { return _reportPath; }
            set { _reportPath = value; _reportEmbeddedResource = null; }
        }

        public ReportDataSourceCollection DataSources { get; private set; }

        public bool EnableExternalImages { get; set; }

        /// <summary>Declared for the callers' handlers; without layouts there is no subreport to process.</summary>
        public event SubreportProcessingEventHandler SubreportProcessing;

        /// <summary>Sets the given parameters; a name already set takes the new values.</summary>
        public void SetParameters(IEnumerable<ReportParameter> parameters)
        {
            if (parameters == null)
                throw new ArgumentNullException(nameof(parameters));
            foreach (ReportParameter p in parameters)
            {
                int i = _parameters.FindIndex(x => string.Equals(x.Name, p.Name, StringComparison.OrdinalIgnoreCase));
                if (i >= 0)
                    _parameters[i] = p;
                else
                    _parameters.Add(p);
            }
        }

        /// <summary>A4 portrait with half-inch margins (no layout names another page).</summary>
        public ReportPageSettings GetDefaultPageSettings()
        {
            return new ReportPageSettings(new PaperSize("A4", 827, 1169), new Margins(50, 50, 50, 50));
        }

        /// <summary>
        /// Renders the report; only "PDF" is supported. The page size and margins come from the device
        /// information (PageWidth, PageHeight, MarginTop/Left/Right/Bottom, in in/cm/mm/pt), else from
        /// GetDefaultPageSettings.
        /// </summary>
        public byte[] Render(string format, string deviceInfo, out string mimeType, out string encoding,
            out string fileNameExtension, out string[] streams, out Warning[] warnings)
        {
            if (!string.Equals(format, "PDF", StringComparison.OrdinalIgnoreCase))
                throw new NotSupportedException("This report renderer writes PDF only, not " + format + ".");

            mimeType = "application/pdf";
            encoding = null;
            fileNameExtension = "pdf";
            streams = new string[0];
            warnings = new Warning[0];
            return PdfReportWriter.Write(ReportContent.From(this), PageLayout(deviceInfo));
        }

        internal IList<ReportParameter> Parameters
        {
            get { return _parameters; }
        }

        /// <summary>The report's name as the code gave it: the resource name, or the file name of the path.</summary>
        internal string DisplayName
        {
            get
            {
                if (!string.IsNullOrEmpty(_reportEmbeddedResource))
                    return _reportEmbeddedResource;
                if (string.IsNullOrEmpty(_reportPath))
                    return "";
                return _reportPath.Substring(_reportPath.LastIndexOfAny(new[] { '/', '\\' }) + 1);
            }
        }

        private PdfPageLayout PageLayout(string deviceInfo)
        {
            ReportPageSettings s = GetDefaultPageSettings();
            const double pointsPerHundredth = 0.72;
            var layout = new PdfPageLayout
            {
                Width = s.PaperSize.Width * pointsPerHundredth,
                Height = s.PaperSize.Height * pointsPerHundredth,
                MarginTop = s.Margins.Top * pointsPerHundredth,
                MarginLeft = s.Margins.Left * pointsPerHundredth,
                MarginRight = s.Margins.Right * pointsPerHundredth,
                MarginBottom = s.Margins.Bottom * pointsPerHundredth
            };
            if (string.IsNullOrWhiteSpace(deviceInfo))
                return layout;

            var doc = new XmlDocument();
            doc.LoadXml(deviceInfo);
            layout.Width = Length(doc, "PageWidth", layout.Width);
            layout.Height = Length(doc, "PageHeight", layout.Height);
            layout.MarginTop = Length(doc, "MarginTop", layout.MarginTop);
            layout.MarginLeft = Length(doc, "MarginLeft", layout.MarginLeft);
            layout.MarginRight = Length(doc, "MarginRight", layout.MarginRight);
            layout.MarginBottom = Length(doc, "MarginBottom", layout.MarginBottom);
            return layout;
        }

        /// <summary>A length such as "8.5in" or "8,5in" (written under a comma culture) in points.</summary>
        private static double Length(XmlDocument doc, string element, double fallback)
        {
            XmlNode node = doc.DocumentElement?.SelectSingleNode(element);
            if (node == null)
                return fallback;
            string text = node.InnerText.Trim().ToLowerInvariant().Replace(',', '.');
            double factor = 72;
            foreach (var unit in new[] { new KeyValuePair<string, double>("in", 72), new KeyValuePair<string, double>("cm", 72 / 2.54),
                                         new KeyValuePair<string, double>("mm", 72 / 25.4), new KeyValuePair<string, double>("pt", 1) })
            {
                if (text.EndsWith(unit.Key))
                {
                    factor = unit.Value;
                    text = text.Substring(0, text.Length - unit.Key.Length);
                    break;
                }
            }
            double value;
            if (!double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, out value))
                return fallback;
            return value * factor;
        }
    }
}
