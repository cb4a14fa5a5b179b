using System.Collections.Generic;
using Brivitia.Entidades;
using Brivitia.Reglas;
using System.Windows.Forms;

namespace Brivitia.Win
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class InformeLeadTimePorTipo : BaseForm, IConParametros
    {
        private System.ComponentModel.IContainer components;
        private System.Windows.Forms.GroupBox _grbFiltros;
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
        private System.Windows.Forms.ToolStripMenuItem _tsmiAExcel;
        private System.Windows.Forms.ToolStripMenuItem _tsmiAPDF;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator2;
        private Brivitia.Controles.Buscador2 _bscProducto2;
        private Brivitia.Controles.Buscador2 _bscCodigoProducto2;
        private Brivitia.Controles.CheckBox _chbMesCompleto;
        private Brivitia.Controles.DateTimePicker _dtpHasta;
        private Brivitia.Controles.Label _lblHasta;
        private Brivitia.Controles.DateTimePicker _dtpDesde;
        private Brivitia.Controles.Label _lblDesde;
        private Brivitia.Controles.CheckBox _chbEstado;
        private Brivitia.Controles.ComboBox _cmbEstadoCalidad;
        private System.Windows.Forms.ContextMenuStrip _MenuContext;
        private System.Windows.Forms.ToolStripMenuItem _ListaDeControlPorProductosToolStripMenuItem;
        private System.Windows.Forms.ToolStripButton _tsbPreferencias;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator4;
        private Brivitia.Controles.CheckBox _chbCliente;
        private Brivitia.Controles.Buscador2 _bscCodigoCliente;
        private Brivitia.Controles.Buscador2 _bscCliente;
        private Brivitia.Controles.CheckBox _chbUbicacion;
        private Brivitia.Controles.ComboBox _cmbUbicacion;
        private Brivitia.Controles.CheckBox _chbFecha;
        private Brivitia.Controles.Label _lblLiberados;
        private Brivitia.Controles.ComboBox _cmbLiberado;
        private Brivitia.Controles.Label _lblEntregados;
        private Brivitia.Controles.ComboBox _cmbEntregados;
        private System.Windows.Forms.Timer _Timer1;
        private System.Windows.Forms.Panel _Panel1;
        private System.Windows.Forms.CheckBox _chbActualizacionAutomatica;
        private System.Windows.Forms.NumericUpDown _txtMinutos;
        private Brivitia.Controles.Label _lblSegundos;
        private System.Windows.Forms.TabControl _TabControl1;
        private System.Windows.Forms.TabPage _TabPage1;
        private System.Windows.Forms.TabPage _TabPage2;
        private Infragistics.Win.UltraWinChart.UltraChart _UltraChart1;
        private System.Windows.Forms.GroupBox _GroupBox1;
        private System.Windows.Forms.RadioButton _rbtLeadTimeDias;
        private System.Windows.Forms.RadioButton _rbtLeadTimeHoras;
        private Brivitia.Controles.CheckBox _chbLiberado;
        private Brivitia.Controles.CheckBox _chbMesCompletoLiberado;
        private Brivitia.Controles.DateTimePicker _dtpHastaLiberado;
        private Brivitia.Controles.Label _lblHastaLiberado;
        private Brivitia.Controles.DateTimePicker _dtpDesdeLiberado;
        private Brivitia.Controles.Label _lblDesdeLiberado;
        private System.Windows.Forms.TabPage _TabPage3;
        private Infragistics.Win.UltraWinChart.UltraChart _UltraChart2;
        private System.Windows.Forms.TabPage _TabPage4;
        private Infragistics.Win.UltraWinChart.UltraChart _UltraChart3;
        private System.Windows.Forms.GroupBox _grbFechas;
        private System.Windows.Forms.RadioButton _rbtIngreso;
        private System.Windows.Forms.RadioButton _rbtLiberado;
        private System.Windows.Forms.GroupBox _grbFechasUnidad;
        private System.Windows.Forms.RadioButton _rbtDias;
        private System.Windows.Forms.RadioButton _rbtMeses;
        private Brivitia.Controles.CheckBox _chbMostrarFechas;
        private System.Windows.Forms.GroupBox _grpRangoG1;
        private System.Windows.Forms.TextBox _txtManualMaximoG1;
        private System.Windows.Forms.TextBox _txtManualMinimoG1;
        private Brivitia.Controles.Label _lblMaximoG1;
        private Brivitia.Controles.Label _lblMinimoG1;
        private System.Windows.Forms.RadioButton _rbtAutomaticoG1;
        private System.Windows.Forms.RadioButton _rbtManualG1;
        private System.Windows.Forms.GroupBox _grpRangoG2;
        private System.Windows.Forms.TextBox _txtManualMaximoG2;
        private System.Windows.Forms.TextBox _txtManualMinimoG2;
        private Brivitia.Controles.Label _lblMaximoG2;
        private Brivitia.Controles.Label _lblMinimoG2;
        private System.Windows.Forms.RadioButton _rbtAutomaticoG2;
        private System.Windows.Forms.RadioButton _rbtManualG2;
        private System.Windows.Forms.GroupBox _grpRangoG3;
        private System.Windows.Forms.TextBox _txtManualMaximoG3;
        private System.Windows.Forms.TextBox _txtManualMinimoG3;
        private Brivitia.Controles.Label _lblMaximoG3;
        private Brivitia.Controles.Label _lblMinimoG3;
        private System.Windows.Forms.RadioButton _rbtAutomaticoG3;
        private System.Windows.Forms.RadioButton _rbtManualG3;
        private Brivitia.Controles.ComboBox _cmbLiberadoPDI;
        private Brivitia.Controles.Label _lblLiberadosPDI;
        private System.Windows.Forms.GroupBox _grpRangoG4;
        private System.Windows.Forms.TextBox _txtManualG4;
        private System.Windows.Forms.RadioButton _rbtAutomaticoG4;
        private System.Windows.Forms.RadioButton _rbtManualG4;

        private Publicos _publicos;

        // ========================  VARS 
        private Dictionary<string, string> _tit;
        private bool _PermisoEjecucion = false;

        private bool _ocultarFiltros = false;
        private int _intervalo;
        private bool _automatico;

    }
}
