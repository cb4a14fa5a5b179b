using Microsoft.VisualBasic.CompilerServices;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Windows.Forms;

namespace Brivitia.Win
{
    [DesignerGenerated()]
    public partial class ConsultarRepartos : BaseForm
    {
        private IContainer components;
        private GroupBox grbFiltros;
        private ToolStrip tstBarra;
        private ToolStripButton tsbSalir;
        private Brivitia.Controles.CheckBox chbTipoComprobante;
        private Brivitia.Controles.CheckBox chkMesCompleto;
        private Brivitia.Controles.DateTimePicker dtpHasta;
        private Brivitia.Controles.Label lblHasta;
        private Brivitia.Controles.DateTimePicker dtpDesde;
        private Brivitia.Controles.Label lblDesde;
        private Brivitia.Controles.CheckBox chbCliente;
        private Brivitia.Controles.Button btnConsultar;
        private Brivitia.Controles.ComboBox cmbTiposComprobantes;
        private Brivitia.Controles.Buscador bscCodigoCliente;
        private Brivitia.Controles.Label lblCodigoCliente;
        private Brivitia.Controles.Buscador bscCliente;
        private Brivitia.Controles.Label lblNombre;
        private ToolStripButton tsbRefrescar;
        private StatusStrip stsStado;
        private ToolStripStatusLabel tssInfo;
        private ToolStripProgressBar tspBarra;
        private ToolStripStatusLabel tssRegistros;
        private Brivitia.Controles.CheckBox chbVendedor;
        private Brivitia.Controles.ComboBox cmbVendedor;
        private ToolStripSeparator tss3;
        private Brivitia.Controles.CheckBox chbFormaPago;
        private Brivitia.Controles.ComboBox cmbFormaPago;
        private Brivitia.Controles.CheckBox chbUsuario;
        private Brivitia.Controles.ComboBox cmbUsuario;
        private Brivitia.Controles.CheckBox chbNumero;
        private Brivitia.Controles.TextBox txtNumero;
        private TabControl tbcDetalle;
        private TabPage tbpDetalle;
        private TabPage tbpProductos;
        private Infragistics.Win.UltraWinGrid.UltraGrid ugProductos;
        private TabPage tbpComprobantes;
        private Infragistics.Win.UltraWinGrid.UltraGrid ugComprobantes;
        private ToolStripSeparator tss1;
        private ToolStripButton tsbImprimir;
        private ToolStripSeparator tss2;
        private ToolStripDropDownButton tsddExportar;
        private ToolStripMenuItem tsmiAExcel;
        private ToolStripMenuItem tsmiAPDF;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource UltraDataSource1;
        private Infragistics.Win.Printing.UltraPrintPreviewDialog UltraPrintPreviewDialog1;
        private Infragistics.Win.UltraWinGrid.UltraGridPrintDocument UltraGridPrintDocument1;
        private Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter UltraGridExcelExporter1;
        private Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter UltraGridDocumentExporter1;
        private SaveFileDialog sfdExportar;
        private System.Windows.Forms.CheckBox chkExpandAll;
        private System.Windows.Forms.Label lblOrdenarPor;
        private RadioButton optOrdenarPorNombre;
        private RadioButton optOrdenarPorCodigo;
        private Infragistics.Win.UltraWinGrid.UltraGrid ugDetalle;
        private Brivitia.Controles.CheckBox chbTransportista;
        private Brivitia.Controles.Buscador bscTransportista;
        private TabPage tbpConsolidadoPorModelo;
        private UltraGridEditable ugConsolidadoPorModelo;
        private TabPage tbpGastos;
        private Infragistics.Win.UltraWinGrid.UltraGrid ugGastos;
        private TabPage tbpResumen;
        private System.Windows.Forms.Button cmdImprimirResumen;
        private GroupBox grbIVAs;
        private Brivitia.Controles.Label Label5;
        private Brivitia.Controles.TextBox txtTotalComprobantes;
        private System.Windows.Forms.Label Label4;
        private Brivitia.Controles.Label lblDescRecGral;
        private Brivitia.Controles.TextBox txttotalCC;
        private Brivitia.Controles.Label lblTotalReenvios;
        private Brivitia.Controles.TextBox txtTotalReenvios;
        private Brivitia.Controles.Label lblTotalSubtotales;
        private Brivitia.Controles.Label lblTotalImpuestos;
        private Brivitia.Controles.TextBox txtTotalSubtotales;
        private Brivitia.Controles.Label lblTotalNeto;
        private Brivitia.Controles.Label lblTotalBruto;
        private Brivitia.Controles.TextBox txtTotalNC;
        private Brivitia.Controles.TextBox txtTotalEfectivo;
        private Brivitia.Controles.TextBox txttotalCheque;
        private System.Windows.Forms.Label Label8;
        private TabPage tbpProductosSinDescargo;
        private Infragistics.Win.UltraWinGrid.UltraGrid ugvProductosSinDescargar;
        private ToolStripDropDownButton tsddListadoClientes;
        private ToolStripDropDownButton tsddConsolidados;
        private ToolStripMenuItem tsbListadoClientes;
        private ToolStripMenuItem tsbListadoClientesConEnvases;
        private ToolStripMenuItem tsbConsolidadoCarga;
        private ToolStripMenuItem tsbConsolidadoCargaTipoOperacion;
        private System.Windows.Forms.Button btnImprimirDetallado;
        private Brivitia.Controles.Label lblTotalTransferencia;
        private Brivitia.Controles.TextBox txtTotalTransferencia;

        private Publicos _publicos;
        private List<Brivitia.Entidades.Venta> _filtros;
        private int _CantidadAgregados;
        private DataTable _Comprobantes;
        private Brivitia.Entidades.Transportista _Transportista;
        private Dictionary<string, string> _titGastos;
        private DataTable dtDetalle;
        private DataTable dtProducto;
        private DataTable dtProductoConsolidado;
        private Brivitia.Entidades.Reparto _reparto;

        public ConsultarRepartos()
        {
            this.KeyUp += ConsultarRepartos_KeyUp;
            InitializeComponent();
        }

        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }
}
