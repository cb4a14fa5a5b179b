namespace Brivitia.Win
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ConsultarCompras : global::Brivitia.Win.BaseForm
    {
        private global::System.ComponentModel.IContainer components;
        private global::System.Windows.Forms.GroupBox _grbFiltros;
        private global::System.Windows.Forms.ToolStrip _tstBarra;
        private global::System.Windows.Forms.ToolStripButton _tsbSalir;
        private global::Brivitia.Controles.CheckBox _chbTipoComprobante;
        private global::Brivitia.Controles.CheckBox _chkMesCompleto;
        private global::Brivitia.Controles.DateTimePicker _dtpHasta;
        private global::Brivitia.Controles.Label _lblHasta;
        private global::Brivitia.Controles.DateTimePicker _dtpDesde;
        private global::Brivitia.Controles.Label _lblDesde;
        private global::Brivitia.Controles.CheckBox _chbProveedor;
        private global::Brivitia.Controles.Button _btnConsultar;
        private global::Brivitia.Controles.ComboBox _cmbTiposComprobantes;
        private global::Brivitia.Controles.Buscador _bscCodigoProveedor;
        private global::Brivitia.Controles.Buscador _bscProveedor;
        private global::Brivitia.Controles.Label _lblNombreProv;
        private global::System.Windows.Forms.ToolStripButton _tsbRefrescar;
        private global::Brivitia.Controles.ComboBox _cmbGrabanLibro;
        private global::Brivitia.Controles.Label _Label4;
        private global::Brivitia.Controles.ComboBox _cmbAfectaCaja;
        private global::Brivitia.Controles.Label _Label1;
        private global::System.Windows.Forms.StatusStrip _stsStado;
        private global::System.Windows.Forms.ToolStripStatusLabel _tssInfo;
        private global::System.Windows.Forms.ToolStripProgressBar _tspBarra;
        private global::System.Windows.Forms.ToolStripStatusLabel _tssRegistros;
        private global::Brivitia.Controles.CheckBox _chbFormaPago;
        private global::Brivitia.Controles.ComboBox _cmbFormaPago;
        private global::Brivitia.Controles.CheckBox _chbComprador;
        private global::Brivitia.Controles.ComboBox _cmbComprador;
        private global::System.Windows.Forms.ToolStripSeparator _ToolStripSeparator1;
        private global::System.Windows.Forms.ToolStripButton _tsbImprimirPrediseñado;
        private global::System.Windows.Forms.ToolStripSeparator _ToolStripSeparator2;
        private global::Brivitia.Controles.DateTimePicker _dtpPeriodoFiscal;
        private global::Brivitia.Controles.Label _lblPeriodoFiscal;
        private global::System.Windows.Forms.RadioButton _rdbAmbos;
        private global::System.Windows.Forms.RadioButton _rdbPorFechas;
        private global::System.Windows.Forms.RadioButton _rdbPorPeriodoFiscal;
        private global::Brivitia.Controles.ComboBox _cboRubro;
        private global::Brivitia.Controles.CheckBox _chbRubro;
        private global::Brivitia.Controles.CheckBox _chbNumero;
        private global::Brivitia.Controles.TextBox _txtNumero;
        private UltraGridSiga _ugvDetalle;
        private global::System.Windows.Forms.ToolStripDropDownButton _tsddExportar;
        private global::System.Windows.Forms.ToolStripMenuItem _tsmiAExcel;
        private global::System.Windows.Forms.ToolStripMenuItem _tsmiAPDF;
        private global::Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter _UltraGridExcelExporter1;
        private global::Infragistics.Win.UltraWinGrid.UltraGridPrintDocument _UltraGridPrintDocument1;
        private global::Infragistics.Win.Printing.UltraPrintPreviewDialog _UltraPrintPreviewDialog1;
        private global::Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter _UltraGridDocumentExporter1;
        private global::System.Windows.Forms.SaveFileDialog _sfdExportar;
        private global::Brivitia.Controles.ComboBox _cmbEstados;
        private global::Brivitia.Controles.CheckBox _chbEstado;
        private global::System.Windows.Forms.ToolStripButton _tsbImprimir;
        private global::System.Windows.Forms.ToolStripSeparator _ToolStripSeparator3;
        private global::System.Windows.Forms.ToolStripSeparator _ToolStripSeparator4;
        private global::Brivitia.Controles.CheckBox _chbCategoria;
        private global::Brivitia.Controles.ComboBox _cmbCategoria;
        private global::Brivitia.Controles.CheckBox _chbUsuario;
        private global::Brivitia.Controles.ComboBox _cmbUsuario;
        private global::Brivitia.Controles.ComboBox _cmbEsComercial;
        private global::Brivitia.Controles.Label _lblEsComercial;
        private global::System.Windows.Forms.ToolStripButton _tsbPreferencias;
        private global::System.Windows.Forms.ToolStripSeparator _ToolStripSeparator5;
        private global::Brivitia.Controles.CheckBox _chbCentroCosto;
        private global::Brivitia.Controles.ComboBox _cmbCentroCosto;
        private global::Brivitia.Controles.Label _lblSucursal;
        private ComboBoxSucursales _cmbSucursal;
        private global::System.Windows.Forms.ToolStripButton _tsbExpensas;
        private global::System.Windows.Forms.ToolStripSeparator _tssExpensas;
        private global::Brivitia.Controles.ComboBox _cmbTipoConversion;
        private global::Brivitia.Controles.Label _lblMoneda;
        private global::Brivitia.Controles.ComboBox _cmbMoneda;
        private global::Brivitia.Controles.TextBox _txtCotizacionDolar;
        private global::Brivitia.Controles.Label _lblCotizacionDolar;

        private const string funcionActual = "ConsultarCompras";
        private const string funcionAnularComprobante = "AnularComprobanteCompra";

        private Publicos _publicos;
        private bool _puedeAnularComprobantes;
        private bool _utilizaCentroCostos;

        public ConsultarCompras()
        {
            _utilizaCentroCostos = false;
            InitializeComponent();
        }

        // Form reemplaza a Dispose para limpiar la lista de componentes.
        [global::System.Diagnostics.DebuggerNonUserCode()]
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
