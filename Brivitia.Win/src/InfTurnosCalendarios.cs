/*
 * A report form that lists turns from Brivitia.Reglas.TurnosCalendarios in an UltraGrid, filtered
 * by a date range, optionally one state, and the calendar the form was opened for. Consultar gets
 * a filter object from GetFiltrosParaConsulta, lets CargarFiltrosParaConsulta fill it, and binds
 * what GetRegla().GetPorRangoFechas returns. These methods, the heading text and the reset are all
 * virtual, so a derived form can change the query without touching that flow. OnLoad fills the
 * state list from the turns cache, resets the filters and, when asked to, queries at once.
 * Printing uses a non-modal preview and exports use the grid's Exportar extension, both headed by
 * CargarFiltrosImpresion.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Brivitia.Win.Extensiones;
using Brivitia.Entidades.Filtros;

namespace Brivitia.Win
{
    /// <summary>
    /// Report of the turns booked on the calendars (table TurnosCalendarios) whose start falls in a range of days,
    /// optionally of one state; a vertical adds its own filters by overriding the filter and rule methods. The list can
    /// be printed (preview) and exported to Excel or PDF with the filters as a heading.
    /// </summary>
    public class InfTurnosCalendarios : BaseForm
    {
        protected GroupBox grbFiltros;
        protected Brivitia.Controles.Label lblDesde;
        protected Brivitia.Controles.DateTimePicker dtpDesde;
        protected Brivitia.Controles.Label lblHasta;
        protected Brivitia.Controles.DateTimePicker dtpHasta;
        protected Brivitia.Controles.CheckBox chbEstadoTurno;
        protected Brivitia.Controles.ComboBox cmbEstadosTurnos;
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
        protected StatusStrip stsEstado;
        protected ToolStripStatusLabel tssRegistros;

        /// <summary>
        /// Null when the parameterless constructor is used, which leaves the calendar filter empty.
        /// </summary>
        private readonly int? _idCalendario;
        private readonly bool _consultarAutomaticamente;

        public InfTurnosCalendarios()
        {
            InitializeComponent();
        }

        /// <summary>The turns of one calendar; with consultarAutomaticamente the query runs as the form loads.</summary>
        public InfTurnosCalendarios(int idCalendario, bool consultarAutomaticamente) : this()
        {
            _idCalendario = idCalendario;
            _consultarAutomaticamente = consultarAutomaticamente;
        }

        /// <summary>
        /// Same layout as the other report forms. Ticking Estado is the only thing that enables the
        /// state list, and exports take the filter text as their heading.
        /// </summary>
        private void InitializeComponent()
        {
            this.grbFiltros = new GroupBox();
            this.lblDesde = new Brivitia.Controles.Label();
            this.dtpDesde = new Brivitia.Controles.DateTimePicker();
            this.lblHasta = new Brivitia.Controles.Label();
            this.dtpHasta = new Brivitia.Controles.DateTimePicker();
            this.chbEstadoTurno = new Brivitia.Controles.CheckBox();
            this.cmbEstadosTurnos = new Brivitia.Controles.ComboBox();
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
            this.chbEstadoTurno.Name = "chbEstadoTurno";
            this.chbEstadoTurno.Text = "Estado";
            this.chbEstadoTurno.AutoSize = true;
            this.chbEstadoTurno.Location = new Point(335, 23);
            this.chbEstadoTurno.Size = new Size(60, 17);
            this.cmbEstadosTurnos.Name = "cmbEstadosTurnos";
            this.cmbEstadosTurnos.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbEstadosTurnos.Enabled = false;
            this.cmbEstadosTurnos.Location = new Point(400, 21);
            this.cmbEstadosTurnos.Size = new Size(130, 21);
            this.btnConsultar.Name = "btnConsultar";
            this.btnConsultar.Text = "&Consultar";
            this.btnConsultar.Location = new Point(860, 14);
            this.btnConsultar.Size = new Size(95, 35);
            this.btnConsultar.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.grbFiltros.Name = "grbFiltros";
            this.grbFiltros.Text = "Filtros";
            this.grbFiltros.Location = new Point(9, 32);
            this.grbFiltros.Size = new Size(963, 60);
            this.grbFiltros.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            this.grbFiltros.Controls.AddRange(new Control[] { this.lblDesde, this.dtpDesde, this.lblHasta, this.dtpHasta, this.chbEstadoTurno, this.cmbEstadosTurnos, this.btnConsultar });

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
            this.Controls.Add(this.grbFiltros);
            this.Controls.Add(this.tstBarra);
            this.Controls.Add(this.stsEstado);
            this.KeyPreview = true;
            this.Name = "InfTurnosCalendarios";
            this.Text = "Informe de Turnos";
            this.ResumeLayout(false);
            this.PerformLayout();

            this.KeyUp += (s, e) => { if (e.KeyCode == Keys.F5) this.tsbRefrescar.PerformClick(); };
            this.tsbRefrescar.Click += (s, e) => this.TryCatched(RefrescarDatosGrilla);
            this.tsbImprimir.Click += (s, e) => this.TryCatched(Imprimir);
            this.tsmiAExcel.Click += (s, e) => this.TryCatched(() => ugDetalle.Exportar(this.Name + ".xls", this.Text, UltraGridExcelExporter1, CargarFiltrosImpresion()));
            this.tsmiAPDF.Click += (s, e) => this.TryCatched(() => ugDetalle.Exportar(this.Name + ".pdf", this.Text, UltraGridDocumentExporter1, CargarFiltrosImpresion()));
            this.tsbSalir.Click += (s, e) => this.Close();
            this.chbEstadoTurno.CheckedChanged += (s, e) => cmbEstadosTurnos.Enabled = chbEstadoTurno.Checked;
            this.btnConsultar.Click += (s, e) => this.TryCatched(Consultar, f => tssRegistros.Text = "0 Registros");
        }

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            this.TryCatched(() =>
            {
                // The members are set before DataSource, so the list binds showing names with ids
                // as values; the cast reaches GetTodos on the cached states.
                cmbEstadosTurnos.DisplayMember = "NombreEstadoTurno";
                cmbEstadosTurnos.ValueMember = "IdEstadoTurno";
                cmbEstadosTurnos.DataSource = ((Brivitia.Reglas.Ayudante.BusquedaCacheadaCommon<Brivitia.Entidades.EstadoTurno>)
                    Brivitia.Reglas.Cache.TurnosCacheHandler.Instancia.EstadosTurnos).GetTodos().ToList();
                RefrescarDatosGrilla();
                // Runs after the reset, so an automatic query covers today only.
                if (_consultarAutomaticamente) Consultar();
            });
        }

        /// <summary>The rule whose GetPorRangoFechas reads the turns.</summary>
        protected virtual Brivitia.Reglas.TurnosCalendarios GetRegla()
        {
            return new Brivitia.Reglas.TurnosCalendarios();
        }

        protected virtual GetPorRangoFechasFiltros GetFiltrosParaConsulta()
        {
            return new GetPorRangoFechasFiltros(dtpDesde.Value, dtpHasta.Value);
        }

        /// <summary>The calendar the form was opened for and the state, where ticked.</summary>
        protected virtual void CargarFiltrosParaConsulta(GetPorRangoFechasFiltros filtros)
        {
            filtros.IdCalendario = _idCalendario;
            // A ticked box with no state selected adds no state filter.
            if (chbEstadoTurno.Checked && cmbEstadosTurnos.SelectedValue != null)
                filtros.IdEstadoTurno = Convert.ToInt32(cmbEstadosTurnos.SelectedValue);
        }

        /// <summary>The filters as the print and export headings show them.</summary>
        protected virtual string CargarFiltrosImpresion()
        {
            string filtros = "Rango de Fechas: desde el " + dtpDesde.Text + " hasta el " + dtpHasta.Text;
            if (chbEstadoTurno.Checked) filtros += " - Estado: " + cmbEstadosTurnos.Text;
            return filtros;
        }

        /// <summary>Today's range, no state, and an empty list.</summary>
        protected virtual void RefrescarDatosGrilla()
        {
            dtpDesde.Value = DateTime.Today;
            dtpHasta.Value = DateTime.Today;
            chbEstadoTurno.Checked = false;
            ugDetalle.ClearFilas();
            tssRegistros.Text = ugDetalle.CantidadRegistrosParaStatusbar();
            btnConsultar.Focus();
        }

        private void Consultar()
        {
            // The filter object is built and then filled, in that order, before the wait cursor is
            // set, so an override of either runs before any data is read.
            GetPorRangoFechasFiltros filtros = GetFiltrosParaConsulta();
            CargarFiltrosParaConsulta(filtros);
            Cursor = Cursors.WaitCursor;
            try
            {
                ugDetalle.DataSource = GetRegla().GetPorRangoFechas(filtros);
                tssRegistros.Text = ugDetalle.CantidadRegistrosParaStatusbar();
            }
            finally
            {
                Cursor = Cursors.Default;
            }
            // The message appears after the cursor is restored, and an empty result has still
            // replaced the previous rows.
            if (ugDetalle.Rows.Count == 0)
            {
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }

        private void Imprimir()
        {
            if (ugDetalle.Rows.Count == 0) return;
            UltraGridPrintDocument1.Header.TextCenter = Publicos.NombreEmpresa + Environment.NewLine + Environment.NewLine +
                this.Text + Environment.NewLine + Environment.NewLine + CargarFiltrosImpresion();
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = true;
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + DateTime.Today.ToString("dd/MM/yyyy");
            var vistaPrevia = new Infragistics.Win.Printing.UltraPrintPreviewDialog { Document = UltraGridPrintDocument1, Text = this.Text };
            vistaPrevia.MdiParent = this.MdiParent;
            vistaPrevia.Show();
        }
    }
}
