/*
 * Renders an RDLC report through the ReportViewer's LocalReport, or prints its parameter list on a
 * named printer. The short Run wraps one DataTable as a ReportDataSource and hands it to the
 * params overload. That overload attaches the sources, picks the definition, sets the parameters
 * and then branches. When the name matches an installed printer, ImprimirParametros draws each
 * parameter as a text line and nothing is rendered. Otherwise the report is rendered to PDF bytes
 * and written to a new temporary file, whose path ArchivoGenerado then holds; on the printer
 * branch ArchivoGenerado keeps its previous value, which is null on a new instance.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using Microsoft.Reporting.WinForms;

namespace Brivitia.Win
{
    /// <summary>
    /// Prints a report without showing it: the report (an embedded resource name, or a file path when
    /// embebido is false) is rendered with its parameters. On an installed printer named impresora the
    /// parameters are printed, copias times; without one the rendered PDF is written to the temporary
    /// folder (ArchivoGenerado names it).
    /// </summary>
    public class Imprimir
    {
        public string ArchivoGenerado { get; private set; }

        /// <summary>
        /// The same for a report with one data source.
        /// </summary>
        public void Run(string rdlc, string reporteDataSource, System.Data.DataTable dataSource, List<ReportParameter> parametros, bool embebido, string impresora, short copias)
        {
            Run(rdlc, parametros, embebido, impresora, copias, new ReportDataSource(reporteDataSource, dataSource));
        }

        public void Run(string rdlc, List<ReportParameter> parametros, bool embebido, string impresora, short copias, params ReportDataSource[] fuentes)
        {
            var reporte = new LocalReport();
            foreach (ReportDataSource fuente in fuentes)
            {
                reporte.DataSources.Add(fuente);
            }
            if (embebido)
            {
                reporte.ReportEmbeddedResource = rdlc;
            }
            else
            {
                reporte.ReportPath = rdlc;
            }
            // Set after the definition is chosen, since the report's parameters are matched
            // against that definition; the printer branch reads the same list.
            reporte.SetParameters(parametros);

            // An empty name, or one that no installed printer matches, falls through to the PDF
            // file rather than failing.
            if (!string.IsNullOrEmpty(impresora) && ImpresoraInstalada(impresora))
            {
                ImprimirParametros(rdlc, parametros, impresora, copias);
                return;
            }
            string mime, codificacion, extension;
            string[] flujos;
            Warning[] avisos;
            byte[] pdf = reporte.Render("PDF", null, out mime, out codificacion, out extension, out flujos, out avisos);
            // For the embedded name Brivitia.Win.ComprobanteVenta.rdlc this yields
            // Brivitia.Win.ComprobanteVenta.
            string nombre = Path.GetFileNameWithoutExtension(rdlc.Replace('\\', '/'));
            // The timestamp down to milliseconds gives each call its own file name; the extension
            // is the one Render reports for PDF.
            this.ArchivoGenerado = Path.Combine(Path.GetTempPath(), nombre + "_" + DateTime.Now.ToString("yyyyMMddHHmmssfff") + "." + extension);
            File.WriteAllBytes(this.ArchivoGenerado, pdf);
        }

        private static bool ImpresoraInstalada(string impresora)
        {
            foreach (string nombre in PrinterSettings.InstalledPrinters)
            {
                // The comparison ignores case, so a name typed in other capitals still finds the
                // installed printer.
                if (string.Equals(nombre, impresora, StringComparison.OrdinalIgnoreCase)) return true;
            }
            return false;
        }

        private static void ImprimirParametros(string rdlc, List<ReportParameter> parametros, string impresora, short copias)
        {
            using (var documento = new PrintDocument())
            using (var letra = new Font("Arial", 9))
            {
                documento.DocumentName = rdlc;
                documento.PrinterSettings.PrinterName = impresora;
                documento.PrinterSettings.Copies = copias;
                documento.PrintPage += (s, e) =>
                {
                    // Lines start at the top margin and move down one font height each;
                    // HasMorePages is never set, so every copy is a single page.
                    float y = e.MarginBounds.Top;
                    foreach (ReportParameter p in parametros)
                    {
                        e.Graphics.DrawString(p.Name + ": " + string.Join(", ", p.Values.Cast<string>()), letra, Brushes.Black, e.MarginBounds.Left, y);
                        y += letra.GetHeight(e.Graphics);
                    }
                };
                documento.Print();
            }
        }
    }
}
