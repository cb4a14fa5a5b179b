using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;
using Microsoft.Reporting.WinForms;

namespace Brivitia.Win
{
    /// <summary>
    /// Shows a report: its name (an embedded resource, or a file under StartupPath), its data sources
    /// by name and its parameters. A table given without a data source name goes under its TableName.
    /// </summary>
    public class VisorReportes : Form
    {
        public ReportViewer rvReporte;
        private readonly string _path;

        public VisorReportes()
        {
            this.rvReporte = new ReportViewer();
            this.SuspendLayout();
            this.rvReporte.Dock = DockStyle.Fill;
            this.rvReporte.Name = "rvReporte";
            this.ClientSize = new System.Drawing.Size(766, 420);
            this.Controls.Add(this.rvReporte);
            this.Name = "VisorReportes";
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "VisorReportes";
            this.ResumeLayout(false);
            _path = Application.StartupPath + "\\";
        }

        public VisorReportes(string reporteNombre, IEnumerable<ReportParameter> parametros, bool reporteEmbebido)
            : this()
        {
            Cargar(reporteNombre, new KeyValuePair<string, DataTable>[0], parametros, reporteEmbebido);
        }

        public VisorReportes(string reporteNombre, string reporteDataSource, DataTable dataSource)
            : this(reporteNombre, reporteDataSource, dataSource, true)
        {
        }

        public VisorReportes(string reporteNombre, string reporteDataSource, DataTable dataSource, bool reporteEmbebido)
            : this()
        {
            Cargar(reporteNombre, new[] { Fuente(reporteDataSource, dataSource) }, null, reporteEmbebido);
        }

        public VisorReportes(string reporteNombre, string reporteDataSource, DataTable dataSource, IEnumerable<ReportParameter> parametros)
            : this(reporteNombre, reporteDataSource, dataSource, parametros, true)
        {
        }

        public VisorReportes(string reporteNombre, string reporteDataSource, DataTable dataSource, IEnumerable<ReportParameter> parametros, bool reporteEmbebido)
            : this()
        {
            Cargar(reporteNombre, new[] { Fuente(reporteDataSource, dataSource) }, parametros, reporteEmbebido);
        }

        public VisorReportes(string reporteNombre, string reporteDataSource, DataTable dataSource, string reporteDataSource2, DataTable dataSource2,
            IEnumerable<ReportParameter> parametros, bool reporteEmbebido)
            : this()
        {
            Cargar(reporteNombre, new[] { Fuente(reporteDataSource, dataSource), Fuente(reporteDataSource2, dataSource2) }, parametros, reporteEmbebido);
        }

        public VisorReportes(string reporteNombre, string reporteDataSource, DataTable dataSource, string reporteDataSource2, DataTable dataSource2,
            string reporteDataSource3, DataTable dataSource3, IEnumerable<ReportParameter> parametros, bool reporteEmbebido)
            : this()
        {
            Cargar(reporteNombre, new[] { Fuente(reporteDataSource, dataSource), Fuente(reporteDataSource2, dataSource2), Fuente(reporteDataSource3, dataSource3) },
                parametros, reporteEmbebido);
        }

        public VisorReportes(string reporteNombre, string reporteDataSource, DataTable dataSource, string reporteDataSource2, DataTable dataSource2,
            string reporteDataSource3, DataTable dataSource3, string reporteDataSource4, DataTable dataSource4, IEnumerable<ReportParameter> parametros, bool reporteEmbebido)
            : this()
        {
            Cargar(reporteNombre, new[] { Fuente(reporteDataSource, dataSource), Fuente(reporteDataSource2, dataSource2), Fuente(reporteDataSource3, dataSource3),
                Fuente(reporteDataSource4, dataSource4) }, parametros, reporteEmbebido);
        }

        public VisorReportes(string reporteNombre, DataSet datasSources, IEnumerable<ReportParameter> parametros, bool reporteEmbebido)
            : this()
        {
            var fuentes = new List<KeyValuePair<string, DataTable>>();
            foreach (DataTable tabla in datasSources.Tables)
            {
                fuentes.Add(Fuente(tabla.TableName, tabla));
            }
            Cargar(reporteNombre, fuentes, parametros, reporteEmbebido);
        }

        public VisorReportes(string reporteNombre, DataTable dataSource, IEnumerable<ReportParameter> parametros, bool reporteEmbebido)
            : this()
        {
            Cargar(reporteNombre, Fuentes(dataSource), parametros, reporteEmbebido);
        }

        public VisorReportes(string reporteNombre, DataTable dt1, DataTable dt2, DataTable dt3, DataTable dt4, DataTable dt5, DataTable dt6,
            DataTable dt7, DataTable dt8, IEnumerable<ReportParameter> parametros, bool reporteEmbebido)
            : this()
        {
            Cargar(reporteNombre, Fuentes(dt1, dt2, dt3, dt4, dt5, dt6, dt7, dt8), parametros, reporteEmbebido);
        }

        public VisorReportes(string reporteNombre, DataTable dt1, DataTable dt2, DataTable dt3, DataTable dt4, DataTable dt5, DataTable dt6,
            DataTable dt7, DataTable dt8, DataTable dt9, IEnumerable<ReportParameter> parametros, bool reporteEmbebido)
            : this()
        {
            Cargar(reporteNombre, Fuentes(dt1, dt2, dt3, dt4, dt5, dt6, dt7, dt8, dt9), parametros, reporteEmbebido);
        }

        private static KeyValuePair<string, DataTable> Fuente(string nombre, DataTable tabla)
        {
            return new KeyValuePair<string, DataTable>(nombre, tabla);
        }

        private static List<KeyValuePair<string, DataTable>> Fuentes(params DataTable[] tablas)
        {
            var fuentes = new List<KeyValuePair<string, DataTable>>();
            foreach (DataTable tabla in tablas)
            {
                fuentes.Add(Fuente(tabla.TableName, tabla));
            }
            return fuentes;
        }

        private void Cargar(string reporteNombre, IEnumerable<KeyValuePair<string, DataTable>> fuentes, IEnumerable<ReportParameter> parametros, bool reporteEmbebido)
        {
            foreach (KeyValuePair<string, DataTable> fuente in fuentes)
            {
                var rds = new ReportDataSource();
                rds.Name = fuente.Key;
                rds.Value = fuente.Value;
                rvReporte.LocalReport.DataSources.Add(rds);
            }
            if (reporteEmbebido)
            {
                rvReporte.LocalReport.ReportEmbeddedResource = reporteNombre;
            }
            else
            {
                rvReporte.LocalReport.ReportPath = _path + reporteNombre;
            }
            if (parametros != null)
            {
                rvReporte.LocalReport.SetParameters(parametros);
            }
        }

        /// <summary>How the viewer shows the report when it opens (normal, or the print layout).</summary>
        public DisplayMode DisplayModeInicial { get; set; } = DisplayMode.Normal;

        protected override void OnLoad(System.EventArgs e)
        {
            base.OnLoad(e);
            rvReporte.SetDisplayMode(DisplayModeInicial);
            rvReporte.RefreshReport();
        }
    }
}
