// Stand-in for the report viewer control (Microsoft.Reporting.WinForms.ReportViewer). Without layouts it
// shows what its LocalReport holds: the report's name, a grid of its parameters (each value beside its name) and a
// grid of each data source's rows (an image column drawn as images), the same content that LocalReport.Render("PDF")
// writes. It takes the size of the report's page (no taller than the screen holds), as the real viewer does.
using System;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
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
            AutoSize = true;
        }

        /// <summary>
        /// The size of the report's page on screen (at 96 dpi), which a form that sizes itself to its content takes; no
        /// taller than a window on the screen's working area holds, as Windows keeps such a form on the screen (the rest scrolls).
        /// </summary>
        public override Size GetPreferredSize(Size proposedSize)
        {
            PaperSize page = LocalReport.GetDefaultPageSettings().PaperSize;
            int room = Screen.PrimaryScreen.WorkingArea.Height - SystemInformation.CaptionHeight - 2 * SystemInformation.FrameBorderSize.Height;
            return new Size(page.Width * 96 / 100, Math.Min(page.Height * 96 / 100, room));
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
                Add(Grid("Parametros", parameters, DataGridViewAutoSizeColumnsMode.Fill));
            }

            foreach (ReportTable table in content.Tables)
            {
                Add(new Label { Text = table.Name, AutoSize = false, Height = 22,
                                Font = new Font(Font, FontStyle.Bold), TextAlign = ContentAlignment.BottomLeft });
                var data = new DataTable(table.Name);
                for (int i = 0; i < table.Columns.Length; i++)
                    data.Columns.Add(table.Columns[i], table.Images[i] ? typeof(Image) : typeof(string));
                foreach (object[] row in table.Rows)
                    data.Rows.Add(Array.ConvertAll(row, cell => cell is byte[] ? Image.FromStream(new MemoryStream((byte[])cell)) : cell));
                Add(Grid(table.Name, data, DataGridViewAutoSizeColumnsMode.DisplayedCells));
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

        /// <summary>A grid of the table's columns; an Image column is shown as images, zoomed into taller rows.</summary>
        private static DataGridView Grid(string name, DataTable data, DataGridViewAutoSizeColumnsMode columnsMode)
        {
            var grid = new DataGridView
            {
                Name = name,
                ReadOnly = true,
                AllowUserToAddRows = false,
                AllowUserToDeleteRows = false,
                RowHeadersVisible = false,
                AutoSizeColumnsMode = columnsMode,
                AutoGenerateColumns = false
            };
            foreach (DataColumn column in data.Columns)
            {
                DataGridViewColumn shown = new DataGridViewTextBoxColumn();
                if (column.DataType == typeof(Image))
                {
                    shown = new DataGridViewImageColumn { ImageLayout = DataGridViewImageCellLayout.Zoom, AutoSizeMode = DataGridViewAutoSizeColumnMode.None, Width = 250 };
                    grid.RowTemplate.Height = 60;
                }
                shown.Name = shown.HeaderText = shown.DataPropertyName = column.ColumnName;
                grid.Columns.Add(shown);
            }
            // An empty image (DBNull) reaches the cell as null, as on .NET (Mono's image cell would convert DBNull and throw).
            grid.CellFormatting += (s, e) =>
            {
                if (e.Value == DBNull.Value && grid.Columns[e.ColumnIndex] is DataGridViewImageColumn)
                {
                    e.Value = null;
                    e.FormattingApplied = true;
                }
            };
            grid.DataSource = data;
            int height = grid.ColumnHeadersHeight + grid.RowTemplate.Height * Math.Min(Math.Max(data.Rows.Count, 1), 15) + 4;
            grid.Height = height;
            // Columns wider than the grid bring a horizontal scroll bar: the grid grows by its height, so it covers no row.
            EventHandler room = (s, e) => grid.Height = height + (grid.Columns.Cast<DataGridViewColumn>().Sum(c => c.Width) > grid.ClientSize.Width ? SystemInformation.HorizontalScrollBarHeight : 0);
            grid.SizeChanged += room;
            grid.ColumnWidthChanged += (s, e) => room(s, e);
            return grid;
        }
    }
}
