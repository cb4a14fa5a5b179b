namespace Brivitia.Win
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class PanelFechasSalidaPorCoche : BaseForm, IConParametros
    {
        private System.ComponentModel.IContainer components;

        private Brivitia.Controles.CheckBox _chbProducto;
        private System.Windows.Forms.ToolStrip _tstBarra;
        private System.Windows.Forms.ToolStripButton _tsbRefrescar;
        private System.Windows.Forms.ToolStripSeparator _toolStripSeparator3;
        private System.Windows.Forms.ToolStripButton _tsbSalir;
        private System.Windows.Forms.StatusStrip _stsStado;
        private System.Windows.Forms.ToolStripStatusLabel _tssInfo;
        private System.Windows.Forms.ToolStripProgressBar _tspBarra;
        private System.Windows.Forms.ToolStripStatusLabel _tssRegistros;
        private Brivitia.Controles.Button _btnConsultar;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator1;
        private System.Windows.Forms.ToolStripButton _tsbImprimir;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugDetalle;
        private System.Windows.Forms.SaveFileDialog _sfdExportar;
        private Infragistics.Win.Printing.UltraPrintPreviewDialog _UltraPrintPreviewDialog1;
        private Infragistics.Win.UltraWinGrid.UltraGridPrintDocument _UltraGridPrintDocument1;
        private Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter _UltraGridExcelExporter1;
        private Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter _UltraGridDocumentExporter1;
        private System.Windows.Forms.ToolStripDropDownButton _tsddExportar;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAExcelInforme;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAPDFInforme;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator2;
        private Brivitia.Controles.Buscador2 _bscProducto2;
        private Brivitia.Controles.Buscador2 _bscCodigoProducto2;
        private Brivitia.Controles.CheckBox _chbMesCompleto;
        private Brivitia.Controles.DateTimePicker _dtpHasta;
        private Brivitia.Controles.Label _lblHasta;
        private Brivitia.Controles.DateTimePicker _dtpDesde;
        private Brivitia.Controles.Label _lblDesde;
        private System.Windows.Forms.ContextMenuStrip _MenuContext;
        private System.Windows.Forms.ToolStripMenuItem _ListaDeControlPorProductosToolStripMenuItem;
        private System.Windows.Forms.ToolStripButton _tsbPreferencias;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator4;
        private Brivitia.Controles.CheckBox _chbCliente;
        private Brivitia.Controles.Buscador2 _bscCodigoCliente;
        private Brivitia.Controles.Buscador2 _bscCliente;
        private Brivitia.Controles.CheckBox _chbFecha;
        private Brivitia.Controles.Label _lblLiberados;
        private Brivitia.Controles.ComboBox _cmbLiberado;
        private Brivitia.Controles.Label _lblEntregados;
        private Brivitia.Controles.ComboBox _cmbEntregados;
        private System.Windows.Forms.Timer _Timer1;
        private System.Windows.Forms.TabControl _TabControl1;
        private System.Windows.Forms.TabPage _tbpInforme;
        private Brivitia.Controles.CheckBox _chbLiberado;
        private Brivitia.Controles.CheckBox _chbMesCompletoLiberado;
        private Brivitia.Controles.DateTimePicker _dtpHastaLiberado;
        private Brivitia.Controles.Label _lblHastaLiberado;
        private Brivitia.Controles.DateTimePicker _dtpDesdeLiberado;
        private Brivitia.Controles.Label _lblDesdeLiberado;
        private System.Windows.Forms.GroupBox _GroupBox1;
        private Brivitia.Controles.Label _Label3;
        private Brivitia.Controles.CheckBox _chbMesCompletoSalida;
        private Brivitia.Controles.DateTimePicker _dtpHastaSalida;
        private Brivitia.Controles.Label _Label1;
        private Brivitia.Controles.DateTimePicker _dtpDesdeSalida;
        private Brivitia.Controles.Label _Label2;
        private Brivitia.Controles.CheckBox _chbFechaEntrega;
        private Brivitia.Controles.ComboBox _cmbLiberadoPDI;
        private Brivitia.Controles.Label _lblLiberadosPDI;
        private System.Windows.Forms.SplitContainer _SplitContainer1;
        private Infragistics.Win.Misc.UltraGroupBox _UltraGroupBox1;
        private Brivitia.Controles.CheckBox _chbOcultarFiltros;
        private System.Windows.Forms.CheckBox _chbActualizacionAutomatica;
        private System.Windows.Forms.NumericUpDown _txtMinutos;
        private Brivitia.Controles.Label _lblSegundos;
        private System.Windows.Forms.ToolStripMenuItem _tsmExcelInforme;
        private System.Windows.Forms.ToolStripMenuItem _tsmPdfInforme;
        private Brivitia.Controles.Label _Label4;
        private ComboBoxTiposModelosProductos _cmbTipoModelo;
        private System.Windows.Forms.TabPage _tbpInformeMyL;
        private System.Windows.Forms.TabPage _tbpInformeUrbano;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugDetalleMyL;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugDetalleURBANO;
        private System.Windows.Forms.ToolStripMenuItem _MyLToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem _tsmExcelInformeMyL;
        private System.Windows.Forms.ToolStripMenuItem _tsmPdfInformeMyL;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAExcelInformeMyL;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAPDFInformeMyL;
        private System.Windows.Forms.ToolStripMenuItem _UrbanoToolStripMenuItem;
        private System.Windows.Forms.ToolStripMenuItem _tsmExcelInformeUrbano;
        private System.Windows.Forms.ToolStripMenuItem _tsmPdfInformeUrbano;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAExcelInformeUrbano;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAPDFInformeUrbano;
        private Brivitia.Controles.CheckBox _chbMostrarColumnasExtras;
        private System.Windows.Forms.TabPage _tbpFechasSalidaPorCoche;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugSalidaPorCoche1;
        private UltraGridEditable _ugeSoloCantidades;
        private System.Windows.Forms.TabPage _tbpFechasSalidaPorCocheUrb;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugSalidaPorCocheUrb1;
        private UltraGridEditable _ugeSoloCantidadesMyL;
        private System.Windows.Forms.TabPage _tbpFechasSalidaPorCocheMyL;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugSalidaPorCocheMyL1;
        private UltraGridEditable _ugeSoloCantidadesURBANO;

        private Publicos _publicos;

        private System.Collections.Generic.Dictionary<string, string> _tit;

        private bool _PermisoEjecucion;

        private bool _ocultarFiltros;

        private System.Data.DataTable _TablaFechas;

        private Brivitia.Reglas.Usuarios _oUsuario;

        private bool _IngresaMetas;

        private System.Data.DataTable _Totales;

        private Brivitia.Reglas.ListasControlProductos.GetProductosPorListasControlPivotInfo pivotResult;

        private Brivitia.Reglas.ListasControlProductos.GetProductosPorListasControlPivotInfo pivotResultMyL;

        private Brivitia.Reglas.ListasControlProductos.GetProductosPorListasControlPivotInfo pivotResultUrbano;

        private int _intervalo;

        private bool _automatico;
    }
}
