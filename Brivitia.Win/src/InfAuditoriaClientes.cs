/*
 * A report form that queries, for a date range and an operation, the copies of customer rows saved
 * by the audit and shows them in an UltraGrid. Consultar passes the range and the operation's
 * letter to Brivitia.Reglas.Auditorias. FormatearGrilla then renames and sizes the columns, and
 * AnalizaCambiosGrilla compares each row with the row before it to colour cells. RefrescarDatos
 * runs on load and on F5; it resets the filters and empties the grid without querying. Printing
 * opens a non-modal preview of UltraGridPrintDocument1, exports write the grid to a file the user
 * picks, and every handler runs inside TryCatched.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win
{
    /// <summary>
    /// Report of the audit trail of the customers (AuditoriaClientes, written by Brivitia.Reglas.Auditorias): who
    /// changed which customer, what and when, for a range of days and one operation or all. Each customer's copies
    /// follow each other; a cell that differs from the customer's previous copy is marked, and the first cell shows
    /// the operation's colour. The list can be printed (preview) and exported to Excel or PDF.
    /// </summary>
    public class InfAuditoriaClientes : BaseForm
    {
        protected GroupBox grbConsultar;
        protected Brivitia.Controles.Label lblDesde;
        protected Brivitia.Controles.DateTimePicker dtpDesde;
        protected Brivitia.Controles.Label lblHasta;
        protected Brivitia.Controles.DateTimePicker dtpHasta;
        protected Brivitia.Controles.Label lblOperacion;
        protected Brivitia.Controles.ComboBox cmbOperacion;
        protected Brivitia.Controles.Button btnConsultar;
        protected ToolStrip tstBarra;
        protected ToolStripButton tsbRefrescar;
        protected ToolStripButton tsbImprimir;
        protected ToolStripDropDownButton tsddExportar;
        protected ToolStripMenuItem tsmiAExcel;
        protected ToolStripMenuItem tsmiAPDF;
        protected ToolStripButton tsbSalir;
        protected UltraGrid ugDetalle;
        protected UltraGridPrintDocument UltraGridPrintDocument1;
        protected Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter UltraGridExcelExporter1;
        protected Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter UltraGridDocumentExporter1;
        protected SaveFileDialog sfdExportar;
        protected StatusStrip stsEstado;
        protected ToolStripStatusLabel tssRegistros;

        public InfAuditoriaClientes()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Lays out the filters, toolbar, grid and status bar, then wires the handlers. A failing
        /// query also resets the status text to 0 Registros, and each printed page gets its number
        /// in the right footer.
        /// </summary>
        private void InitializeComponent()
        {
            this.grbConsultar = new GroupBox();
            this.lblDesde = new Brivitia.Controles.Label();
            this.dtpDesde = new Brivitia.Controles.DateTimePicker();
            this.lblHasta = new Brivitia.Controles.Label();
            this.dtpHasta = new Brivitia.Controles.DateTimePicker();
            this.lblOperacion = new Brivitia.Controles.Label();
            this.cmbOperacion = new Brivitia.Controles.ComboBox();
            this.btnConsultar = new Brivitia.Controles.Button();
            this.tstBarra = new ToolStrip();
            this.tsbRefrescar = new ToolStripButton("&Refrescar (F5)");
            this.tsbImprimir = new ToolStripButton("&Imprimir");
            this.tsddExportar = new ToolStripDropDownButton("Exportar");
            this.tsmiAExcel = new ToolStripMenuItem("a Excel");
            this.tsmiAPDF = new ToolStripMenuItem("a PDF");
            this.tsbSalir = new ToolStripButton("&Cerrar");
            this.ugDetalle = new UltraGrid();
            this.UltraGridPrintDocument1 = new UltraGridPrintDocument();
            this.UltraGridExcelExporter1 = new Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter();
            this.UltraGridDocumentExporter1 = new Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter();
            this.sfdExportar = new SaveFileDialog();
            this.stsEstado = new StatusStrip();
            this.tssRegistros = new ToolStripStatusLabel();
            this.SuspendLayout();

            this.lblDesde.Text = "Desde";
            this.lblDesde.AutoSize = true;
            this.lblDesde.Location = new Point(12, 25);
            this.dtpDesde.Name = "dtpDesde";
            this.dtpDesde.Format = DateTimePickerFormat.Short;
            this.dtpDesde.Location = new Point(60, 21);
            this.dtpDesde.Size = new Size(100, 20);
            this.lblHasta.Text = "Hasta";
            this.lblHasta.AutoSize = true;
            this.lblHasta.Location = new Point(175, 25);
            this.dtpHasta.Name = "dtpHasta";
            this.dtpHasta.Format = DateTimePickerFormat.Short;
            this.dtpHasta.Location = new Point(220, 21);
            this.dtpHasta.Size = new Size(100, 20);
            this.lblOperacion.Text = "Operación";
            this.lblOperacion.AutoSize = true;
            this.lblOperacion.Location = new Point(335, 25);
            this.cmbOperacion.Name = "cmbOperacion";
            this.cmbOperacion.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbOperacion.Location = new Point(400, 21);
            this.cmbOperacion.Size = new Size(130, 21);
            this.btnConsultar.Name = "btnConsultar";
            this.btnConsultar.Text = "&Consultar";
            this.btnConsultar.Location = new Point(550, 14);
            this.btnConsultar.Size = new Size(100, 35);
            this.grbConsultar.Name = "grbConsultar";
            this.grbConsultar.Text = "Filtros";
            this.grbConsultar.Location = new Point(9, 32);
            this.grbConsultar.Size = new Size(963, 60);
            this.grbConsultar.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            this.grbConsultar.Controls.AddRange(new Control[] { this.lblDesde, this.dtpDesde, this.lblHasta, this.dtpHasta, this.lblOperacion, this.cmbOperacion, this.btnConsultar });

            this.tsbRefrescar.Name = "tsbRefrescar";
            this.tsbImprimir.Name = "tsbImprimir";
            this.tsmiAExcel.Name = "tsmiAExcel";
            this.tsmiAPDF.Name = "tsmiAPDF";
            this.tsddExportar.Name = "tsddExportar";
            this.tsddExportar.DisplayStyle = ToolStripItemDisplayStyle.Text;
            this.tsddExportar.DropDownItems.AddRange(new ToolStripItem[] { this.tsmiAExcel, this.tsmiAPDF });
            this.tsbSalir.Name = "tsbSalir";
            this.tstBarra.Name = "tstBarra";
            this.tstBarra.Items.AddRange(new ToolStripItem[] {
                this.tsbRefrescar, new ToolStripSeparator(), this.tsbImprimir, new ToolStripSeparator(), this.tsddExportar,
                new ToolStripSeparator(), this.tsbSalir });

            this.ugDetalle.Name = "ugDetalle";
            this.ugDetalle.Location = new Point(9, 98);
            this.ugDetalle.Size = new Size(963, 400);
            this.ugDetalle.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            this.UltraGridPrintDocument1.Grid = this.ugDetalle;

            this.tssRegistros.Name = "tssRegistros";
            this.stsEstado.Name = "stsEstado";
            this.stsEstado.Items.Add(this.tssRegistros);

            this.ClientSize = new Size(984, 530);
            this.Controls.Add(this.ugDetalle);
            this.Controls.Add(this.grbConsultar);
            this.Controls.Add(this.tstBarra);
            this.Controls.Add(this.stsEstado);
            this.KeyPreview = true;
            this.Name = "InfAuditoriaClientes";
            this.Text = "Auditoría de Clientes";
            this.ResumeLayout(false);
            this.PerformLayout();

            this.KeyUp += (s, e) => { if (e.KeyCode == Keys.F5) this.tsbRefrescar.PerformClick(); };
            this.tsbRefrescar.Click += (s, e) => this.TryCatched(RefrescarDatos);
            this.tsbImprimir.Click += (s, e) => this.TryCatched(Imprimir);
            this.tsmiAExcel.Click += (s, e) => this.TryCatched(() => Exportar(".xls", "Archivos excel|*.xls",
                archivo => UltraGridExcelExporter1.Export(ugDetalle, archivo, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)));
            this.tsmiAPDF.Click += (s, e) => this.TryCatched(() => Exportar(".pdf", "Archivos pdf|*.pdf",
                archivo => UltraGridDocumentExporter1.Export(ugDetalle, archivo, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)));
            this.tsbSalir.Click += (s, e) => this.Close();
            this.btnConsultar.Click += (s, e) => this.TryCatched(Consultar, f => tssRegistros.Text = "0 Registros");
            this.UltraGridPrintDocument1.PagePrinting += (s, e) => UltraGridPrintDocument1.Footer.TextRight = "Página: " + UltraGridPrintDocument1.PageNumber;
        }

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            this.TryCatched(() =>
            {
                // TODAS (no operation) first, then each operation under the name the writer takes its letter from.
                new Publicos().CargaComboDesdeEnum(cmbOperacion, typeof(Brivitia.Entidades.OperacionesAuditorias), true, true, true, "TODAS");
                RefrescarDatos();
            });
        }

        /// <summary>Today's range, every operation, and an empty list.</summary>
        private void RefrescarDatos()
        {
            dtpDesde.Value = DateTime.Today;
            // The end is pushed to 23:59:59 so that all of today's entries fall inside the default
            // range, not only those at midnight.
            dtpHasta.Value = DateTime.Today.AddHours(23).AddMinutes(59).AddSeconds(59);
            cmbOperacion.SelectedIndex = 0;
            // Before the first query the grid has no DataTable, so there is nothing to clear;
            // after one, the rows are removed and the columns stay.
            var datos = ugDetalle.DataSource as DataTable;
            if (datos != null) datos.Rows.Clear();
            tssRegistros.Text = ugDetalle.Rows.Count + " Registros";
            btnConsultar.Focus();
        }

        private void Consultar()
        {
            Cursor = Cursors.WaitCursor;
            try
            {
                // The writer stores the first letter of the operation's name (A, B, M, E); TODAS filters none.
                string operacion = cmbOperacion.SelectedIndex <= 0 ? "" : cmbOperacion.SelectedValue.ToString().Substring(0, 1);
                // Asks for audit copies of table Clientes keyed on IdCliente; the result must
                // carry every column the next two methods name, or their lookups throw.
                ugDetalle.DataSource = new Brivitia.Reglas.Auditorias().GetPorFechas("Clientes", "IdCliente", dtpDesde.Value, dtpHasta.Value, operacion);
                FormatearGrilla();
                AnalizaCambiosGrilla();
                tssRegistros.Text = ugDetalle.Rows.Count + " Registros";
            }
            finally
            {
                // The cursor is restored even when the query or the formatting throws, and the
                // empty-result message appears only after that.
                Cursor = Cursors.Default;
            }
            if (ugDetalle.Rows.Count == 0)
            {
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }

        private void FormatearGrilla()
        {
            UltraGridBand banda = ugDetalle.DisplayLayout.Bands[0];
            // The Modificado column has a blank header and serves as the operation's colour
            // marker.
            banda.Columns["Modificado"].Header.Caption = string.Empty;
            banda.Columns["Modificado"].Width = 30;
            banda.Columns["FechaAuditoria"].Header.Caption = "Fecha";
            banda.Columns["FechaAuditoria"].Format = "dd/MM/yyyy HH:mm";
            banda.Columns["OperacionAuditoria"].Header.Caption = "Tipo";
            banda.Columns["OperacionAuditoria"].Width = 40;
            banda.Columns["UsuarioAuditoria"].Header.Caption = "Usuario";
            // It is hidden only from view: AnalizaCambiosGrilla still reads it to tell one
            // customer's copies from the next.
            banda.Columns["IdCliente"].Hidden = true;
            banda.Columns["CodigoCliente"].Header.Caption = "Código";
            banda.Columns["NombreCliente"].Header.Caption = "Nombre";
        }

        /// <summary>
        /// Marks, on each copy, the cells that differ from the previous copy of the same customer (the audit columns
        /// always differ and are skipped), and colours the Modificado cell by the operation: A green, M yellow, B red.
        /// </summary>
        private void AnalizaCambiosGrilla()
        {
            UltraGridRow anterior = null;
            // Each row is compared only with the data row just before it, so a customer's copies
            // must be adjacent in the grid for their changes to be found.
            foreach (UltraGridRow fila in ugDetalle.Rows.GetRowEnumerator(GridRowType.DataRow, null, null))
            {
                // Convert.ToString turns null and DBNull into an empty string, so two missing
                // values count as equal. The first row of the grid, and the first row of each
                // customer, get no blue marks.
                if (anterior != null && Convert.ToString(anterior.Cells["IdCliente"].Value) == Convert.ToString(fila.Cells["IdCliente"].Value))
                {
                    foreach (UltraGridCell celda in anterior.Cells)
                    {
                        string clave = celda.Column.Key;
                        if (clave == "FechaAuditoria" || clave == "OperacionAuditoria" || clave == "UsuarioAuditoria") continue;
                        // The newer row's cell is the one marked: if the previous copy has
                        // CodigoCliente 10 and this one has 12, this row's Código cell turns sky
                        // blue.
                        if (Convert.ToString(celda.Value) != Convert.ToString(fila.Cells[celda.Column].Value))
                        {
                            fila.Cells[celda.Column].Appearance.BackColor = Color.SkyBlue;
                        }
                    }
                }
                // Any other letter, such as E, leaves the Modificado cell uncoloured.
                switch (Convert.ToString(fila.Cells["OperacionAuditoria"].Value))
                {
                    case "A": fila.Cells["Modificado"].Appearance.BackColor = Color.Green; break;
                    case "M": fila.Cells["Modificado"].Appearance.BackColor = Color.Yellow; break;
                    case "B": fila.Cells["Modificado"].Appearance.BackColor = Color.Red; break;
                }
                anterior = fila;
            }
        }

        private void Imprimir()
        {
            // An empty grid prints nothing and shows no message.
            if (ugDetalle.Rows.Count == 0) return;
            UltraGridPrintDocument1.Header.TextCenter = Publicos.NombreEmpresa + Environment.NewLine + Environment.NewLine +
                this.Text + Environment.NewLine + Environment.NewLine +
                "Rango de Fechas: desde el " + dtpDesde.Text + " hasta el " + dtpHasta.Text + " / Operación: " + cmbOperacion.Text;
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True;
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = true;
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " + Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre;
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + DateTime.Today.ToString("dd/MM/yyyy");
            // The preview is not modal and joins this form's MDI parent, so it opens as a sibling
            // child window.
            var vistaPrevia = new Infragistics.Win.Printing.UltraPrintPreviewDialog { Document = UltraGridPrintDocument1, Text = this.Text };
            vistaPrevia.MdiParent = this.MdiParent;
            vistaPrevia.Show();
        }

        private void Exportar(string extension, string filtro, Action<string> exportar)
        {
            // The suggested name is the form's name plus the extension, for example
            // InfAuditoriaClientes.xls. Cancelling the dialog or leaving the name blank writes
            // nothing.
            sfdExportar.FileName = this.Name + extension;
            sfdExportar.Filter = filtro;
            if (sfdExportar.ShowDialog() == DialogResult.OK && sfdExportar.FileName.Trim() != "")
            {
                exportar(sfdExportar.FileName);
            }
        }
    }
}
