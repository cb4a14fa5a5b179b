using Brivitia.Win;


namespace Brivitia.Win
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class InfComisionesProductos : Brivitia.Win.BaseForm, IConParametros
    {
        private System.ComponentModel.IContainer components;
        private System.Windows.Forms.GroupBox _grbConsultar;
        private System.Windows.Forms.ToolStrip _tstBarra;
        private System.Windows.Forms.ToolStripSeparator _toolStripSeparator3;
        private System.Windows.Forms.ToolStripButton _tsbSalir;
        private Brivitia.Controles.DateTimePicker _dtpHasta;
        private Brivitia.Controles.Label _lblHasta;
        private Brivitia.Controles.DateTimePicker _dtpDesde;
        private Brivitia.Controles.Label _lblDesde;
        private Brivitia.Controles.CheckBox _chkMesCompleto;
        private System.Windows.Forms.ToolStripButton _tsbRefrescar;
        private Brivitia.Controles.Buscador _bscCodigoCliente;
        private Brivitia.Controles.Label _lblCodigoCliente;
        private Brivitia.Controles.Buscador _bscCliente;
        private Brivitia.Controles.Label _lblNombre;
        private Brivitia.Controles.CheckBox _chbCliente;
        private Brivitia.Controles.Button _btnConsultar;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugDetalle;
        private Brivitia.Controles.ComboBox _cmbTiposComprobantes;
        private Brivitia.Controles.CheckBox _chbTipoComprobante;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource _UltraDataSource1;
        private Brivitia.Controles.CheckBox _chbFormaPago;
        private Brivitia.Controles.ComboBox _cmbFormaPago;
        private Brivitia.Controles.CheckBox _chbVendedor;
        private Brivitia.Controles.ComboBox _cmbVendedor;
        private Brivitia.Controles.ComboBox _cmbAfectaCaja;
        private Brivitia.Controles.Label _Label1;
        private Brivitia.Controles.ComboBox _cmbGrabanLibro;
        private Brivitia.Controles.Label _Label4;
        private Brivitia.Controles.TextBox _txtTotalCobranzas;
        private Brivitia.Controles.TextBox _txtTotalComisiones;
        private Brivitia.Controles.Label _lblTotalCobranzas;
        private Brivitia.Controles.CheckBox _chbUsuario;
        private Brivitia.Controles.ComboBox _cmbUsuario;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator1;
        private System.Windows.Forms.ToolStripButton _tsbImprimir;
        private Infragistics.Win.UltraWinGrid.UltraGridPrintDocument _UltraGridPrintDocument1;
        private Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter _UltraGridExcelExporter1;
        private Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter _UltraGridDocumentExporter1;
        private Infragistics.Win.Printing.UltraPrintPreviewDialog _UltraPrintPreviewDialog1;
        private System.Windows.Forms.ToolStripDropDownButton _tsddExportar;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAExcel;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAPDF;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator2;
        private System.Windows.Forms.SaveFileDialog _sfdExportar;
        private System.Windows.Forms.CheckBox _chkExpandAll;
        private System.Windows.Forms.StatusStrip _stsStado;
        private System.Windows.Forms.ToolStripStatusLabel _tssInfo;
        private System.Windows.Forms.ToolStripProgressBar _tspBarra;
        private System.Windows.Forms.ToolStripStatusLabel _tssRegistros;
        private Brivitia.Controles.Label _Label3;
        private Brivitia.Controles.ComboBox _cmbProdDescRec;
        private Brivitia.Controles.Label _Label2;
        private Brivitia.Controles.ComboBox _cmbIngresosBrutos;
        private Brivitia.Controles.CheckBox _chbCantidad;
        private Brivitia.Controles.ComboBox _cmbCantidad;
        private Brivitia.Controles.CheckBox _chbProducto;
        private Brivitia.Controles.Buscador _bscLote;
        private Brivitia.Controles.CheckBox _chbLote;
        private Brivitia.Controles.ComboBox _cmbMarca;
        private Brivitia.Controles.CheckBox _chbMarca;
        private Brivitia.Controles.ComboBox _cmbRubro;
        private Brivitia.Controles.CheckBox _chbRubro;
        private Brivitia.Controles.Buscador _bscProveedor;
        private Brivitia.Controles.Buscador _bscCodigoProveedor;
        private Brivitia.Controles.CheckBox _chbProveedor;
        private Brivitia.Controles.Buscador2 _bscCodigoProducto2;
        private Brivitia.Controles.Buscador2 _bscProducto2;
        private Brivitia.Controles.CheckBox _chbZonaGeografica;
        private Brivitia.Controles.ComboBox _cmbZonaGeografica;
        private System.Windows.Forms.ToolStripButton _tsbPreferencias;
        private Brivitia.Controles.Buscador _bscCodigoLocalidad;
        private Brivitia.Controles.Buscador _bscNombreLocalidad;
        private Brivitia.Controles.ComboBox _cmbProvincia;
        private Brivitia.Controles.CheckBox _chbLocalidad;
        private Brivitia.Controles.CheckBox _chbProvincia;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator4;
        private Brivitia.Controles.CheckBox _chbCategoria;
        private Brivitia.Controles.ComboBox _cmbCategoria;
        private System.Windows.Forms.RadioButton _rbtCobranzaTotal;
        private System.Windows.Forms.RadioButton _rbtCobranzaParcial;
        private Brivitia.Controles.Label _lblTotalComisiones;
        private System.Windows.Forms.GroupBox _GroupBox1;
        private System.Windows.Forms.RadioButton _rbtPorProducto;
        private System.Windows.Forms.RadioButton _rbtPorFacturacion;
        private System.Windows.Forms.GroupBox _grpVendedor;
        private Brivitia.Controles.ComboBox _cmbVendedorOrigen;
        private System.Windows.Forms.GroupBox _grpCobrador;
        private Brivitia.Controles.ComboBox _cmbCobrador;
        private Brivitia.Controles.CheckBox _chbCobrador;
        private Brivitia.Controles.ComboBox _cmbCobradorOrigen;
        private Brivitia.Controles.CheckBox _chbConIVA;
        private System.Windows.Forms.GroupBox _GroupBox2;
        private System.Windows.Forms.RadioButton _rbtPorVendedor;
        private System.Windows.Forms.RadioButton _rbtPorCobrador;
        private Brivitia.Controles.Label _lblSucursal;
        private ComboBoxSucursales _cmbSucursal;
        private Brivitia.Controles.CheckBox _chbCategoriaEmbarcacion;
        private Brivitia.Controles.ComboBox _cmbCategoriasEmbarcaciones;
        private Publicos _publicos;
        private Brivitia.Reglas.Parametros _parametros;
        private string _modo;
        private System.Collections.Generic.Dictionary<string, string> _tit;

        public InfComisionesProductos()
        {
            InitializeComponent();
        }

        //Form reemplaza a Dispose para limpiar la lista de componentes.
        [System.Diagnostics.DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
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
