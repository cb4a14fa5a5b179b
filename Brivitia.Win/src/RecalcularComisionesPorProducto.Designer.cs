using System;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win
{
    public partial class RecalcularComisionesPorProducto : BaseForm
    {

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        public Infragistics.Win.UltraWinDataSource.UltraDataSource UltraDataSource1;

        public Infragistics.Win.UltraWinGrid.UltraGridPrintDocument UltraGridPrintDocument1;
        public Controles.Label lblDesde;
        public Controles.Label lblHasta;
        public Panel pnlTotales;
        public Controles.DateTimePicker dtpHasta;
        public Controles.DateTimePicker dtpDesde;
        public Controles.Label lblTotales;
        public Controles.TextBox txtTotal;
        public Controles.TextBox txtCalculoComisionVendedor;
        public Controles.TextBox txtSubtotal;
        public UltraGridSiga ugDetalle;
        public ToolStripStatusLabel tssRegistros;

        public Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter UltraGridExcelExporter1;
        public Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter UltraGridDocumentExporter1;
        public Controles.CheckBox chbConIVA;
        public Controles.ComboBox cmbOrigenVendedor;
        public Infragistics.Win.Printing.UltraPrintPreviewDialog UltraPrintPreviewDialog1;
        public Panel pnlAcciones;
        public Button btnTodos;
        public Controles.ComboBox cmbTodos;
        public ToolStripProgressBar tspBarra;
        public SaveFileDialog sfdExportar;

        public Controles.CheckBox chkMesCompleto;
        public StatusStrip stsStado;
        public ToolStripStatusLabel tssInfo;
        
        public Controles.ComboBox cmbProdDescRec;
        public Controles.Label Label3;
        public Controles.ComboBox cmbTiposComprobantes;
        public Controles.CheckBox chbTipoComprobante;    
        public Controles.ComboBox cmbVendedor;
        public ToolStrip tstBarra;
        public ToolStripButton tsbRefrescar;
        public ToolStripSeparator ToolStripSeparator1;
        public ToolStripButton tsbGrabar;
        public ToolStripSeparator ToolStripSeparator2;
        public ToolStripButton tsbImprimir;
        public ToolStripSeparator toolStripSeparator3;
        public ToolStripDropDownButton tsddExportar;
        public ToolStripMenuItem tsmiAExcel;
        public ToolStripMenuItem tsmiAPDF;
        public ToolStripSeparator ToolStripSeparator4;
        public ToolStripButton tsbPreferencias;
        public ToolStripSeparator ToolStripSeparator5;
        public ToolStripButton tsbSalir;
        public Controles.CheckBox chbVendedor;
        public Controles.CheckBox chbCliente;
        public Controles.Buscador2 bscCodigoCliente;
        public Controles.Buscador2 bscCliente;
        public Controles.CheckBox chbProducto;
        public Controles.Buscador2 bscProducto2;
        public Controles.Buscador2 bscCodigoProducto2;
        public Controles.CheckBox chbListaPrecios;
        public Controles.ComboBox cmbListaPrecios;
        public Controles.Label lblComisionRecalculada;
        public Controles.ComboBox cmbComisionRecalculada;
        public Controles.TextBox txtNumero;
        public Controles.Label Label1;
        public Controles.CheckBox chbNumero;
        public Controles.ComboBox cmbGrabaLibro;
        public Controles.Label lblGrabaLibro;
        public Controles.ComboBox cmbAfectaCaja;
        public Controles.Label lblAfectaCaja;
        public ComboBoxCajas cmbCajas;
        public Controles.CheckBox chbCaja;        
       
        public GroupBox grbConsultar;
        public TabControl TabControl1;        
        public TabPage tbpFiltros;
        public Controles.Label lblPorcPrecioFabrica;
        public Controles.TextBox txtCoeficiente;
        public ButtonConsultar btnConsultar;
        public Controles.Button btnCalcular;
        public GroupBox grpRedondeo;
        public Controles.TextBox txtEnteroPrecioVentaBaseRedondeo;
        public Controles.TextBox txtEnteroPrecioVenta;
        public RadioButton radEnteroPrecioVenta;
        public Controles.TextBox txtRedondeoPrecioVenta;
        public Controles.CheckBox chbAjusteA;
        public RadioButton radRedondeoPrecioVenta;
        public Controles.TextBox txtAjusteA;
        public Controles.Label lblEnteroPrecioVentaBaseRedondeo;

        public TabPage tbpCalculo;

        public CheckBox chkExpandAll;
        public Infragistics.Win.Misc.UltraSplitter UltraSplitter1;
        public Panel Panel1;
        public Infragistics.Win.UltraWinDataSource.UltraDataSource UltraDataSource2;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn1 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Fecha");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn2 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdTipoComprobante");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn3 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Letra");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn4 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("CentroEmisor");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn5 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NumeroComprobante");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn6 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreEmpleado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn7 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdCliente");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn8 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreCliente");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn12 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdProducto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn13 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreProducto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn14 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreMarca");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn15 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreRubro");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn16 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cantidad");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn18 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrecioNeto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn19 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteTotalNeto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn20 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Usuario");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn21 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("PorcComision");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn22 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Comision");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn23 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdVendedor");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn24 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Fecha");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn25 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdTipoComprobante");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn26 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Letra");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn27 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("CentroEmisor");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn28 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NumeroComprobante");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn29 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreEmpleado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn30 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdCliente");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn31 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreCliente");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn32 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdProducto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn33 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreProducto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn34 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreMarca");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn35 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreRubro");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn36 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cantidad");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn37 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrecioNeto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn38 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteTotalNeto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn39 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdUsuario");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn40 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("TipoComprobanteAplicado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn41 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("LetraAplicado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn42 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("CentroEmisorAplicado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn43 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NumeroComprobanteAplicado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn44 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("FechaAplicado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn45 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("PorcComision");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn46 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Comision");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn47 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdVendedor");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn48 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sel");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn49 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Ver");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn50 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("ComisionRecalculada");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn51 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("PorcDescuento");
            UltraDataSource1 = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
            UltraGridPrintDocument1 = new Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(this.components);
            ugDetalle = new UltraGridSiga();
            tssRegistros = new System.Windows.Forms.ToolStripStatusLabel();
            UltraGridExcelExporter1 = new Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(this.components);
            UltraGridDocumentExporter1 = new Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(this.components);
            UltraPrintPreviewDialog1 = new Infragistics.Win.Printing.UltraPrintPreviewDialog(this.components);
            sfdExportar = new System.Windows.Forms.SaveFileDialog();
            stsStado = new System.Windows.Forms.StatusStrip();
            tssInfo = new System.Windows.Forms.ToolStripStatusLabel();
            tspBarra = new System.Windows.Forms.ToolStripProgressBar();
            txtSubtotal = new Brivitia.Controles.TextBox();
            txtTotal = new Brivitia.Controles.TextBox();
            lblTotales = new Brivitia.Controles.Label();
            tstBarra = new System.Windows.Forms.ToolStrip();
            tsbRefrescar = new System.Windows.Forms.ToolStripButton();
            ToolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            tsbGrabar = new System.Windows.Forms.ToolStripButton();
            ToolStripSeparator2 = new System.Windows.Forms.ToolStripSeparator();
            tsbImprimir = new System.Windows.Forms.ToolStripButton();
            toolStripSeparator3 = new System.Windows.Forms.ToolStripSeparator();
            tsddExportar = new System.Windows.Forms.ToolStripDropDownButton();
            tsmiAExcel = new System.Windows.Forms.ToolStripMenuItem();
            tsmiAPDF = new System.Windows.Forms.ToolStripMenuItem();
            ToolStripSeparator4 = new System.Windows.Forms.ToolStripSeparator();
            tsbPreferencias = new System.Windows.Forms.ToolStripButton();
            ToolStripSeparator5 = new System.Windows.Forms.ToolStripSeparator();
            tsbSalir = new System.Windows.Forms.ToolStripButton();
            grbConsultar = new System.Windows.Forms.GroupBox();
            TabControl1 = new System.Windows.Forms.TabControl();
            tbpFiltros = new System.Windows.Forms.TabPage();
            chbCaja = new Brivitia.Controles.CheckBox();
            cmbCajas = new ComboBoxCajas();
            cmbAfectaCaja = new Brivitia.Controles.ComboBox();
            lblAfectaCaja = new Brivitia.Controles.Label();
            cmbGrabaLibro = new Brivitia.Controles.ComboBox();
            lblGrabaLibro = new Brivitia.Controles.Label();
            cmbVendedor = new Brivitia.Controles.ComboBox();
            chbNumero = new Brivitia.Controles.CheckBox();
            txtNumero = new Brivitia.Controles.TextBox();
            lblComisionRecalculada = new Brivitia.Controles.Label();
            cmbComisionRecalculada = new Brivitia.Controles.ComboBox();
            cmbListaPrecios = new Brivitia.Controles.ComboBox();
            chbListaPrecios = new Brivitia.Controles.CheckBox();
            cmbOrigenVendedor = new Brivitia.Controles.ComboBox();
            Label3 = new Brivitia.Controles.Label();
            chbConIVA = new Brivitia.Controles.CheckBox();
            cmbProdDescRec = new Brivitia.Controles.ComboBox();
            lblDesde = new Brivitia.Controles.Label();
            lblHasta = new Brivitia.Controles.Label();
            dtpDesde = new Brivitia.Controles.DateTimePicker();
            dtpHasta = new Brivitia.Controles.DateTimePicker();
            chkMesCompleto = new Brivitia.Controles.CheckBox();
            cmbTiposComprobantes = new Brivitia.Controles.ComboBox();
            bscProducto2 = new Brivitia.Controles.Buscador2();
            bscCodigoProducto2 = new Brivitia.Controles.Buscador2();
            chbVendedor = new Brivitia.Controles.CheckBox();
            bscCodigoCliente = new Brivitia.Controles.Buscador2();
            bscCliente = new Brivitia.Controles.Buscador2();
            chbCliente = new Brivitia.Controles.CheckBox();
            chbProducto = new Brivitia.Controles.CheckBox();
            chbTipoComprobante = new Brivitia.Controles.CheckBox();
            tbpCalculo = new System.Windows.Forms.TabPage();
            lblPorcPrecioFabrica = new Brivitia.Controles.Label();
            txtCoeficiente = new Brivitia.Controles.TextBox();
            btnCalcular = new Brivitia.Controles.Button();
            grpRedondeo = new System.Windows.Forms.GroupBox();
            txtEnteroPrecioVentaBaseRedondeo = new Brivitia.Controles.TextBox();
            txtEnteroPrecioVenta = new Brivitia.Controles.TextBox();
            radEnteroPrecioVenta = new System.Windows.Forms.RadioButton();
            txtRedondeoPrecioVenta = new Brivitia.Controles.TextBox();
            chbAjusteA = new Brivitia.Controles.CheckBox();
            radRedondeoPrecioVenta = new System.Windows.Forms.RadioButton();
            txtAjusteA = new Brivitia.Controles.TextBox();
            lblEnteroPrecioVentaBaseRedondeo = new Brivitia.Controles.Label();
            Label1 = new Brivitia.Controles.Label();
            btnConsultar = new ButtonConsultar();
            txtCalculoComisionVendedor = new Brivitia.Controles.TextBox();
            pnlAcciones = new System.Windows.Forms.Panel();
            btnTodos = new System.Windows.Forms.Button();
            cmbTodos = new Brivitia.Controles.ComboBox();
            chkExpandAll = new System.Windows.Forms.CheckBox();
            pnlTotales = new System.Windows.Forms.Panel();
            UltraSplitter1 = new Infragistics.Win.Misc.UltraSplitter();
            Panel1 = new System.Windows.Forms.Panel();
            UltraDataSource2 = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
            ((System.ComponentModel.ISupportInitialize)UltraDataSource1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ugDetalle).BeginInit();
            stsStado.SuspendLayout();
            tstBarra.SuspendLayout();
            grbConsultar.SuspendLayout();
            TabControl1.SuspendLayout();
            tbpFiltros.SuspendLayout();
            tbpCalculo.SuspendLayout();
            grpRedondeo.SuspendLayout();
            pnlAcciones.SuspendLayout();
            pnlTotales.SuspendLayout();
            Panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)UltraDataSource2).BeginInit();
            SuspendLayout();
            // 
            // UltraDataSource1
            // 
            UltraDataColumn7.DataType = typeof(int);
            UltraDataColumn16.DataType = typeof(decimal);
            UltraDataColumn18.DataType = typeof(decimal);
            UltraDataColumn19.DataType = typeof(decimal);
            UltraDataColumn21.DataType = typeof(decimal);
            UltraDataColumn22.DataType = typeof(decimal);
            this.UltraDataSource1.Band.Columns.AddRange(new object[] { UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6, UltraDataColumn7, UltraDataColumn8, UltraDataColumn12, UltraDataColumn13, UltraDataColumn14, UltraDataColumn15, UltraDataColumn16, UltraDataColumn18, UltraDataColumn19,
            UltraDataColumn20, UltraDataColumn21, UltraDataColumn22, UltraDataColumn23});
            // 
            // UltraGridPrintDocument1
            // 
            this.UltraGridPrintDocument1.DocumentName = "Informe";
            this.UltraGridPrintDocument1.Footer.TextCenter = "";
            this.UltraGridPrintDocument1.Grid = this.ugDetalle;
            Infragistics.Win.Appearance Appearance2 = new Infragistics.Win.Appearance();
            Appearance2.BackColor = Color.FromArgb(Convert.ToInt32(224), Convert.ToInt32(224), Convert.ToInt32(224));
            Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular;
            this.UltraGridPrintDocument1.Header.Appearance = Appearance2;
            this.UltraGridPrintDocument1.Header.BorderSides = System.Windows.Forms.Border3DSide.Bottom;
            this.UltraGridPrintDocument1.Header.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.UltraGridPrintDocument1.Header.TextCenter = "";
            this.UltraGridPrintDocument1.Page.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.UltraGridPrintDocument1.Page.Margins.Bottom = 2;
            this.UltraGridPrintDocument1.Page.Margins.Left = 2;
            this.UltraGridPrintDocument1.Page.Margins.Right = 2;
            this.UltraGridPrintDocument1.Page.Margins.Top = 2;
            this.UltraGridPrintDocument1.PageBody.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.UltraGridPrintDocument1.PageBody.Margins.Bottom = 2;
            this.UltraGridPrintDocument1.PageBody.Margins.Left = 2;
            this.UltraGridPrintDocument1.PageBody.Margins.Right = 2;
            this.UltraGridPrintDocument1.PageBody.Margins.Top = 2;
            // 
            // ugDetalle
            // 
            Infragistics.Win.Appearance Appearance1 = new Infragistics.Win.Appearance();
            Appearance1.BackColor = SystemColors.Window;
            Appearance1.BorderColor = SystemColors.InactiveCaption;
            this.ugDetalle.DisplayLayout.Appearance = Appearance1;
            UltraGridBand UltraGridBand2 = new UltraGridBand("Band 0", -1);
            UltraGridColumn UltraGridColumn2 = new UltraGridColumn("Fecha");
            UltraGridColumn2.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance70 = new Infragistics.Win.Appearance();
            Appearance70.TextHAlignAsString = "Center";
            UltraGridColumn2.CellAppearance = Appearance70;
            UltraGridColumn2.Format = "dd/MM/yyyy HH:mm";
            UltraGridColumn2.Header.VisiblePosition = 2;
            UltraGridColumn2.Width = 100;
            UltraGridColumn UltraGridColumn12 = new UltraGridColumn("IdTipoComprobante");
            UltraGridColumn12.CellActivation = Activation.NoEdit;
            UltraGridColumn12.Header.Caption = "Comprobante";
            UltraGridColumn12.Header.VisiblePosition = 3;
            UltraGridColumn UltraGridColumn3 = new UltraGridColumn("Letra");
            UltraGridColumn3.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance71 = new Infragistics.Win.Appearance();
            Appearance71.TextHAlignAsString = "Center";
            UltraGridColumn3.CellAppearance = Appearance71;
            UltraGridColumn3.Header.Caption = "L.";
            UltraGridColumn3.Header.VisiblePosition = 4;
            UltraGridColumn3.Width = 20;
            UltraGridColumn UltraGridColumn16 = new UltraGridColumn("CentroEmisor");
            UltraGridColumn16.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance47 = new Infragistics.Win.Appearance();
            Appearance47.TextHAlignAsString = "Right";
            UltraGridColumn16.CellAppearance = Appearance47;
            UltraGridColumn16.Header.Caption = "Emisor";
            UltraGridColumn16.Header.VisiblePosition = 5;
            UltraGridColumn16.Width = 46;
            UltraGridColumn UltraGridColumn20 = new UltraGridColumn("NumeroComprobante");
            UltraGridColumn20.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance49 = new Infragistics.Win.Appearance();
            Appearance49.TextHAlignAsString = "Right";
            UltraGridColumn20.CellAppearance = Appearance49;
            UltraGridColumn20.Header.Caption = "Número";
            UltraGridColumn20.Header.VisiblePosition = 6;
            UltraGridColumn20.Width = 70;
            UltraGridColumn UltraGridColumn54 = new UltraGridColumn("NombreEmpleado");
            UltraGridColumn54.CellActivation = Activation.NoEdit;
            UltraGridColumn54.Header.Caption = "Vendedor";
            UltraGridColumn54.Header.VisiblePosition = 20;
            UltraGridColumn UltraGridColumn30 = new UltraGridColumn("IdCliente");
            UltraGridColumn30.CellActivation = Activation.NoEdit;
            UltraGridColumn30.Header.VisiblePosition = 21;
            UltraGridColumn30.Hidden = true;
            UltraGridColumn UltraGridColumn31 = new UltraGridColumn("NombreCliente");
            UltraGridColumn31.CellActivation = Activation.NoEdit;
            UltraGridColumn31.Header.Caption = "Nombre Cliente";
            UltraGridColumn31.Header.VisiblePosition = 13;
            UltraGridColumn31.Width = 174;
            UltraGridColumn UltraGridColumn38 = new UltraGridColumn("IdProducto");
            UltraGridColumn38.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance50 = new Infragistics.Win.Appearance();
            Appearance50.TextHAlignAsString = "Right";
            UltraGridColumn38.CellAppearance = Appearance50;
            UltraGridColumn38.Header.Caption = "Producto";
            UltraGridColumn38.Header.VisiblePosition = 7;
            UltraGridColumn38.Width = 120;
            UltraGridColumn UltraGridColumn39 = new UltraGridColumn("NombreProducto");
            UltraGridColumn39.CellActivation = Activation.NoEdit;
            UltraGridColumn39.Header.Caption = "Nombre Producto";
            UltraGridColumn39.Header.VisiblePosition = 8;
            UltraGridColumn39.Width = 219;
            UltraGridColumn UltraGridColumn40 = new UltraGridColumn("NombreMarca");
            UltraGridColumn40.CellActivation = Activation.NoEdit;
            UltraGridColumn40.Header.Caption = "Marca";
            UltraGridColumn40.Header.VisiblePosition = 23;
            UltraGridColumn40.Hidden = true;
            UltraGridColumn40.Width = 150;
            UltraGridColumn UltraGridColumn41 = new UltraGridColumn("NombreRubro");
            UltraGridColumn41.CellActivation = Activation.NoEdit;
            UltraGridColumn41.Header.Caption = "Rubro";
            UltraGridColumn41.Header.VisiblePosition = 24;
            UltraGridColumn41.Hidden = true;
            UltraGridColumn41.Width = 150;
            UltraGridColumn UltraGridColumn17 = new UltraGridColumn("Cantidad");
            UltraGridColumn17.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance51 = new Infragistics.Win.Appearance();
            Appearance51.TextHAlignAsString = "Right";
            UltraGridColumn17.CellAppearance = Appearance51;
            UltraGridColumn17.Format = "##,##0.00";
            UltraGridColumn17.Header.VisiblePosition = 25;
            UltraGridColumn17.Hidden = true;
            UltraGridColumn17.MaskInput = "{double:-9.2:c}";
            UltraGridColumn17.Width = 70;
            UltraGridColumn UltraGridColumn21 = new UltraGridColumn("PrecioNeto");
            UltraGridColumn21.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance52 = new Infragistics.Win.Appearance();
            Appearance52.TextHAlignAsString = "Right";
            UltraGridColumn21.CellAppearance = Appearance52;
            UltraGridColumn21.Format = "##,##0.00";
            UltraGridColumn21.Header.Caption = "l Neto";
            UltraGridColumn21.Header.VisiblePosition = 11;
            UltraGridColumn21.Hidden = true;
            UltraGridColumn21.MaskInput = "{double:-9.2:c}";
            UltraGridColumn21.Width = 70;
            UltraGridColumn UltraGridColumn22 = new UltraGridColumn("ImporteTotalNeto");
            UltraGridColumn22.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance53 = new Infragistics.Win.Appearance();
            Appearance53.TextHAlignAsString = "Right";
            UltraGridColumn22.CellAppearance = Appearance53;
            UltraGridColumn22.Format = "##,##0.00";
            UltraGridColumn22.Header.Caption = "Importe Total Neto";
            UltraGridColumn22.Header.VisiblePosition = 12;
            UltraGridColumn22.MaskInput = "{double:-9.2:c}";
            UltraGridColumn22.Width = 82;
            UltraGridColumn UltraGridColumn48 = new UltraGridColumn("IdUsuario");
            UltraGridColumn48.CellActivation = Activation.NoEdit;
            UltraGridColumn48.Header.Caption = "Usuario";
            UltraGridColumn48.Header.VisiblePosition = 26;
            UltraGridColumn48.Hidden = true;
            UltraGridColumn UltraGridColumn42 = new UltraGridColumn("TipoComprobanteAplicado");
            UltraGridColumn42.CellActivation = Activation.NoEdit;
            UltraGridColumn42.Header.Caption = "Comprob. A.";
            UltraGridColumn42.Header.VisiblePosition = 16;
            UltraGridColumn42.Hidden = true;
            UltraGridColumn UltraGridColumn43 = new UltraGridColumn("LetraAplicado");
            UltraGridColumn43.CellActivation = Activation.NoEdit;
            UltraGridColumn43.Header.Caption = "L.A.";
            UltraGridColumn43.Header.VisiblePosition = 17;
            UltraGridColumn43.Hidden = true;
            UltraGridColumn43.Width = 35;
            UltraGridColumn UltraGridColumn44 = new UltraGridColumn("CentroEmisorAplicado");
            UltraGridColumn44.CellActivation = Activation.NoEdit;
            UltraGridColumn44.Header.Caption = "Emisor A.";
            UltraGridColumn44.Header.VisiblePosition = 18;
            UltraGridColumn44.Hidden = true;
            UltraGridColumn44.Width = 55;
            UltraGridColumn UltraGridColumn45 = new UltraGridColumn("NumeroComprobanteAplicado");
            UltraGridColumn45.CellActivation = Activation.NoEdit;
            UltraGridColumn45.Header.Caption = "Número A.";
            UltraGridColumn45.Header.VisiblePosition = 19;
            UltraGridColumn45.Hidden = true;
            UltraGridColumn UltraGridColumn46 = new UltraGridColumn("FechaAplicado");
            UltraGridColumn46.CellActivation = Activation.NoEdit;
            UltraGridColumn46.Header.Caption = "Fecha A.";
            UltraGridColumn46.Header.VisiblePosition = 15;
            UltraGridColumn46.Hidden = true;
            UltraGridColumn UltraGridColumn23 = new UltraGridColumn("PorcComision");
            UltraGridColumn23.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance56 = new Infragistics.Win.Appearance();
            Appearance56.TextHAlignAsString = "Right";
            UltraGridColumn23.CellAppearance = Appearance56;
            UltraGridColumn23.Format = "##,##0.00";
            UltraGridColumn23.Header.Caption = "% Comision";
            UltraGridColumn23.Header.VisiblePosition = 27;
            UltraGridColumn23.Hidden = true;
            UltraGridColumn23.MaskInput = "{double:-9.2:c}";
            UltraGridColumn UltraGridColumn24 = new UltraGridColumn("Comision");
            UltraGridColumn24.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance57 = new Infragistics.Win.Appearance();
            Appearance57.TextHAlignAsString = "Right";
            UltraGridColumn24.CellAppearance = Appearance57;
            UltraGridColumn24.Format = "##,##0.00";
            UltraGridColumn24.Header.Caption = "Comisión";
            UltraGridColumn24.Header.VisiblePosition = 29;
            UltraGridColumn24.Hidden = true;
            UltraGridColumn24.MaskInput = "{double:-9.2:c}";
            UltraGridColumn UltraGridColumn29 = new UltraGridColumn("IdVendedor");
            UltraGridColumn29.CellActivation = Activation.NoEdit;
            UltraGridColumn29.Header.VisiblePosition = 28;
            UltraGridColumn29.Hidden = true;
            UltraGridColumn UltraGridColumn11 = new UltraGridColumn("Sel");
            UltraGridColumn11.CellClickAction = CellClickAction.Edit;
            UltraGridColumn11.Header.VisiblePosition = 0;
            UltraGridColumn11.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox;
            UltraGridColumn11.Width = 34;
            UltraGridColumn UltraGridColumn13 = new UltraGridColumn("Ver");
            UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always;
            UltraGridColumn13.CellActivation = Activation.NoEdit;
            UltraGridColumn13.Header.VisiblePosition = 1;
            UltraGridColumn13.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button;
            UltraGridColumn13.Width = 29;
            UltraGridColumn UltraGridColumn19 = new UltraGridColumn("ComisionRecalculada");
            UltraGridColumn19.CellActivation = Activation.NoEdit;
            UltraGridColumn19.Header.Caption = "Comisión Recalculada";
            UltraGridColumn19.Header.VisiblePosition = 22;
            UltraGridColumn19.Width = 74;
            UltraGridColumn UltraGridColumn15 = new UltraGridColumn("PorcDescuento");
            UltraGridColumn15.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance54 = new Infragistics.Win.Appearance();
            Appearance54.TextHAlignAsString = "Right";
            UltraGridColumn15.CellAppearance = Appearance54;
            UltraGridColumn15.Format = "N2";
            UltraGridColumn15.Header.Caption = "Desc %";
            UltraGridColumn15.Header.VisiblePosition = 10;
            UltraGridColumn15.MaskInput = "{double:-9.2:c}";
            UltraGridColumn UltraGridColumn14 = new UltraGridColumn("ImporteTotal");
            UltraGridColumn14.CellActivation = Activation.NoEdit;
            Infragistics.Win.Appearance Appearance55 = new Infragistics.Win.Appearance();
            Appearance55.TextHAlignAsString = "Right";
            UltraGridColumn14.CellAppearance = Appearance55;
            UltraGridColumn14.Format = "##,##0.00";
            UltraGridColumn14.Header.Caption = "Importe Total";
            UltraGridColumn14.Header.VisiblePosition = 9;
            UltraGridColumn UltraGridColumn47 = new UltraGridColumn("NombreCategoriaFiscal");
            UltraGridColumn47.CellActivation = Activation.NoEdit;
            UltraGridColumn47.Header.Caption = "Categoría Fiscal";
            UltraGridColumn47.Header.VisiblePosition = 14;
            UltraGridBand2.Columns.AddRange(new object[] { UltraGridColumn2, UltraGridColumn12, UltraGridColumn3, UltraGridColumn16, UltraGridColumn20, UltraGridColumn54, UltraGridColumn30, UltraGridColumn31, UltraGridColumn38, UltraGridColumn39,
            UltraGridColumn40, UltraGridColumn41, UltraGridColumn17, UltraGridColumn21, UltraGridColumn22, UltraGridColumn48, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn23, UltraGridColumn24,
            UltraGridColumn29, UltraGridColumn11, UltraGridColumn13, UltraGridColumn19, UltraGridColumn15, UltraGridColumn14, UltraGridColumn47});
            this.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand2);
            this.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            Infragistics.Win.Appearance Appearance74 = new Infragistics.Win.Appearance();
            Appearance74.BackColor = SystemColors.ActiveBorder;
            Appearance74.BackColor2 = SystemColors.ControlDark;
            Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            Appearance74.BorderColor = SystemColors.Window;
            this.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance74;
            Infragistics.Win.Appearance Appearance75 = new Infragistics.Win.Appearance();
            Appearance75.ForeColor = SystemColors.GrayText;
            this.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance75;
            this.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar.";
            Infragistics.Win.Appearance Appearance76 = new Infragistics.Win.Appearance();
            Appearance76.BackColor = SystemColors.ControlLightLight;
            Appearance76.BackColor2 = SystemColors.Control;
            Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            Appearance76.ForeColor = SystemColors.GrayText;
            this.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance76;
            this.ugDetalle.DisplayLayout.MaxColScrollRegions = 1;
            this.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1;
            Infragistics.Win.Appearance Appearance77 = new Infragistics.Win.Appearance();
            Appearance77.BackColor = SystemColors.Window;
            Appearance77.ForeColor = SystemColors.ControlText;
            this.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance77;
            Infragistics.Win.Appearance Appearance78 = new Infragistics.Win.Appearance();
            Appearance78.BackColor = SystemColors.Highlight;
            Appearance78.ForeColor = SystemColors.HighlightText;
            this.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance78;
            this.ugDetalle.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No;
            this.ugDetalle.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;
            this.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            Infragistics.Win.Appearance Appearance79 = new Infragistics.Win.Appearance();
            Appearance79.BackColor = SystemColors.Window;
            this.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance79;
            Infragistics.Win.Appearance Appearance80 = new Infragistics.Win.Appearance();
            Appearance80.BorderColor = Color.Silver;
            Appearance80.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance80;
            this.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
            this.ugDetalle.DisplayLayout.Override.CellPadding = 0;
            Infragistics.Win.Appearance Appearance81 = new Infragistics.Win.Appearance();
            Appearance81.BackColor = SystemColors.Control;
            Appearance81.BackColor2 = SystemColors.ControlDark;
            Appearance81.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            Appearance81.BorderColor = SystemColors.Window;
            this.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance81;
            Infragistics.Win.Appearance Appearance82 = new Infragistics.Win.Appearance();
            Appearance82.TextHAlignAsString = "Left";
            this.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance82;
            this.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed;
            Infragistics.Win.Appearance Appearance83 = new Infragistics.Win.Appearance();
            Appearance83.BackColor = SystemColors.Window;
            Appearance83.BorderColor = Color.Silver;
            this.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance83;
            this.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
            this.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows;
            Infragistics.Win.Appearance Appearance84 = new Infragistics.Win.Appearance();
            Appearance84.BackColor = SystemColors.ControlLight;
            this.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance84;
            this.ugDetalle.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True;
            this.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
            this.ugDetalle.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ugDetalle.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, Convert.ToByte(0));
            this.ugDetalle.Location = new Point(0, 0);
            this.ugDetalle.Name = "ugDetalle";
            this.ugDetalle.Size = new Size(984, 280);
            this.ugDetalle.TabIndex = 3;
            this.ugDetalle.ToolStripLabelRegistros = tssRegistros;
            this.ugDetalle.ToolStripMenuExpandir = null;
            this.tssRegistros.Name = "tssRegistros";
            this.tssRegistros.Size = new Size(64, 17);
            this.tssRegistros.Text = "0 Registros";
            // 
            // UltraPrintPreviewDialog1
            // 
            this.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.UltraPrintPreviewDialog1.Document = this.UltraGridPrintDocument1;
            this.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1";
            // 
            // stsStado
            // 
            this.stsStado.Items.AddRange(new System.Windows.Forms.ToolStripItem[] { this.tssInfo, this.tspBarra, this.tssRegistros });
            this.stsStado.Location = new Point(0, 539);
            this.stsStado.Name = "stsStado";
            this.stsStado.Size = new Size(984, 22);
            this.stsStado.TabIndex = 4;
            this.stsStado.Text = "statusStrip1";
            // 
            // tssInfo
            // 
            this.tssInfo.Name = "tssInfo";
            this.tssInfo.Size = new Size(905, 17);
            this.tssInfo.Spring = true;
            // 
            // tspBarra
            // 
            this.tspBarra.Name = "tspBarra";
            this.tspBarra.Size = new Size(100, 16);
            this.tspBarra.Style = ProgressBarStyle.Continuous;
            this.tspBarra.Visible = false;
            // 
            // txtSubtotal
            // 
            this.txtSubtotal.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.txtSubtotal.BindearPropiedadControl = null;
            this.txtSubtotal.BindearPropiedadEntidad = null;
            this.txtSubtotal.ForeColorFocus = Color.Red;
            this.txtSubtotal.ForeColorLostFocus = SystemColors.WindowText;
            this.txtSubtotal.Formato = "N2";
            this.txtSubtotal.IsDecimal = true;
            this.txtSubtotal.IsNumber = true;
            this.txtSubtotal.IsPK = false;
            this.txtSubtotal.IsRequired = false;
            this.txtSubtotal.Key = "";
            this.txtSubtotal.LabelAsoc = null;
            this.txtSubtotal.Location = new Point(759, 0);
            this.txtSubtotal.Name = "txtSubtotal";
            this.txtSubtotal.ReadOnly = true;
            this.txtSubtotal.Size = new Size(70, 20);
            this.txtSubtotal.TabIndex = 2;
            this.txtSubtotal.Text = "0.00";
            this.txtSubtotal.TextAlign = HorizontalAlignment.Right;
            this.txtSubtotal.Visible = false;
            // 
            // txtTotal
            // 
            this.txtTotal.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.txtTotal.BindearPropiedadControl = null;
            this.txtTotal.BindearPropiedadEntidad = null;
            this.txtTotal.ForeColorFocus = Color.Red;
            this.txtTotal.ForeColorLostFocus = SystemColors.WindowText;
            this.txtTotal.Formato = "N2";
            this.txtTotal.IsDecimal = false;
            this.txtTotal.IsNumber = false;
            this.txtTotal.IsPK = false;
            this.txtTotal.IsRequired = false;
            this.txtTotal.Key = "";
            this.txtTotal.LabelAsoc = null;
            this.txtTotal.Location = new Point(899, 0);
            this.txtTotal.Name = "txtTotal";
            this.txtTotal.ReadOnly = true;
            this.txtTotal.Size = new Size(70, 20);
            this.txtTotal.TabIndex = 3;
            this.txtTotal.Text = "0.00";
            this.txtTotal.TextAlign = HorizontalAlignment.Right;
            this.txtTotal.Visible = false;
            // 
            // lblTotales
            // 
            this.lblTotales.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.lblTotales.AutoSize = true;
            this.lblTotales.LabelAsoc = null;
            this.lblTotales.Location = new Point(708, 4);
            this.lblTotales.Name = "lblTotales";
            this.lblTotales.Size = new Size(45, 13);
            this.lblTotales.TabIndex = 1;
            this.lblTotales.Text = "Totales:";
            this.lblTotales.Visible = false;
            // 
            // tstBarra
            // 
            this.tstBarra.AllowItemReorder = true;
            this.tstBarra.ImageScalingSize = new Size(22, 22);
            this.tstBarra.Items.AddRange(new System.Windows.Forms.ToolStripItem[] { this.tsbRefrescar, this.ToolStripSeparator1, this.tsbGrabar, this.ToolStripSeparator2, this.tsbImprimir, this.toolStripSeparator3, this.tsddExportar, this.ToolStripSeparator4, this.tsbPreferencias, this.ToolStripSeparator5, this.tsbSalir });
            this.tstBarra.Location = new Point(0, 0);
            this.tstBarra.Name = "tstBarra";
            this.tstBarra.Size = new Size(984, 29);
            this.tstBarra.TabIndex = 5;
            this.tstBarra.Text = "toolStrip1";
            // 
            // tsbRefrescar
            // 
            this.tsbRefrescar.Image = My.Resources.Resources.refresh_32;
            this.tsbRefrescar.ImageTransparentColor = Color.Magenta;
            this.tsbRefrescar.Name = "tsbRefrescar";
            this.tsbRefrescar.Size = new Size(104, 26);
            this.tsbRefrescar.Text = "&Refrescar (F5)";
            // 
            // ToolStripSeparator1
            // 
            this.ToolStripSeparator1.Name = "ToolStripSeparator1";
            this.ToolStripSeparator1.Size = new Size(6, 29);
            // 
            // tsbGrabar
            // 
            this.tsbGrabar.Image = My.Resources.Resources.diskette_32;
            this.tsbGrabar.ImageTransparentColor = Color.Magenta;
            this.tsbGrabar.Name = "tsbGrabar";
            this.tsbGrabar.Size = new Size(91, 26);
            this.tsbGrabar.Text = "&Grabar (F4)";
            // 
            // ToolStripSeparator2
            // 
            this.ToolStripSeparator2.Name = "ToolStripSeparator2";
            this.ToolStripSeparator2.Size = new Size(6, 29);
            // 
            // tsbImprimir
            // 
            this.tsbImprimir.Image = My.Resources.Resources.printer_32;
            this.tsbImprimir.ImageTransparentColor = Color.Magenta;
            this.tsbImprimir.Name = "tsbImprimir";
            this.tsbImprimir.Size = new Size(79, 26);
            this.tsbImprimir.Text = "Imprimir";
            // 
            // toolStripSeparator3
            // 
            this.toolStripSeparator3.Name = "toolStripSeparator3";
            this.toolStripSeparator3.Size = new Size(6, 29);
            // 
            // tsddExportar
            // 
            this.tsddExportar.DisplayStyle = ToolStripItemDisplayStyle.Text;
            this.tsddExportar.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] { this.tsmiAExcel, this.tsmiAPDF });
            this.tsddExportar.ImageTransparentColor = Color.Magenta;
            this.tsddExportar.MergeAction = MergeAction.MatchOnly;
            this.tsddExportar.Name = "tsddExportar";
            this.tsddExportar.Size = new Size(63, 26);
            this.tsddExportar.Text = "Exportar";
            // 
            // tsmiAExcel
            // 
            this.tsmiAExcel.Image = My.Resources.Resources.excel;
            this.tsmiAExcel.Name = "tsmiAExcel";
            this.tsmiAExcel.Size = new Size(109, 22);
            this.tsmiAExcel.Text = "a Excel";
            // 
            // tsmiAPDF
            // 
            this.tsmiAPDF.Image = My.Resources.Resources.pdf_icon_16x16_26;
            this.tsmiAPDF.Name = "tsmiAPDF";
            this.tsmiAPDF.Size = new Size(109, 22);
            this.tsmiAPDF.Text = "a PDF";
            // 
            // ToolStripSeparator4
            // 
            this.ToolStripSeparator4.Name = "ToolStripSeparator4";
            this.ToolStripSeparator4.Size = new Size(6, 29);
            // 
            // tsbPreferencias
            // 
            this.tsbPreferencias.Image = My.Resources.Resources.window_ok_24;
            this.tsbPreferencias.ImageTransparentColor = Color.Magenta;
            this.tsbPreferencias.Name = "tsbPreferencias";
            this.tsbPreferencias.Size = new Size(97, 26);
            this.tsbPreferencias.Text = "&Preferencias";
            this.tsbPreferencias.ToolTipText = "Selector de Columnas";
            // 
            // ToolStripSeparator5
            // 
            this.ToolStripSeparator5.Name = "ToolStripSeparator5";
            this.ToolStripSeparator5.Size = new Size(6, 29);
            // 
            // tsbSalir
            // 
            this.tsbSalir.Image = My.Resources.Resources.close_b_32;
            this.tsbSalir.ImageTransparentColor = Color.Magenta;
            this.tsbSalir.Name = "tsbSalir";
            this.tsbSalir.Size = new Size(65, 26);
            this.tsbSalir.Text = "&Cerrar";
            this.tsbSalir.ToolTipText = "Cerrar el formulario";
            // 
            // grbConsultar
            // 
            this.grbConsultar.Controls.Add(this.TabControl1);
            this.grbConsultar.Dock = DockStyle.Top;
            this.grbConsultar.Location = new Point(0, 29);
            this.grbConsultar.Name = "grbConsultar";
            this.grbConsultar.Size = new Size(984, 166);
            this.grbConsultar.TabIndex = 0;
            this.grbConsultar.TabStop = false;
            // 
            // TabControl1
            // 
            this.TabControl1.Controls.Add(this.tbpFiltros);
            this.TabControl1.Controls.Add(this.tbpCalculo);
            this.TabControl1.Dock = DockStyle.Top;
            this.TabControl1.Location = new Point(3, 16);
            this.TabControl1.Name = "TabControl1";
            this.TabControl1.SelectedIndex = 0;
            this.TabControl1.Size = new Size(978, 149);
            this.TabControl1.TabIndex = 49;
            // 
            // tbpFiltros
            // 
            this.tbpFiltros.BackColor = SystemColors.Control;
            this.tbpFiltros.Controls.Add(this.chbCaja);
            this.tbpFiltros.Controls.Add(this.cmbCajas);
            this.tbpFiltros.Controls.Add(this.cmbAfectaCaja);
            this.tbpFiltros.Controls.Add(this.lblAfectaCaja);
            this.tbpFiltros.Controls.Add(this.cmbGrabaLibro);
            this.tbpFiltros.Controls.Add(this.lblGrabaLibro);
            this.tbpFiltros.Controls.Add(this.cmbVendedor);
            this.tbpFiltros.Controls.Add(this.chbNumero);
            this.tbpFiltros.Controls.Add(this.txtNumero);
            this.tbpFiltros.Controls.Add(this.lblComisionRecalculada);
            this.tbpFiltros.Controls.Add(this.cmbComisionRecalculada);
            this.tbpFiltros.Controls.Add(this.cmbListaPrecios);
            this.tbpFiltros.Controls.Add(this.chbListaPrecios);
            this.tbpFiltros.Controls.Add(this.cmbOrigenVendedor);
            this.tbpFiltros.Controls.Add(this.Label3);
            this.tbpFiltros.Controls.Add(this.chbConIVA);
            this.tbpFiltros.Controls.Add(this.cmbProdDescRec);
            this.tbpFiltros.Controls.Add(this.lblDesde);
            this.tbpFiltros.Controls.Add(this.lblHasta);
            this.tbpFiltros.Controls.Add(this.dtpDesde);
            this.tbpFiltros.Controls.Add(this.dtpHasta);
            this.tbpFiltros.Controls.Add(this.chkMesCompleto);
            this.tbpFiltros.Controls.Add(this.cmbTiposComprobantes);
            this.tbpFiltros.Controls.Add(this.bscProducto2);
            this.tbpFiltros.Controls.Add(this.bscCodigoProducto2);
            this.tbpFiltros.Controls.Add(this.chbVendedor);
            this.tbpFiltros.Controls.Add(this.bscCodigoCliente);
            this.tbpFiltros.Controls.Add(this.bscCliente);
            this.tbpFiltros.Controls.Add(this.chbCliente);
            this.tbpFiltros.Controls.Add(this.chbProducto);
            this.tbpFiltros.Controls.Add(this.chbTipoComprobante);
            this.tbpFiltros.Location = new Point(4, 22);
            this.tbpFiltros.Name = "tbpFiltros";
            this.tbpFiltros.Padding = new System.Windows.Forms.Padding(3);
            this.tbpFiltros.Size = new Size(970, 123);
            this.tbpFiltros.TabIndex = 0;
            this.tbpFiltros.Text = "Filtros (F11)";
            // 
            // chbCaja
            // 
            this.chbCaja.AutoSize = true;
            this.chbCaja.BindearPropiedadControl = null;
            this.chbCaja.BindearPropiedadEntidad = null;
            this.chbCaja.ForeColorFocus = Color.Red;
            this.chbCaja.ForeColorLostFocus = SystemColors.ControlText;
            this.chbCaja.IsPK = false;
            this.chbCaja.IsRequired = false;
            this.chbCaja.Key = null;
            this.chbCaja.LabelAsoc = null;
            this.chbCaja.Location = new Point(486, 96);
            this.chbCaja.Name = "chbCaja";
            this.chbCaja.Size = new Size(47, 17);
            this.chbCaja.TabIndex = 76;
            this.chbCaja.Text = "Caja";
            this.chbCaja.UseVisualStyleBackColor = true;
            // 
            // cmbCajas
            // 
            this.cmbCajas.BindearPropiedadControl = null;
            this.cmbCajas.BindearPropiedadEntidad = null;
            this.cmbCajas.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbCajas.Enabled = false;
            this.cmbCajas.ForeColorFocus = Color.Red;
            this.cmbCajas.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbCajas.FormattingEnabled = true;
            this.cmbCajas.IsPK = false;
            this.cmbCajas.IsRequired = false;
            this.cmbCajas.Key = null;
            this.cmbCajas.LabelAsoc = this.chbCaja;
            this.cmbCajas.Location = new Point(593, 94);
            this.cmbCajas.Name = "cmbCajas";
            this.cmbCajas.Size = new Size(134, 21);
            this.cmbCajas.SucursalesSeleccionadas = null;
            this.cmbCajas.TabIndex = 75;
            // 
            // cmbAfectaCaja
            // 
            this.cmbAfectaCaja.BindearPropiedadControl = null;
            this.cmbAfectaCaja.BindearPropiedadEntidad = null;
            this.cmbAfectaCaja.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbAfectaCaja.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, Convert.ToByte(0));
            this.cmbAfectaCaja.ForeColorFocus = Color.Red;
            this.cmbAfectaCaja.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbAfectaCaja.FormattingEnabled = true;
            this.cmbAfectaCaja.IsPK = false;
            this.cmbAfectaCaja.IsRequired = false;
            this.cmbAfectaCaja.Key = null;
            this.cmbAfectaCaja.LabelAsoc = this.lblAfectaCaja;
            this.cmbAfectaCaja.Location = new Point(811, 93);
            this.cmbAfectaCaja.Name = "cmbAfectaCaja";
            this.cmbAfectaCaja.Size = new Size(140, 21);
            this.cmbAfectaCaja.TabIndex = 58;
            // 
            // lblAfectaCaja
            // 
            this.lblAfectaCaja.AutoSize = true;
            this.lblAfectaCaja.LabelAsoc = null;
            this.lblAfectaCaja.Location = new Point(744, 97);
            this.lblAfectaCaja.Name = "lblAfectaCaja";
            this.lblAfectaCaja.Size = new Size(62, 13);
            this.lblAfectaCaja.TabIndex = 57;
            this.lblAfectaCaja.Text = "Afecta Caja";
            // 
            // cmbGrabaLibro
            // 
            this.cmbGrabaLibro.BindearPropiedadControl = null;
            this.cmbGrabaLibro.BindearPropiedadEntidad = null;
            this.cmbGrabaLibro.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbGrabaLibro.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, Convert.ToByte(0));
            this.cmbGrabaLibro.ForeColorFocus = Color.Red;
            this.cmbGrabaLibro.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbGrabaLibro.FormattingEnabled = true;
            this.cmbGrabaLibro.IsPK = false;
            this.cmbGrabaLibro.IsRequired = false;
            this.cmbGrabaLibro.Key = null;
            this.cmbGrabaLibro.LabelAsoc = this.lblGrabaLibro;
            this.cmbGrabaLibro.Location = new Point(395, 94);
            this.cmbGrabaLibro.Name = "cmbGrabaLibro";
            this.cmbGrabaLibro.Size = new Size(83, 21);
            this.cmbGrabaLibro.TabIndex = 56;
            // 
            // lblGrabaLibro
            // 
            this.lblGrabaLibro.AutoSize = true;
            this.lblGrabaLibro.LabelAsoc = null;
            this.lblGrabaLibro.Location = new Point(325, 98);
            this.lblGrabaLibro.Name = "lblGrabaLibro";
            this.lblGrabaLibro.Size = new Size(68, 13);
            this.lblGrabaLibro.TabIndex = 55;
            this.lblGrabaLibro.Text = "Graban Libro";
            // 
            // cmbVendedor
            // 
            this.cmbVendedor.BindearPropiedadControl = null;
            this.cmbVendedor.BindearPropiedadEntidad = null;
            this.cmbVendedor.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbVendedor.Enabled = false;
            this.cmbVendedor.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, Convert.ToByte(0));
            this.cmbVendedor.ForeColorFocus = Color.Red;
            this.cmbVendedor.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbVendedor.FormattingEnabled = true;
            this.cmbVendedor.IsPK = false;
            this.cmbVendedor.IsRequired = false;
            this.cmbVendedor.Key = null;
            this.cmbVendedor.LabelAsoc = null;
            this.cmbVendedor.Location = new Point(593, 13);
            this.cmbVendedor.Name = "cmbVendedor";
            this.cmbVendedor.Size = new Size(134, 21);
            this.cmbVendedor.TabIndex = 6;
            // 
            // chbNumero
            // 
            this.chbNumero.AutoSize = true;
            this.chbNumero.BindearPropiedadControl = null;
            this.chbNumero.BindearPropiedadEntidad = null;
            this.chbNumero.ForeColorFocus = Color.Red;
            this.chbNumero.ForeColorLostFocus = SystemColors.ControlText;
            this.chbNumero.IsPK = false;
            this.chbNumero.IsRequired = false;
            this.chbNumero.Key = null;
            this.chbNumero.LabelAsoc = null;
            this.chbNumero.Location = new Point(744, 68);
            this.chbNumero.Name = "chbNumero";
            this.chbNumero.Size = new Size(63, 17);
            this.chbNumero.TabIndex = 53;
            this.chbNumero.Text = "Numero";
            this.chbNumero.UseVisualStyleBackColor = true;
            // 
            // txtNumero
            // 
            this.txtNumero.BindearPropiedadControl = null;
            this.txtNumero.BindearPropiedadEntidad = null;
            this.txtNumero.Enabled = false;
            this.txtNumero.ForeColorFocus = Color.Red;
            this.txtNumero.ForeColorLostFocus = SystemColors.WindowText;
            this.txtNumero.Formato = "##0";
            this.txtNumero.IsDecimal = false;
            this.txtNumero.IsNumber = true;
            this.txtNumero.IsPK = false;
            this.txtNumero.IsRequired = false;
            this.txtNumero.Key = "";
            this.txtNumero.LabelAsoc = null;
            this.txtNumero.Location = new Point(813, 67);
            this.txtNumero.MaxLength = 8;
            this.txtNumero.Name = "txtNumero";
            this.txtNumero.Size = new Size(59, 20);
            this.txtNumero.TabIndex = 54;
            this.txtNumero.TextAlign = HorizontalAlignment.Right;
            // 
            // lblComisionRecalculada
            // 
            this.lblComisionRecalculada.AutoSize = true;
            this.lblComisionRecalculada.LabelAsoc = null;
            this.lblComisionRecalculada.Location = new Point(742, 43);
            this.lblComisionRecalculada.Name = "lblComisionRecalculada";
            this.lblComisionRecalculada.Size = new Size(112, 13);
            this.lblComisionRecalculada.TabIndex = 51;
            this.lblComisionRecalculada.Text = "Comisión Recalculada";
            // 
            // cmbComisionRecalculada
            // 
            this.cmbComisionRecalculada.BindearPropiedadControl = null;
            this.cmbComisionRecalculada.BindearPropiedadEntidad = null;
            this.cmbComisionRecalculada.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbComisionRecalculada.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, Convert.ToByte(0));
            this.cmbComisionRecalculada.ForeColorFocus = Color.Red;
            this.cmbComisionRecalculada.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbComisionRecalculada.FormattingEnabled = true;
            this.cmbComisionRecalculada.IsPK = false;
            this.cmbComisionRecalculada.IsRequired = false;
            this.cmbComisionRecalculada.Key = null;
            this.cmbComisionRecalculada.LabelAsoc = this.lblComisionRecalculada;
            this.cmbComisionRecalculada.Location = new Point(860, 39);
            this.cmbComisionRecalculada.Name = "cmbComisionRecalculada";
            this.cmbComisionRecalculada.Size = new Size(91, 21);
            this.cmbComisionRecalculada.TabIndex = 52;
            // 
            // cmbListaPrecios
            // 
            this.cmbListaPrecios.BindearPropiedadControl = null;
            this.cmbListaPrecios.BindearPropiedadEntidad = null;
            this.cmbListaPrecios.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbListaPrecios.Enabled = false;
            this.cmbListaPrecios.ForeColorFocus = Color.Red;
            this.cmbListaPrecios.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbListaPrecios.FormattingEnabled = true;
            this.cmbListaPrecios.IsPK = false;
            this.cmbListaPrecios.IsRequired = false;
            this.cmbListaPrecios.Key = null;
            this.cmbListaPrecios.LabelAsoc = null;
            this.cmbListaPrecios.Location = new Point(593, 39);
            this.cmbListaPrecios.Name = "cmbListaPrecios";
            this.cmbListaPrecios.Size = new Size(134, 21);
            this.cmbListaPrecios.TabIndex = 50;
            // 
            // chbListaPrecios
            // 
            this.chbListaPrecios.AutoSize = true;
            this.chbListaPrecios.BindearPropiedadControl = null;
            this.chbListaPrecios.BindearPropiedadEntidad = null;
            this.chbListaPrecios.ForeColorFocus = Color.Red;
            this.chbListaPrecios.ForeColorLostFocus = SystemColors.ControlText;
            this.chbListaPrecios.IsPK = false;
            this.chbListaPrecios.IsRequired = false;
            this.chbListaPrecios.Key = null;
            this.chbListaPrecios.LabelAsoc = null;
            this.chbListaPrecios.Location = new Point(486, 42);
            this.chbListaPrecios.Name = "chbListaPrecios";
            this.chbListaPrecios.Size = new Size(101, 17);
            this.chbListaPrecios.TabIndex = 49;
            this.chbListaPrecios.Text = "Lista de Precios";
            this.chbListaPrecios.UseVisualStyleBackColor = true;
            // 
            // cmbOrigenVendedor
            // 
            this.cmbOrigenVendedor.BindearPropiedadControl = null;
            this.cmbOrigenVendedor.BindearPropiedadEntidad = null;
            this.cmbOrigenVendedor.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbOrigenVendedor.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, Convert.ToByte(0));
            this.cmbOrigenVendedor.ForeColorFocus = Color.Red;
            this.cmbOrigenVendedor.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbOrigenVendedor.FormattingEnabled = true;
            this.cmbOrigenVendedor.IsPK = false;
            this.cmbOrigenVendedor.IsRequired = false;
            this.cmbOrigenVendedor.Key = null;
            this.cmbOrigenVendedor.LabelAsoc = null;
            this.cmbOrigenVendedor.Location = new Point(628, 13);
            this.cmbOrigenVendedor.Name = "cmbOrigenVendedor";
            this.cmbOrigenVendedor.Size = new Size(83, 21);
            this.cmbOrigenVendedor.TabIndex = 7;
            this.cmbOrigenVendedor.Visible = false;
            // 
            // Label3
            // 
            this.Label3.AutoSize = true;
            this.Label3.LabelAsoc = null;
            this.Label3.Location = new Point(742, 19);
            this.Label3.Name = "Label3";
            this.Label3.Size = new Size(43, 13);
            this.Label3.TabIndex = 31;
            this.Label3.Text = "Desc %";
            // 
            // chbConIVA
            // 
            this.chbConIVA.AutoSize = true;
            this.chbConIVA.BindearPropiedadControl = null;
            this.chbConIVA.BindearPropiedadEntidad = null;
            this.chbConIVA.ForeColorFocus = Color.Red;
            this.chbConIVA.ForeColorLostFocus = SystemColors.ControlText;
            this.chbConIVA.IsPK = false;
            this.chbConIVA.IsRequired = false;
            this.chbConIVA.Key = null;
            this.chbConIVA.LabelAsoc = null;
            this.chbConIVA.Location = new Point(892, 68);
            this.chbConIVA.Margin = new System.Windows.Forms.Padding(0);
            this.chbConIVA.Name = "chbConIVA";
            this.chbConIVA.Size = new Size(65, 17);
            this.chbConIVA.TabIndex = 48;
            this.chbConIVA.Text = "Con IVA";
            this.chbConIVA.UseVisualStyleBackColor = true;
            this.chbConIVA.Visible = false;
            // 
            // cmbProdDescRec
            // 
            this.cmbProdDescRec.BindearPropiedadControl = null;
            this.cmbProdDescRec.BindearPropiedadEntidad = null;
            this.cmbProdDescRec.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbProdDescRec.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, Convert.ToByte(0));
            this.cmbProdDescRec.ForeColorFocus = Color.Red;
            this.cmbProdDescRec.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbProdDescRec.FormattingEnabled = true;
            this.cmbProdDescRec.IsPK = false;
            this.cmbProdDescRec.IsRequired = false;
            this.cmbProdDescRec.Key = null;
            this.cmbProdDescRec.LabelAsoc = null;
            this.cmbProdDescRec.Location = new Point(790, 14);
            this.cmbProdDescRec.Name = "cmbProdDescRec";
            this.cmbProdDescRec.Size = new Size(161, 21);
            this.cmbProdDescRec.TabIndex = 32;
            // 
            // lblDesde
            // 
            this.lblDesde.AutoSize = true;
            this.lblDesde.LabelAsoc = null;
            this.lblDesde.Location = new Point(99, 17);
            this.lblDesde.Name = "lblDesde";
            this.lblDesde.Size = new Size(15, 13);
            this.lblDesde.TabIndex = 1;
            this.lblDesde.Text = "D";
            // 
            // lblHasta
            // 
            this.lblHasta.AutoSize = true;
            this.lblHasta.LabelAsoc = null;
            this.lblHasta.Location = new Point(251, 17);
            this.lblHasta.Name = "lblHasta";
            this.lblHasta.Size = new Size(15, 13);
            this.lblHasta.TabIndex = 3;
            this.lblHasta.Text = "H";
            // 
            // dtpDesde
            // 
            this.dtpDesde.BindearPropiedadControl = null;
            this.dtpDesde.BindearPropiedadEntidad = null;
            this.dtpDesde.CustomFormat = "dd/MM/yyyy HH:mm";
            this.dtpDesde.ForeColorFocus = Color.Red;
            this.dtpDesde.ForeColorLostFocus = SystemColors.WindowText;
            this.dtpDesde.Format = DateTimePickerFormat.Custom;
            this.dtpDesde.IsPK = false;
            this.dtpDesde.IsRequired = false;
            this.dtpDesde.Key = "";
            this.dtpDesde.LabelAsoc = this.lblDesde;
            this.dtpDesde.Location = new Point(117, 13);
            this.dtpDesde.Name = "dtpDesde";
            this.dtpDesde.Size = new Size(129, 20);
            this.dtpDesde.TabIndex = 2;
            // 
            // dtpHasta
            // 
            this.dtpHasta.BindearPropiedadControl = null;
            this.dtpHasta.BindearPropiedadEntidad = null;
            this.dtpHasta.CustomFormat = "dd/MM/yyyy HH:mm";
            this.dtpHasta.ForeColorFocus = Color.Red;
            this.dtpHasta.ForeColorLostFocus = SystemColors.WindowText;
            this.dtpHasta.Format = DateTimePickerFormat.Custom;
            this.dtpHasta.IsPK = false;
            this.dtpHasta.IsRequired = false;
            this.dtpHasta.Key = "";
            this.dtpHasta.LabelAsoc = this.lblHasta;
            this.dtpHasta.Location = new Point(269, 13);
            this.dtpHasta.Name = "dtpHasta";
            this.dtpHasta.Size = new Size(128, 20);
            this.dtpHasta.TabIndex = 4;
            // 
            // chkMesCompleto
            // 
            this.chkMesCompleto.AutoSize = true;
            this.chkMesCompleto.BindearPropiedadControl = null;
            this.chkMesCompleto.BindearPropiedadEntidad = null;
            this.chkMesCompleto.ForeColorFocus = Color.Red;
            this.chkMesCompleto.ForeColorLostFocus = SystemColors.ControlText;
            this.chkMesCompleto.IsPK = false;
            this.chkMesCompleto.IsRequired = false;
            this.chkMesCompleto.Key = null;
            this.chkMesCompleto.LabelAsoc = null;
            this.chkMesCompleto.Location = new Point(3, 15);
            this.chkMesCompleto.Name = "chkMesCompleto";
            this.chkMesCompleto.Size = new Size(93, 17);
            this.chkMesCompleto.TabIndex = 0;
            this.chkMesCompleto.Text = "Mes Completo";
            this.chkMesCompleto.UseVisualStyleBackColor = true;
            // 
            // cmbTiposComprobantes
            // 
            this.cmbTiposComprobantes.BindearPropiedadControl = null;
            this.cmbTiposComprobantes.BindearPropiedadEntidad = null;
            this.cmbTiposComprobantes.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbTiposComprobantes.Enabled = false;
            this.cmbTiposComprobantes.Font = new Font("Microsoft Sans Serif", 8.25f);
            this.cmbTiposComprobantes.ForeColorFocus = Color.Red;
            this.cmbTiposComprobantes.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbTiposComprobantes.FormattingEnabled = true;
            this.cmbTiposComprobantes.IsPK = false;
            this.cmbTiposComprobantes.IsRequired = false;
            this.cmbTiposComprobantes.ItemHeight = 13;
            this.cmbTiposComprobantes.Key = null;
            this.cmbTiposComprobantes.LabelAsoc = null;
            this.cmbTiposComprobantes.Location = new Point(593, 66);
            this.cmbTiposComprobantes.Name = "cmbTiposComprobantes";
            this.cmbTiposComprobantes.Size = new Size(134, 21);
            this.cmbTiposComprobantes.TabIndex = 11;
            // 
            // bscProducto2
            // 
            this.bscProducto2.ActivarFiltroEnGrilla = true;
            this.bscProducto2.BindearPropiedadControl = null;
            this.bscProducto2.BindearPropiedadEntidad = null;
            this.bscProducto2.ConfigBuscador = null;
            this.bscProducto2.Datos = null;
            this.bscProducto2.FilaDevuelta = null;
            this.bscProducto2.ForeColorFocus = Color.Red;
            this.bscProducto2.ForeColorLostFocus = SystemColors.ControlText;
            this.bscProducto2.IsDecimal = false;
            this.bscProducto2.IsNumber = false;
            this.bscProducto2.IsPK = false;
            this.bscProducto2.IsRequired = false;
            this.bscProducto2.Key = "";
            this.bscProducto2.LabelAsoc = null;
            this.bscProducto2.Location = new Point(202, 39);
            this.bscProducto2.MaxLengh = "32767";
            this.bscProducto2.Name = "bscProducto2";
            this.bscProducto2.Permitido = false;
            this.bscProducto2.PermitidoNoBackColor = Color.FromArgb(Convert.ToInt32(248), Convert.ToInt32(248), Convert.ToInt32(248));
            this.bscProducto2.PermitidoNoForeColor = Color.Black;
            this.bscProducto2.PermitidoSiBackColor = Color.White;
            this.bscProducto2.PermitidoSiForeColor = Color.Black;
            this.bscProducto2.Selecciono = false;
            this.bscProducto2.Size = new Size(282, 20);
            this.bscProducto2.TabIndex = 22;
            // 
            // bscCodigoProducto2
            // 
            this.bscCodigoProducto2.ActivarFiltroEnGrilla = true;
            this.bscCodigoProducto2.BindearPropiedadControl = null;
            this.bscCodigoProducto2.BindearPropiedadEntidad = null;
            this.bscCodigoProducto2.ConfigBuscador = null;
            this.bscCodigoProducto2.Datos = null;
            this.bscCodigoProducto2.FilaDevuelta = null;
            this.bscCodigoProducto2.ForeColorFocus = Color.Red;
            this.bscCodigoProducto2.ForeColorLostFocus = SystemColors.ControlText;
            this.bscCodigoProducto2.IsDecimal = false;
            this.bscCodigoProducto2.IsNumber = false;
            this.bscCodigoProducto2.IsPK = false;
            this.bscCodigoProducto2.IsRequired = false;
            this.bscCodigoProducto2.Key = "";
            this.bscCodigoProducto2.LabelAsoc = null;
            this.bscCodigoProducto2.Location = new Point(73, 39);
            this.bscCodigoProducto2.MaxLengh = "32767";
            this.bscCodigoProducto2.Name = "bscCodigoProducto2";
            this.bscCodigoProducto2.Permitido = false;
            this.bscCodigoProducto2.PermitidoNoBackColor = Color.FromArgb(Convert.ToInt32(248), Convert.ToInt32(248), Convert.ToInt32(248));
            this.bscCodigoProducto2.PermitidoNoForeColor = Color.Black;
            this.bscCodigoProducto2.PermitidoSiBackColor = Color.White;
            this.bscCodigoProducto2.PermitidoSiForeColor = Color.Black;
            this.bscCodigoProducto2.Selecciono = false;
            this.bscCodigoProducto2.Size = new Size(123, 20);
            this.bscCodigoProducto2.TabIndex = 21;
            // 
            // chbVendedor
            // 
            this.chbVendedor.AutoSize = true;
            this.chbVendedor.BindearPropiedadControl = null;
            this.chbVendedor.BindearPropiedadEntidad = null;
            this.chbVendedor.ForeColorFocus = Color.Red;
            this.chbVendedor.ForeColorLostFocus = SystemColors.ControlText;
            this.chbVendedor.IsPK = false;
            this.chbVendedor.IsRequired = false;
            this.chbVendedor.Key = null;
            this.chbVendedor.LabelAsoc = null;
            this.chbVendedor.Location = new Point(486, 17);
            this.chbVendedor.Name = "chbVendedor";
            this.chbVendedor.Size = new Size(72, 17);
            this.chbVendedor.TabIndex = 5;
            this.chbVendedor.Text = "Vendedor";
            this.chbVendedor.UseVisualStyleBackColor = true;
            // 
            // bscCodigoCliente
            // 
            this.bscCodigoCliente.ActivarFiltroEnGrilla = true;
            this.bscCodigoCliente.BindearPropiedadControl = null;
            this.bscCodigoCliente.BindearPropiedadEntidad = null;
            this.bscCodigoCliente.ConfigBuscador = null;
            this.bscCodigoCliente.Datos = null;
            this.bscCodigoCliente.FilaDevuelta = null;
            this.bscCodigoCliente.ForeColorFocus = Color.Red;
            this.bscCodigoCliente.ForeColorLostFocus = SystemColors.ControlText;
            this.bscCodigoCliente.IsDecimal = false;
            this.bscCodigoCliente.IsNumber = false;
            this.bscCodigoCliente.IsPK = false;
            this.bscCodigoCliente.IsRequired = false;
            this.bscCodigoCliente.Key = "";
            this.bscCodigoCliente.LabelAsoc = null;
            this.bscCodigoCliente.Location = new Point(73, 66);
            this.bscCodigoCliente.MaxLengh = "32767";
            this.bscCodigoCliente.Name = "bscCodigoCliente";
            this.bscCodigoCliente.Permitido = false;
            this.bscCodigoCliente.PermitidoNoBackColor = Color.FromArgb(Convert.ToInt32(248), Convert.ToInt32(248), Convert.ToInt32(248));
            this.bscCodigoCliente.PermitidoNoForeColor = Color.Black;
            this.bscCodigoCliente.PermitidoSiBackColor = Color.White;
            this.bscCodigoCliente.PermitidoSiForeColor = Color.Black;
            this.bscCodigoCliente.Selecciono = false;
            this.bscCodigoCliente.Size = new Size(123, 23);
            this.bscCodigoCliente.TabIndex = 34;
            // 
            // bscCliente
            // 
            this.bscCliente.ActivarFiltroEnGrilla = true;
            this.bscCliente.AutoSize = true;
            this.bscCliente.BindearPropiedadControl = null;
            this.bscCliente.BindearPropiedadEntidad = null;
            this.bscCliente.ConfigBuscador = null;
            this.bscCliente.Datos = null;
            this.bscCliente.FilaDevuelta = null;
            this.bscCliente.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, Convert.ToByte(0));
            this.bscCliente.ForeColorFocus = Color.Red;
            this.bscCliente.ForeColorLostFocus = SystemColors.ControlText;
            this.bscCliente.IsDecimal = false;
            this.bscCliente.IsNumber = false;
            this.bscCliente.IsPK = false;
            this.bscCliente.IsRequired = false;
            this.bscCliente.Key = "";
            this.bscCliente.LabelAsoc = null;
            this.bscCliente.Location = new Point(202, 66);
            this.bscCliente.Margin = new System.Windows.Forms.Padding(4);
            this.bscCliente.MaxLengh = "32767";
            this.bscCliente.Name = "bscCliente";
            this.bscCliente.Permitido = false;
            this.bscCliente.PermitidoNoBackColor = Color.FromArgb(Convert.ToInt32(248), Convert.ToInt32(248), Convert.ToInt32(248));
            this.bscCliente.PermitidoNoForeColor = Color.Black;
            this.bscCliente.PermitidoSiBackColor = Color.White;
            this.bscCliente.PermitidoSiForeColor = Color.Black;
            this.bscCliente.Selecciono = false;
            this.bscCliente.Size = new Size(282, 23);
            this.bscCliente.TabIndex = 35;
            // 
            // chbCliente
            // 
            this.chbCliente.AutoSize = true;
            this.chbCliente.BindearPropiedadControl = null;
            this.chbCliente.BindearPropiedadEntidad = null;
            this.chbCliente.ForeColorFocus = Color.Red;
            this.chbCliente.ForeColorLostFocus = SystemColors.ControlText;
            this.chbCliente.IsPK = false;
            this.chbCliente.IsRequired = false;
            this.chbCliente.Key = null;
            this.chbCliente.LabelAsoc = null;
            this.chbCliente.Location = new Point(3, 66);
            this.chbCliente.Name = "chbCliente";
            this.chbCliente.Size = new Size(58, 17);
            this.chbCliente.TabIndex = 33;
            this.chbCliente.Text = "Cliente";
            this.chbCliente.UseVisualStyleBackColor = true;
            // 
            // chbProducto
            // 
            this.chbProducto.AutoSize = true;
            this.chbProducto.BindearPropiedadControl = null;
            this.chbProducto.BindearPropiedadEntidad = null;
            this.chbProducto.ForeColorFocus = Color.Red;
            this.chbProducto.ForeColorLostFocus = SystemColors.ControlText;
            this.chbProducto.IsPK = false;
            this.chbProducto.IsRequired = false;
            this.chbProducto.Key = null;
            this.chbProducto.LabelAsoc = null;
            this.chbProducto.Location = new Point(3, 42);
            this.chbProducto.Name = "chbProducto";
            this.chbProducto.Size = new Size(69, 17);
            this.chbProducto.TabIndex = 20;
            this.chbProducto.Text = "Producto";
            this.chbProducto.UseVisualStyleBackColor = true;
            // 
            // chbTipoComprobante
            // 
            this.chbTipoComprobante.AutoSize = true;
            this.chbTipoComprobante.BindearPropiedadControl = null;
            this.chbTipoComprobante.BindearPropiedadEntidad = null;
            this.chbTipoComprobante.ForeColorFocus = Color.Red;
            this.chbTipoComprobante.ForeColorLostFocus = SystemColors.ControlText;
            this.chbTipoComprobante.IsPK = false;
            this.chbTipoComprobante.IsRequired = false;
            this.chbTipoComprobante.Key = null;
            this.chbTipoComprobante.LabelAsoc = null;
            this.chbTipoComprobante.Location = new Point(486, 68);
            this.chbTipoComprobante.Name = "chbTipoComprobante";
            this.chbTipoComprobante.Size = new Size(113, 17);
            this.chbTipoComprobante.TabIndex = 10;
            this.chbTipoComprobante.Text = "Tipo Comprobante";
            this.chbTipoComprobante.UseVisualStyleBackColor = true;
            // 
            // tbpCalculo
            // 
            this.tbpCalculo.BackColor = SystemColors.Control;
            this.tbpCalculo.Controls.Add(this.lblPorcPrecioFabrica);
            this.tbpCalculo.Controls.Add(this.txtCoeficiente);
            this.tbpCalculo.Controls.Add(this.btnCalcular);
            this.tbpCalculo.Controls.Add(this.grpRedondeo);
            this.tbpCalculo.Controls.Add(this.Label1);
            this.tbpCalculo.Location = new Point(4, 22);
            this.tbpCalculo.Name = "tbpCalculo";
            this.tbpCalculo.Padding = new System.Windows.Forms.Padding(3);
            this.tbpCalculo.Size = new Size(970, 123);
            this.tbpCalculo.TabIndex = 1;
            this.tbpCalculo.Text = "Cálculos (F12)";
            // 
            // lblPorcPrecioFabrica
            // 
            this.lblPorcPrecioFabrica.AutoSize = true;
            this.lblPorcPrecioFabrica.LabelAsoc = null;
            this.lblPorcPrecioFabrica.Location = new Point(141, 18);
            this.lblPorcPrecioFabrica.Name = "lblPorcPrecioFabrica";
            this.lblPorcPrecioFabrica.Size = new Size(15, 13);
            this.lblPorcPrecioFabrica.TabIndex = 7;
            this.lblPorcPrecioFabrica.Text = "%";
            // 
            // txtCoeficiente
            // 
            this.txtCoeficiente.BindearPropiedadControl = null;
            this.txtCoeficiente.BindearPropiedadEntidad = null;
            this.txtCoeficiente.ForeColorFocus = Color.Red;
            this.txtCoeficiente.ForeColorLostFocus = SystemColors.WindowText;
            this.txtCoeficiente.Formato = "##0.00";
            this.txtCoeficiente.IsDecimal = true;
            this.txtCoeficiente.IsNumber = true;
            this.txtCoeficiente.IsPK = false;
            this.txtCoeficiente.IsRequired = false;
            this.txtCoeficiente.Key = "";
            this.txtCoeficiente.LabelAsoc = this.lblPorcPrecioFabrica;
            this.txtCoeficiente.Location = new Point(72, 14);
            this.txtCoeficiente.MaxLength = 5;
            this.txtCoeficiente.Name = "txtCoeficiente";
            this.txtCoeficiente.Size = new Size(68, 20);
            this.txtCoeficiente.TabIndex = 6;
            this.txtCoeficiente.Text = "0.00";
            this.txtCoeficiente.TextAlign = HorizontalAlignment.Right;
            // 
            // btnCalcular
            // 
            this.btnCalcular.Image = My.Resources.Resources.calculator;
            this.btnCalcular.ImageAlign = ContentAlignment.MiddleLeft;
            this.btnCalcular.Location = new Point(269, 35);
            this.btnCalcular.Name = "btnCalcular";
            this.btnCalcular.Size = new Size(103, 40);
            this.btnCalcular.TabIndex = 5;
            this.btnCalcular.Text = "Ca&lcular (F8)";
            this.btnCalcular.TextAlign = ContentAlignment.MiddleRight;
            this.btnCalcular.UseVisualStyleBackColor = true;
            // 
            // grpRedondeo
            // 
            this.grpRedondeo.Controls.Add(this.txtEnteroPrecioVentaBaseRedondeo);
            this.grpRedondeo.Controls.Add(this.txtEnteroPrecioVenta);
            this.grpRedondeo.Controls.Add(this.radEnteroPrecioVenta);
            this.grpRedondeo.Controls.Add(this.txtRedondeoPrecioVenta);
            this.grpRedondeo.Controls.Add(this.chbAjusteA);
            this.grpRedondeo.Controls.Add(this.radRedondeoPrecioVenta);
            this.grpRedondeo.Controls.Add(this.txtAjusteA);
            this.grpRedondeo.Controls.Add(this.lblEnteroPrecioVentaBaseRedondeo);
            this.grpRedondeo.Location = new Point(6, 41);
            this.grpRedondeo.Name = "grpRedondeo";
            this.grpRedondeo.Size = new Size(244, 69);
            this.grpRedondeo.TabIndex = 4;
            this.grpRedondeo.TabStop = false;
            this.grpRedondeo.Text = "Redondeo";
            // 
            // txtEnteroPrecioVentaBaseRedondeo
            // 
            this.txtEnteroPrecioVentaBaseRedondeo.BindearPropiedadControl = null;
            this.txtEnteroPrecioVentaBaseRedondeo.BindearPropiedadEntidad = null;
            this.txtEnteroPrecioVentaBaseRedondeo.ForeColorFocus = Color.Red;
            this.txtEnteroPrecioVentaBaseRedondeo.ForeColorLostFocus = SystemColors.WindowText;
            this.txtEnteroPrecioVentaBaseRedondeo.Formato = "0";
            this.txtEnteroPrecioVentaBaseRedondeo.IsDecimal = false;
            this.txtEnteroPrecioVentaBaseRedondeo.IsNumber = true;
            this.txtEnteroPrecioVentaBaseRedondeo.IsPK = false;
            this.txtEnteroPrecioVentaBaseRedondeo.IsRequired = false;
            this.txtEnteroPrecioVentaBaseRedondeo.Key = "";
            this.txtEnteroPrecioVentaBaseRedondeo.LabelAsoc = null;
            this.txtEnteroPrecioVentaBaseRedondeo.Location = new Point(196, 41);
            this.txtEnteroPrecioVentaBaseRedondeo.MaxLength = 5;
            this.txtEnteroPrecioVentaBaseRedondeo.Name = "txtEnteroPrecioVentaBaseRedondeo";
            this.txtEnteroPrecioVentaBaseRedondeo.Size = new Size(31, 20);
            this.txtEnteroPrecioVentaBaseRedondeo.TabIndex = 7;
            this.txtEnteroPrecioVentaBaseRedondeo.Text = "10";
            this.txtEnteroPrecioVentaBaseRedondeo.TextAlign = HorizontalAlignment.Center;
            // 
            // txtEnteroPrecioVenta
            // 
            this.txtEnteroPrecioVenta.BindearPropiedadControl = null;
            this.txtEnteroPrecioVenta.BindearPropiedadEntidad = null;
            this.txtEnteroPrecioVenta.ForeColorFocus = Color.Red;
            this.txtEnteroPrecioVenta.ForeColorLostFocus = SystemColors.WindowText;
            this.txtEnteroPrecioVenta.Formato = "0";
            this.txtEnteroPrecioVenta.IsDecimal = false;
            this.txtEnteroPrecioVenta.IsNumber = true;
            this.txtEnteroPrecioVenta.IsPK = false;
            this.txtEnteroPrecioVenta.IsRequired = false;
            this.txtEnteroPrecioVenta.Key = "";
            this.txtEnteroPrecioVenta.LabelAsoc = null;
            this.txtEnteroPrecioVenta.Location = new Point(86, 41);
            this.txtEnteroPrecioVenta.MaxLength = 5;
            this.txtEnteroPrecioVenta.Name = "txtEnteroPrecioVenta";
            this.txtEnteroPrecioVenta.Size = new Size(31, 20);
            this.txtEnteroPrecioVenta.TabIndex = 5;
            this.txtEnteroPrecioVenta.Text = "1";
            this.txtEnteroPrecioVenta.TextAlign = HorizontalAlignment.Center;
            // 
            // radEnteroPrecioVenta
            // 
            this.radEnteroPrecioVenta.AutoSize = true;
            this.radEnteroPrecioVenta.Location = new Point(8, 43);
            this.radEnteroPrecioVenta.Name = "radEnteroPrecioVenta";
            this.radEnteroPrecioVenta.Size = new Size(61, 17);
            this.radEnteroPrecioVenta.TabIndex = 4;
            this.radEnteroPrecioVenta.Text = "Enteros";
            this.radEnteroPrecioVenta.UseVisualStyleBackColor = true;
            // 
            // txtRedondeoPrecioVenta
            // 
            this.txtRedondeoPrecioVenta.BindearPropiedadControl = null;
            this.txtRedondeoPrecioVenta.BindearPropiedadEntidad = null;
            this.txtRedondeoPrecioVenta.ForeColorFocus = Color.Red;
            this.txtRedondeoPrecioVenta.ForeColorLostFocus = SystemColors.WindowText;
            this.txtRedondeoPrecioVenta.Formato = "0";
            this.txtRedondeoPrecioVenta.IsDecimal = false;
            this.txtRedondeoPrecioVenta.IsNumber = true;
            this.txtRedondeoPrecioVenta.IsPK = false;
            this.txtRedondeoPrecioVenta.IsRequired = false;
            this.txtRedondeoPrecioVenta.Key = "";
            this.txtRedondeoPrecioVenta.LabelAsoc = null;
            this.txtRedondeoPrecioVenta.Location = new Point(86, 15);
            this.txtRedondeoPrecioVenta.MaxLength = 5;
            this.txtRedondeoPrecioVenta.Name = "txtRedondeoPrecioVenta";
            this.txtRedondeoPrecioVenta.Size = new Size(31, 20);
            this.txtRedondeoPrecioVenta.TabIndex = 1;
            this.txtRedondeoPrecioVenta.Text = "2";
            this.txtRedondeoPrecioVenta.TextAlign = HorizontalAlignment.Center;
            // 
            // chbAjusteA
            // 
            this.chbAjusteA.AutoSize = true;
            this.chbAjusteA.BindearPropiedadControl = null;
            this.chbAjusteA.BindearPropiedadEntidad = null;
            this.chbAjusteA.ForeColorFocus = Color.Red;
            this.chbAjusteA.ForeColorLostFocus = SystemColors.ControlText;
            this.chbAjusteA.IsPK = false;
            this.chbAjusteA.IsRequired = false;
            this.chbAjusteA.Key = null;
            this.chbAjusteA.LabelAsoc = null;
            this.chbAjusteA.Location = new Point(126, 19);
            this.chbAjusteA.Name = "chbAjusteA";
            this.chbAjusteA.Size = new Size(64, 17);
            this.chbAjusteA.TabIndex = 2;
            this.chbAjusteA.Text = "Ajuste a";
            this.chbAjusteA.UseVisualStyleBackColor = true;
            // 
            // radRedondeoPrecioVenta
            // 
            this.radRedondeoPrecioVenta.AutoSize = true;
            this.radRedondeoPrecioVenta.Checked = true;
            this.radRedondeoPrecioVenta.Location = new Point(8, 17);
            this.radRedondeoPrecioVenta.Name = "radRedondeoPrecioVenta";
            this.radRedondeoPrecioVenta.Size = new Size(74, 17);
            this.radRedondeoPrecioVenta.TabIndex = 0;
            this.radRedondeoPrecioVenta.TabStop = true;
            this.radRedondeoPrecioVenta.Text = "Decimales";
            // 
            // txtAjusteA
            // 
            this.txtAjusteA.BindearPropiedadControl = null;
            this.txtAjusteA.BindearPropiedadEntidad = null;
            this.txtAjusteA.ForeColorFocus = Color.Red;
            this.txtAjusteA.ForeColorLostFocus = SystemColors.WindowText;
            this.txtAjusteA.Formato = "0";
            this.txtAjusteA.IsDecimal = false;
            this.txtAjusteA.IsNumber = true;
            this.txtAjusteA.IsPK = false;
            this.txtAjusteA.IsRequired = false;
            this.txtAjusteA.Key = "";
            this.txtAjusteA.LabelAsoc = null;
            this.txtAjusteA.Location = new Point(196, 17);
            this.txtAjusteA.MaxLength = 5;
            this.txtAjusteA.Name = "txtAjusteA";
            this.txtAjusteA.Size = new Size(31, 20);
            this.txtAjusteA.TabIndex = 3;
            this.txtAjusteA.Text = "9";
            this.txtAjusteA.TextAlign = HorizontalAlignment.Center;
            // 
            // lblEnteroPrecioVentaBaseRedondeo
            // 
            this.lblEnteroPrecioVentaBaseRedondeo.AutoSize = true;
            this.lblEnteroPrecioVentaBaseRedondeo.LabelAsoc = null;
            this.lblEnteroPrecioVentaBaseRedondeo.Location = new Point(119, 45);
            this.lblEnteroPrecioVentaBaseRedondeo.Name = "lblEnteroPrecioVentaBaseRedondeo";
            this.lblEnteroPrecioVentaBaseRedondeo.Size = new Size(79, 13);
            this.lblEnteroPrecioVentaBaseRedondeo.TabIndex = 6;
            this.lblEnteroPrecioVentaBaseRedondeo.Text = "Base redondeo";
            // 
            // Label1
            // 
            this.Label1.AutoSize = true;
            this.Label1.LabelAsoc = null;
            this.Label1.Location = new Point(13, 17);
            this.Label1.Name = "Label1";
            this.Label1.Size = new Size(60, 13);
            this.Label1.TabIndex = 8;
            this.Label1.Text = "Coeficiente";
            // 
            // btnConsultar
            // 
            this.btnConsultar.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.btnConsultar.Image = My.Resources.Resources.view_24;
            this.btnConsultar.ImageAlign = ContentAlignment.MiddleLeft;
            this.btnConsultar.Location = new Point(871, 3);
            this.btnConsultar.Name = "btnConsultar";
            this.btnConsultar.Size = new Size(110, 30);
            this.btnConsultar.TabIndex = 2;
            this.btnConsultar.Text = "&Consultar (F3)";
            this.btnConsultar.TextAlign = ContentAlignment.MiddleRight;
            this.btnConsultar.UseVisualStyleBackColor = true;
            // 
            // txtCalculoComisionVendedor
            // 
            this.txtCalculoComisionVendedor.BindearPropiedadControl = null;
            this.txtCalculoComisionVendedor.BindearPropiedadEntidad = null;
            this.txtCalculoComisionVendedor.ForeColorFocus = Color.Red;
            this.txtCalculoComisionVendedor.ForeColorLostFocus = SystemColors.WindowText;
            this.txtCalculoComisionVendedor.Formato = "";
            this.txtCalculoComisionVendedor.IsDecimal = false;
            this.txtCalculoComisionVendedor.IsNumber = false;
            this.txtCalculoComisionVendedor.IsPK = false;
            this.txtCalculoComisionVendedor.IsRequired = false;
            this.txtCalculoComisionVendedor.Key = "";
            this.txtCalculoComisionVendedor.LabelAsoc = null;
            this.txtCalculoComisionVendedor.Location = new Point(0, 0);
            this.txtCalculoComisionVendedor.Name = "txtCalculoComisionVendedor";
            this.txtCalculoComisionVendedor.ReadOnly = true;
            this.txtCalculoComisionVendedor.Size = new Size(170, 20);
            this.txtCalculoComisionVendedor.TabIndex = 0;
            this.txtCalculoComisionVendedor.TabStop = false;
            this.txtCalculoComisionVendedor.Visible = false;
            // 
            // pnlAcciones
            // 
            this.pnlAcciones.Controls.Add(this.btnTodos);
            this.pnlAcciones.Controls.Add(this.cmbTodos);
            this.pnlAcciones.Controls.Add(this.chkExpandAll);
            this.pnlAcciones.Dock = DockStyle.Top;
            this.pnlAcciones.Location = new Point(0, 208);
            this.pnlAcciones.Name = "pnlAcciones";
            this.pnlAcciones.Size = new Size(984, 28);
            this.pnlAcciones.TabIndex = 1;
            // 
            // btnTodos
            // 
            this.btnTodos.Image = My.Resources.Resources.ok_24;
            this.btnTodos.ImageAlign = ContentAlignment.MiddleLeft;
            this.btnTodos.Location = new Point(121, 3);
            this.btnTodos.Name = "btnTodos";
            this.btnTodos.Size = new Size(75, 23);
            this.btnTodos.TabIndex = 4;
            this.btnTodos.Text = "Aplicar";
            this.btnTodos.TextAlign = ContentAlignment.MiddleRight;
            this.btnTodos.UseVisualStyleBackColor = true;
            // 
            // cmbTodos
            // 
            this.cmbTodos.BindearPropiedadControl = null;
            this.cmbTodos.BindearPropiedadEntidad = null;
            this.cmbTodos.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbTodos.ForeColorFocus = Color.Red;
            this.cmbTodos.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbTodos.FormattingEnabled = true;
            this.cmbTodos.IsPK = false;
            this.cmbTodos.IsRequired = false;
            this.cmbTodos.Key = null;
            this.cmbTodos.LabelAsoc = null;
            this.cmbTodos.Location = new Point(5, 4);
            this.cmbTodos.Name = "cmbTodos";
            this.cmbTodos.Size = new Size(110, 21);
            this.cmbTodos.TabIndex = 3;
            // 
            // chkExpandAll
            // 
            this.chkExpandAll.Enabled = false;
            this.chkExpandAll.Location = new Point(868, 8);
            this.chkExpandAll.Name = "chkExpandAll";
            this.chkExpandAll.Size = new Size(104, 15);
            this.chkExpandAll.TabIndex = 0;
            this.chkExpandAll.Text = "Expandir Grupos";
            // 
            // pnlTotales
            // 
            this.pnlTotales.AutoSize = true;
            this.pnlTotales.Controls.Add(this.txtCalculoComisionVendedor);
            this.pnlTotales.Controls.Add(this.txtSubtotal);
            this.pnlTotales.Controls.Add(this.txtTotal);
            this.pnlTotales.Controls.Add(this.lblTotales);
            this.pnlTotales.Dock = DockStyle.Bottom;
            this.pnlTotales.Location = new Point(0, 516);
            this.pnlTotales.Name = "pnlTotales";
            this.pnlTotales.Size = new Size(984, 23);
            this.pnlTotales.TabIndex = 6;
            // 
            // UltraSplitter1
            // 
            this.UltraSplitter1.BackColor = SystemColors.Control;
            this.UltraSplitter1.ButtonExtent = 333;
            this.UltraSplitter1.Dock = DockStyle.Top;
            this.UltraSplitter1.Location = new Point(0, 195);
            this.UltraSplitter1.MinSize = 40;
            this.UltraSplitter1.Name = "UltraSplitter1";
            this.UltraSplitter1.RestoreExtent = 166;
            this.UltraSplitter1.Size = new Size(984, 13);
            this.UltraSplitter1.TabIndex = 7;
            // 
            // Panel1
            // 
            this.Panel1.Controls.Add(this.btnConsultar);
            this.Panel1.Controls.Add(this.ugDetalle);
            this.Panel1.Dock = DockStyle.Fill;
            this.Panel1.Location = new Point(0, 236);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new Size(984, 280);
            this.Panel1.TabIndex = 8;
            // 
            // UltraDataSource2
            // 
            this.UltraDataSource2.Band.Columns.AddRange(new object[] { UltraDataColumn24, UltraDataColumn25, UltraDataColumn26, UltraDataColumn27, UltraDataColumn28, UltraDataColumn29, UltraDataColumn30, UltraDataColumn31, UltraDataColumn32, UltraDataColumn33, UltraDataColumn34, UltraDataColumn35, UltraDataColumn36, UltraDataColumn37,
            UltraDataColumn38, UltraDataColumn39, UltraDataColumn40, UltraDataColumn41, UltraDataColumn42, UltraDataColumn43, UltraDataColumn44, UltraDataColumn45, UltraDataColumn46, UltraDataColumn47, UltraDataColumn48, UltraDataColumn49, UltraDataColumn50, UltraDataColumn51 });
            // 
            // RecalcularComisionesPorProducto
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(984, 561);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.pnlAcciones);
            this.Controls.Add(this.UltraSplitter1);
            this.Controls.Add(this.pnlTotales);
            this.Controls.Add(this.grbConsultar);
            this.Controls.Add(this.stsStado);
            this.Controls.Add(this.tstBarra);
            this.KeyPreview = true;
            this.Name = "RecalcularComisionesPorProducto";
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "Recalcular Comisiones por Producto";
            ((System.ComponentModel.ISupportInitialize)UltraDataSource1).EndInit();
            ((System.ComponentModel.ISupportInitialize)ugDetalle).EndInit();
            this.stsStado.ResumeLayout(false);
            this.stsStado.PerformLayout();
            this.tstBarra.ResumeLayout(false);
            this.tstBarra.PerformLayout();
            this.grbConsultar.ResumeLayout(false);
            this.TabControl1.ResumeLayout(false);
            this.tbpFiltros.ResumeLayout(false);
            this.tbpFiltros.PerformLayout();
            this.tbpCalculo.ResumeLayout(false);
            this.tbpCalculo.PerformLayout();
            this.grpRedondeo.ResumeLayout(false);
            this.grpRedondeo.PerformLayout();
            this.pnlAcciones.ResumeLayout(false);
            this.pnlTotales.ResumeLayout(false);
            this.pnlTotales.PerformLayout();
            this.Panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.UltraDataSource2).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }        
        
    }
}
