using Brivitia.Controles;
using Brivitia.Win.MapeosProcUsuario;
namespace Brivitia.Win
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class InfComisionesSobreVentas : Brivitia.Win.BaseForm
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
        private Brivitia.Controles.Buscador2 _bscCodigoCliente;
        private Brivitia.Controles.Buscador2 _bscCliente;
        private Brivitia.Controles.CheckBox _chbCliente;
        private ButtonConsultar _btnConsultar;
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
        private Brivitia.Controles.TextBox _txtSubtotal;
        private Brivitia.Controles.TextBox _txtTotal;
        private Brivitia.Controles.Label _lblTotales;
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
        private Brivitia.Controles.Buscador2 _bscProveedor;
        private Brivitia.Controles.Buscador2 _bscCodigoProveedor;
        private Brivitia.Controles.CheckBox _chbProveedor;
        private Brivitia.Controles.Buscador2 _bscCodigoProducto2;
        private Brivitia.Controles.Buscador2 _bscProducto2;
        private Brivitia.Controles.CheckBox _chbZonaGeografica;
        private Brivitia.Controles.ComboBox _cmbZonaGeografica;
        private System.Windows.Forms.ToolStripButton _tsbPreferencias;
        private Brivitia.Controles.Buscador2 _bscCodigoLocalidad;
        private Brivitia.Controles.Buscador2 _bscNombreLocalidad;
        private Brivitia.Controles.ComboBox _cmbProvincia;
        private Brivitia.Controles.CheckBox _chbLocalidad;
        private Brivitia.Controles.CheckBox _chbProvincia;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator4;
        private Brivitia.Controles.CheckBox _chbCategoria;
        private Brivitia.Controles.ComboBox _cmbCategoria;
        private UltraGridSiga _ugDetalle;
        private Brivitia.Controles.TextBox _txtCalculoComisionVendedor;
        private System.Windows.Forms.Panel _pnlAcciones;
        private Brivitia.Controles.CheckBox _chbConIVA;
        private System.Windows.Forms.CheckBox _chkExpandAll;
        private Brivitia.Controles.ComboBox _cmbOrigenVendedor;
        private System.Windows.Forms.Panel _pnlTotales;
        private Infragistics.Win.Misc.UltraSplitter _UltraSplitter1;
        private System.Windows.Forms.Panel _Panel1;

        private Publicos _publicos;
        private Brivitia.Reglas.Parametros _parametros;
        private System.Collections.Generic.Dictionary<string, string> _tit;

        public InfComisionesSobreVentas()
        {
            InitializeComponent();
        }

        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (components is object))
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
