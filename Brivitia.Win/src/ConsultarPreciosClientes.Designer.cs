using Brivitia.Controles;
namespace Brivitia.Win
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class ConsultarPreciosClientes : Brivitia.Win.BaseForm
    {
        private System.ComponentModel.IContainer components;
        private System.Windows.Forms.GroupBox _grbConsultar;
        private Brivitia.Controles.Label _lblProducto;
        private Brivitia.Controles.TextBox _txtProducto;
        private Brivitia.Controles.Button _btnBuscar;
        private System.Windows.Forms.ToolStrip _tstBarra;
        private System.Windows.Forms.ToolStripSeparator _toolStripSeparator3;
        private System.Windows.Forms.ToolStripButton _tsbSalir;
        private Brivitia.Controles.Label _lblCodigo;
        private Brivitia.Controles.TextBox _txtCodigo;
        private System.Windows.Forms.ToolStripButton _tsbRefrescar;
        private System.Windows.Forms.StatusStrip _stsStado;
        private System.Windows.Forms.ToolStripStatusLabel _tssInfo;
        private System.Windows.Forms.ToolStripProgressBar _tspBarra;
        private System.Windows.Forms.ToolStripStatusLabel _tssRegistros;
        private System.Windows.Forms.GroupBox _grbCliente;
        private Brivitia.Controles.ComboBox _cmbListasDePreciosCliente;
        private Brivitia.Controles.Label _lblListaDePreciosCliente;
        private Brivitia.Controles.Buscador2 _bscCodigoCliente;
        private Brivitia.Controles.TextBox _txtDescuentoRecargoPorc;
        private Brivitia.Controles.Label _lblDescuentoRecargoPorc;
        private Infragistics.Win.UltraWinGrid.UltraGrid _dgvMarcaListasPrecios;
        private Infragistics.Win.UltraWinGrid.UltraGrid _dgvMarcasDescuentos;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugDetalle;
        private System.Windows.Forms.TabControl _tbcCliente;
        private System.Windows.Forms.TabPage _tbpCliente;
        private System.Windows.Forms.TabPage _tbpDescRecargos;
        private Brivitia.Controles.Buscador2 _bscCliente;
        private Brivitia.Controles.Label _lblCategoriaFiscal;
        private Brivitia.Controles.TextBox _txtCategoriaFiscal;
        private Brivitia.Controles.Label _lblCategoria;
        private Brivitia.Controles.TextBox _txtCategoria;
        private Brivitia.Controles.TextBox _txtCotizacionDolar;
        private Brivitia.Controles.Label _lblCotizacionDolar;
        private System.Windows.Forms.TabPage _tbpDescRecProductos;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugdProductos;
        private System.Windows.Forms.TabPage _tbpDescRecSubRubros;
        private Infragistics.Win.UltraWinGrid.UltraGrid _dgvSubrubroDesc;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource _UltraDataSource1;
        private System.Windows.Forms.SplitContainer _SplitContainer1;
        private Brivitia.Controles.ComboBox _cmbMoneda;
        private Brivitia.Controles.Label _lblMoneda;
        private System.Windows.Forms.ToolStripButton _tsbPreferencias;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator1;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator2;
        private System.Windows.Forms.ToolStripDropDownButton _tsddExportar;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAExcel;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAPDF;
        private System.Windows.Forms.SaveFileDialog _sfdExportar;
        private Infragistics.Win.Printing.UltraPrintPreviewDialog _UltraPrintPreviewDialog1;
        private Infragistics.Win.UltraWinGrid.UltraGridPrintDocument _UltraGridPrintDocument1;
        private Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter _UltraGridExcelExporter1;
        private Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter _UltraGridDocumentExporter1;
        private ComboBoxSucursales _cmbSucursales;
        private Brivitia.Controles.Label _lblSucursales;
        private System.Windows.Forms.TableLayoutPanel _TableLayoutPanel1;
        private System.Windows.Forms.Panel _Panel2;
        private System.Windows.Forms.FlowLayoutPanel _FlowLayoutPanel1;
        private System.Windows.Forms.Panel _pnlMarcas;
        private Brivitia.Controles.Label _lblMarcas;
        private ComboBoxMarcas _cmbMarcas;
        private System.Windows.Forms.Panel _pnlModelos;
        private ComboBoxModelos _cmbModelos;

        Brivitia.Controles.Label _lblModelos;
        private System.Windows.Forms.Panel _pnlRubros;
        private ComboBoxRubro _cmbRubros;
        private Brivitia.Controles.Label _lblRubros;
        private System.Windows.Forms.Panel _pnlSubRubros;
        private ComboBoxSubRubro _cmbSubRubros;
        private Brivitia.Controles.Label _lblSubRubros;
        private System.Windows.Forms.Panel _pnlSubSubRubros;
        private ComboBoxSubSubRubro _cmbSubSubRubros;
        private Brivitia.Controles.Label _lblSubSubRubros;
        private Brivitia.Controles.CheckBox _chbConPrecio;
        private Brivitia.Controles.CheckBox _chbConStock;
        private Brivitia.Controles.CheckBox _chbInactivos;
        Publicos _publicos;

        private bool _mostrarCosto = false;
        
        public ConsultarPreciosClientes()
        {

            InitializeComponent();
        }
        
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
