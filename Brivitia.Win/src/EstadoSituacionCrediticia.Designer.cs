namespace Brivitia.Win
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class EstadoSituacionCrediticia : BaseForm
    {
        private System.ComponentModel.IContainer components;
        private System.Windows.Forms.StatusStrip _stsStado;
        private System.Windows.Forms.ToolStripStatusLabel _tssInfo;
        private System.Windows.Forms.ToolStripProgressBar _tspBarra;
        private System.Windows.Forms.ToolStripStatusLabel _tssRegistrosTotales;
        private System.Windows.Forms.GroupBox _grbFiltros;
        private Brivitia.Controles.Button _btnConsultar;
        private Brivitia.Controles.Buscador2 _bscCodigoCliente;
        private Brivitia.Controles.Buscador2 _bscNombreCliente;
        private Brivitia.Controles.CheckBox _chbFechaEmision;
        private Brivitia.Controles.DateTimePicker _dtpHasta;
        private Brivitia.Controles.Label _lblHasta;
        private Brivitia.Controles.DateTimePicker _dtpDesde;
        private Brivitia.Controles.Label _lblDesde;
        private Brivitia.Controles.CheckBox _chbFechaCobroDesdeCheques;
        private Brivitia.Controles.DateTimePicker _dtpFechaCobroDesdeCheques;
        private Brivitia.Controles.CheckBox _chbFechaVencimientoHastaCtaCte;
        private Brivitia.Controles.DateTimePicker _dtpFechaVencimientoHastaCtaCte;
        private Brivitia.Controles.Label _lblCliente;
        private System.Windows.Forms.TabControl _tbcDetalle;
        private System.Windows.Forms.TabPage _tbpTotales;
        private System.Windows.Forms.TabPage _tbpCuentasCorrientes;
        private System.Windows.Forms.TabPage _tbpCheques;
        private UltraGridSiga _ugCheques;
        private UltraGridSiga _ugTotales;
        private UltraGridSiga _ugCuentaCorriente;
        private System.Windows.Forms.TabPage _tbpAnticipos;
        private UltraGridSiga _ugAnticipos;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource _UltraDataSource1;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource _UltraDataSource4;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource _UltraDataSource2;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource _UltraDataSource3;
        private System.Windows.Forms.ToolStrip _tstBarra;
        private System.Windows.Forms.ToolStripButton _tsbRefrescar;
        private System.Windows.Forms.ToolStripSeparator _toolStripSeparator3;
        private System.Windows.Forms.ToolStripButton _tsbImprimir;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator4;
        private System.Windows.Forms.ToolStripDropDownButton _tsddExportar;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAExcel;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAPDF;
        private System.Windows.Forms.ToolStripDropDownButton _tsddExportarUnificado;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAExcelUnificado;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAPDFUnificado;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator1;
        private System.Windows.Forms.ToolStripButton _tsbSalir;
        private Infragistics.Win.Printing.UltraPrintPreviewDialog _UltraPrintPreviewDialog1;
        private Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter _UltraGridDocumentExporter1;
        private Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter _UltraGridExcelExporter1;
        private Infragistics.Win.UltraWinGrid.UltraGridPrintDocument _UltraGridPrintDocument1;
        private System.Windows.Forms.SaveFileDialog _sfdExportar;
        private Brivitia.Controles.CheckBox _chbMesCompletoFechaEmision;
        private Brivitia.Controles.CheckBox _chbMesCompletoFechaPedido;
        private Brivitia.Controles.CheckBox _chbFechaPedido;
        private Brivitia.Controles.DateTimePicker _dtpFechaPedidoHasta;
        private Brivitia.Controles.Label _lblHastaPedidos;
        private Brivitia.Controles.DateTimePicker _dtpFechaPedidoDesde;
        private Brivitia.Controles.Label _lblDesdePedidos;
        private Brivitia.Controles.CheckBox _chbTotalesSumaPedidosPendientes;
        private System.Windows.Forms.TabPage _tbpPedidos;
        private UltraGridSiga _ugPedidos;
        private System.Windows.Forms.GroupBox _grpLimiteDeCredito;
        private System.Windows.Forms.TableLayoutPanel _TableLayoutPanel1;
        private Brivitia.Controles.Label _lblLimiteDeCredito;
        private Brivitia.Controles.TextBox _txtLimiteDeCredito;
        private Brivitia.Controles.Label _lblSituacionCrediticia;
        private Brivitia.Controles.TextBox _txtSaldoLimiteDeCredito;
        private Brivitia.Controles.Label _lblSaldoLimiteDeCredito;
        private Brivitia.Controles.TextBox _txtSituacionCrediticia;
        private Brivitia.Controles.CheckBox _chbSaldoLimiteCreditoContemplaAnticipos;
        private Brivitia.Controles.CheckBox _chbSaldoLimiteCreditoContemplaPedidos;
        private Brivitia.Controles.Label _lblSaldoLimiteDeCreditoNuevo;
        private Brivitia.Controles.TextBox _txtSaldoLimiteDeCreditoNuevo;
        private System.Windows.Forms.Button _btnAplicaSaldoLimiteDeCredito;
        private Brivitia.Controles.CheckBox _chbTotalesSumaAnticipos;
        private System.Windows.Forms.FlowLayoutPanel _pnlSaldoLimiteCreditoContempla;
        private Brivitia.Controles.Label _lblSucursal;
        private ComboBoxSucursales _cmbSucursal;
        private System.Windows.Forms.GroupBox _grpTotales;
        private System.Windows.Forms.FlowLayoutPanel _pnlTotales;
        private System.Windows.Forms.TableLayoutPanel _pnlTotalesGeneral;
        private Brivitia.Controles.CheckBox _chbSaldoLimiteCreditoContemplaCtaCte;
        private Brivitia.Controles.CheckBox _chbSaldoLimiteCreditoContemplaCheques;
        private Brivitia.Controles.CheckBox _chbTotalesSumaCtaCte;
        private Brivitia.Controles.CheckBox _chbTotalesSumaCheques;
        private Brivitia.Controles.TextBox _txtLimiteDeCreditoNuevo;
        private Brivitia.Controles.Label _lblLimiteDeCreditoNuevo;
        private System.Windows.Forms.ToolStripStatusLabel _tssRegistrosPedidos;
        private System.Windows.Forms.ToolStripStatusLabel _tssRegistrosCheques;
        private System.Windows.Forms.ToolStripStatusLabel _tssRegistrosAnticipos;
        private System.Windows.Forms.ToolStripStatusLabel _tssRegistrosCuentasCorrientes;
        private Publicos _publicos;
        private System.Collections.Generic.Dictionary<string, string> _titPedidos;
        private System.DateTime _fechaCobroDesdeDefault;

        public EstadoSituacionCrediticia()
        {
            InitializeComponent();
        }

        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }
}
