// Stand-in for the report viewer control (Microsoft.Reporting.WinForms.ReportViewer). Without layouts it
// shows what its LocalReport holds: the report's name, a grid of its parameters and a grid of each data
// source's rows, the same content that LocalReport.Render("PDF") writes.
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    public enum DisplayMode
    {
        Normal,
        PrintLayout
    }

    public enum ZoomMode
    {
        FullPage,
        PageWidth,
        Percent
    }

    public class ReportViewer : UserControl
    {
        private readonly Panel _body;
        private DisplayMode _displayMode = DisplayMode.Normal;

        public ReportViewer()
        {
            LocalReport = new LocalReport();
            ZoomMode = ZoomMode.Percent;
            _body = new Panel { Dock = DockStyle.Fill, AutoScroll = true, BackColor = Color.White };
            Controls.Add(_body);
        }

        public LocalReport LocalReport { get; private set; }

        public ZoomMode ZoomMode { get; set; }

        public bool DocumentMapCollapsed { get; set; }

        /// <summary>Normal or print layout; both show the same listing here.</summary>
        public void SetDisplayMode(DisplayMode mode)
        {
            _displayMode = mode;
        }

        /// <summary>Shows the report as its LocalReport holds it now.</summary>
        public void RefreshReport()
        {
            ReportContent content = ReportContent.From(LocalReport);
            _body.SuspendLayout();
            while (_body.Controls.Count > 0)
                _body.Controls[0].Dispose();

            Add(new Label { Name = "lblReporte", Text = content.Title, AutoSize = false, Height = 28,
                            Font = new Font(Font.FontFamily, 12, FontStyle.Bold), TextAlign = ContentAlignment.MiddleLeft });

            if (content.Parameters.Count > 0)
            {
                var parameters = new DataTable("Parametros");
                parameters.Columns.Add("Parametro");
                parameters.Columns.Add("Valor");
                foreach (var p in content.Parameters)
                    parameters.Rows.Add(p.Key, p.Value);
                Add(Grid("Parametros", parameters));
            }

            foreach (ReportTable table in content.Tables)
            {
                Add(new Label { Text = table.Name, AutoSize = false, Height = 22,
                                Font = new Font(Font, FontStyle.Bold), TextAlign = ContentAlignment.BottomLeft });
                var data = new DataTable(table.Name);
                foreach (string column in table.Columns)
                    data.Columns.Add(column);
                foreach (string[] row in table.Rows)
                    data.Rows.Add(row);
                Add(Grid(table.Name, data));
            }
            _body.ResumeLayout();
        }

        /// <summary>Docks the control below the ones added before it.</summary>
        private void Add(Control control)
        {
            control.Dock = DockStyle.Top;
            _body.Controls.Add(control);
            control.BringToFront();
        }

        private static DataGridView Grid(string name, DataTable data)
        {
            var grid = new DataGridView
            {
                Name = name,
                ReadOnly = true,
                AllowUserToAddRows = false,
                AllowUserToDeleteRows = false,
                RowHeadersVisible = false,
                AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells,
                DataSource = data
            };
            grid.Height = grid.ColumnHeadersHeight + grid.RowTemplate.Height * Math.Min(Math.Max(data.Rows.Count, 1), 15) + 4;
            return grid;
        }
    }
}
