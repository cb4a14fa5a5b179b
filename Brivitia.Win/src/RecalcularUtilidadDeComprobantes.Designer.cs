using Brivitia.Entidades;
using Brivitia.Reglas;
using Brivitia.Win;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;
using Infragistics.Win.UltraWinGrid;
using System.Diagnostics;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Brivitia.Win
{
    public partial class RecalcularUtilidadDeComprobantes : BaseForm
    {
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn1 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Fecha");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn2 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdTipoComprobante");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn3 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Letra");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn35 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("CentroEmisor");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn40 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NumeroComprobante");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn66 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreEmpleado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn36 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdCliente");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn37 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreCliente");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn41 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdProducto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn42 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreProducto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn44 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreMarca");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn45 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreRubro");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn64 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cantidad");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn46 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrecioNeto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn65 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteTotalNeto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn47 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Usuario");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn38 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("PorcComision");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn39 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Comision");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn43 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdVendedor");
            Infragistics.Win.Appearance Appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridBand UltraGridBand1 = new Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1);
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn14 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Fecha");
            Infragistics.Win.Appearance Appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn1 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoComprobante");
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn13 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Letra");
            Infragistics.Win.Appearance Appearance13 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn34 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("CentroEmisor");
            Infragistics.Win.Appearance Appearance34 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn39 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroComprobante");
            Infragistics.Win.Appearance Appearance39 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn59 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmpleado");
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn36 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCliente");
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn37 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCliente");
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn6 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdProducto");
            Infragistics.Win.Appearance Appearance6_2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn8 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreProducto");
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn2 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Cantidad");
            Infragistics.Win.Appearance Appearance14 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn3 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("PrecioNeto");
            Infragistics.Win.Appearance Appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn22 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotalNeto");
            Infragistics.Win.Appearance Appearance20 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn4 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Costo");
            Infragistics.Win.Appearance Appearance48 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn18 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("PorcUtilidad");
            Infragistics.Win.Appearance Appearance49 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn66 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Sel");
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn40 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Ver");
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn56 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotal");
            Infragistics.Win.Appearance Appearance50 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn99 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoriaFiscal");
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn63 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Utilidad");
            Infragistics.Win.Appearance Appearance46 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn9 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NuevoCosto");
            Infragistics.Win.Appearance Appearance12 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn10 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NuevoPorcUtilidad");
            Infragistics.Win.Appearance Appearance23 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn UltraGridColumn15 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NuevoUtilidad");
            Infragistics.Win.Appearance Appearance16 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance25 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance28 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance30 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance32 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance35 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance38 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance42 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance44 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance47 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance52 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance Appearance13_2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn4 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Fecha");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn5 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdTipoComprobante");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn6 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Letra");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn7 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("CentroEmisor");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn8 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NumeroComprobante");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn9 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreEmpleado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn10 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdCliente");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn11 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreCliente");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn12 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdProducto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn13 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreProducto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn14 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreMarca");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn15 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreRubro");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn16 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cantidad");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn17 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrecioNeto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn18 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteTotalNeto");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn19 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdUsuario");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn20 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("TipoComprobanteAplicado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn21 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("LetraAplicado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn22 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("CentroEmisorAplicado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn23 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("NumeroComprobanteAplicado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn24 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("FechaAplicado");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn25 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("PorcComision");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn26 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Comision");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn27 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdVendedor");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn28 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sel");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn29 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Ver");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn30 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("ComisionRecalculada");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn UltraDataColumn31 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("PorcDescuento");
            this.UltraDataSource1 = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
            this.UltraGridPrintDocument1 = new Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(this.components);
            this.ugDetalle = new Brivitia.Win.UltraGridSiga();
            this.tssRegistros = new System.Windows.Forms.ToolStripStatusLabel();
            this.UltraGridExcelExporter1 = new Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(this.components);
            this.UltraGridDocumentExporter1 = new Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(this.components);
            this.UltraPrintPreviewDialog1 = new Infragistics.Win.Printing.UltraPrintPreviewDialog(this.components);
            this.sfdExportar = new System.Windows.Forms.SaveFileDialog();
            this.stsStado = new System.Windows.Forms.StatusStrip();
            this.tssInfo = new System.Windows.Forms.ToolStripStatusLabel();
            this.tspBarra = new System.Windows.Forms.ToolStripProgressBar();
            this.txtSubtotal = new Brivitia.Controles.TextBox();
            this.txtTotal = new Brivitia.Controles.TextBox();
            this.lblTotales = new Brivitia.Controles.Label();
            this.tstBarra = new System.Windows.Forms.ToolStrip();
            this.tsbRefrescar = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbGrabar = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator2 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbPreferencias = new System.Windows.Forms.ToolStripButton();
            this.toolStripSeparator3 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbSalir = new System.Windows.Forms.ToolStripButton();
            this.grbConsultar = new System.Windows.Forms.GroupBox();
            this.TabControl1 = new System.Windows.Forms.TabControl();
            this.tbpFiltros = new System.Windows.Forms.TabPage();
            this.cmbEsComercial = new Brivitia.Controles.ComboBox();
            this.lblEsComercial = new Brivitia.Controles.Label();
            this.cmbVendedor = new Brivitia.Controles.ComboBox();
            this.chbNumero = new Brivitia.Controles.CheckBox();
            this.txtNumero = new Brivitia.Controles.TextBox();
            this.cmbListaPrecios = new Brivitia.Controles.ComboBox();
            this.chbListaPrecios = new Brivitia.Controles.CheckBox();
            this.cmbOrigenVendedor = new Brivitia.Controles.ComboBox();
            this.chbConIVA = new Brivitia.Controles.CheckBox();
            this.lblDesde = new Brivitia.Controles.Label();
            this.lblHasta = new Brivitia.Controles.Label();
            this.dtpDesde = new Brivitia.Controles.DateTimePicker();
            this.dtpHasta = new Brivitia.Controles.DateTimePicker();
            this.chkMesCompleto = new Brivitia.Controles.CheckBox();
            this.cmbTiposComprobantes = new Brivitia.Controles.ComboBox();
            this.bscProducto2 = new Brivitia.Controles.Buscador2();
            this.bscCodigoProducto2 = new Brivitia.Controles.Buscador2();
            this.chbVendedor = new Brivitia.Controles.CheckBox();
            this.bscCodigoCliente = new Brivitia.Controles.Buscador2();
            this.bscCliente = new Brivitia.Controles.Buscador2();
            this.chbCliente = new Brivitia.Controles.CheckBox();
            this.chbProducto = new Brivitia.Controles.CheckBox();
            this.chbTipoComprobante = new Brivitia.Controles.CheckBox();
            this.tbpCalculo = new System.Windows.Forms.TabPage();
            this.lblPorcPrecioFabrica = new Brivitia.Controles.Label();
            this.txtCoeficiente = new Brivitia.Controles.TextBox();
            this.btnCalcular = new Brivitia.Controles.Button();
            this.grpRedondeo = new System.Windows.Forms.GroupBox();
            this.txtEnteroPrecioVentaBaseRedondeo = new Brivitia.Controles.TextBox();
            this.txtEnteroPrecioVenta = new Brivitia.Controles.TextBox();
            this.radEnteroPrecioVenta = new System.Windows.Forms.RadioButton();
            this.txtRedondeoPrecioVenta = new Brivitia.Controles.TextBox();
            this.chbAjusteA = new Brivitia.Controles.CheckBox();
            this.radRedondeoPrecioVenta = new System.Windows.Forms.RadioButton();
            this.txtAjusteA = new Brivitia.Controles.TextBox();
            this.lblEnteroPrecioVentaBaseRedondeo = new Brivitia.Controles.Label();
            this.Label1 = new Brivitia.Controles.Label();
            this.btnConsultar = new ButtonConsultar();
            this.txtCalculoComisionVendedor = new Brivitia.Controles.TextBox();
            this.pnlAcciones = new System.Windows.Forms.Panel();
            this.btnTodos = new System.Windows.Forms.Button();
            this.cmbTodos = new Brivitia.Controles.ComboBox();
            this.chkExpandAll = new System.Windows.Forms.CheckBox();
            this.pnlTotales = new System.Windows.Forms.Panel();
            this.UltraSplitter1 = new Infragistics.Win.Misc.UltraSplitter();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.UltraDataSource2 = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
            ((System.ComponentModel.ISupportInitialize)this.UltraDataSource1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ugDetalle)).BeginInit();
            this.stsStado.SuspendLayout();
            this.tstBarra.SuspendLayout();
            this.grbConsultar.SuspendLayout();
            this.TabControl1.SuspendLayout();
            this.tbpFiltros.SuspendLayout();
            this.tbpCalculo.SuspendLayout();
            this.grpRedondeo.SuspendLayout();
            this.pnlAcciones.SuspendLayout();
            this.pnlTotales.SuspendLayout();
            this.Panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.UltraDataSource2).BeginInit();
            this.SuspendLayout();
            // 
            // UltraDataSource1
            // 
            UltraDataColumn36.DataType = typeof(int);
            UltraDataColumn64.DataType = typeof(decimal);
            UltraDataColumn46.DataType = typeof(decimal);
            UltraDataColumn65.DataType = typeof(decimal);
            UltraDataColumn38.DataType = typeof(decimal);
            UltraDataColumn39.DataType = typeof(decimal);
            this.UltraDataSource1.Band.Columns.AddRange(new object[] {
            UltraDataColumn1,
            UltraDataColumn2,
            UltraDataColumn3,
            UltraDataColumn35,
            UltraDataColumn40,
            UltraDataColumn66,
            UltraDataColumn36,
            UltraDataColumn37,
            UltraDataColumn41,
            UltraDataColumn42,
            UltraDataColumn44,
            UltraDataColumn45,
            UltraDataColumn64,
            UltraDataColumn46,
            UltraDataColumn65,
            UltraDataColumn47,
            UltraDataColumn38,
            UltraDataColumn39,
            UltraDataColumn43});
            // 
            // UltraGridPrintDocument1
            // 
            this.UltraGridPrintDocument1.DocumentName = "Informe";
            // 
            // UltraGridPrintDocument1.Footer
            // 
            this.UltraGridPrintDocument1.Footer.TextCenter = "";
            this.UltraGridPrintDocument1.Grid = this.ugDetalle;
            // 
            // UltraGridPrintDocument1.Header
            // 
            Appearance3.BackColor = Color.FromArgb(224, 224, 224);
            Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular;
            this.UltraGridPrintDocument1.Header.Appearance = Appearance3;
            this.UltraGridPrintDocument1.Header.BorderSides = Border3DSide.Bottom;
            this.UltraGridPrintDocument1.Header.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.UltraGridPrintDocument1.Header.TextCenter = "";
            // 
            // UltraGridPrintDocument1.Page
            // 
            this.UltraGridPrintDocument1.Page.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.UltraGridPrintDocument1.Page.Margins.Bottom = 2;
            this.UltraGridPrintDocument1.Page.Margins.Left = 2;
            this.UltraGridPrintDocument1.Page.Margins.Right = 2;
            this.UltraGridPrintDocument1.Page.Margins.Top = 2;
            // 
            // UltraGridPrintDocument1.PageBody
            // 
            this.UltraGridPrintDocument1.PageBody.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.UltraGridPrintDocument1.PageBody.Margins.Bottom = 2;
            this.UltraGridPrintDocument1.PageBody.Margins.Left = 2;
            this.UltraGridPrintDocument1.PageBody.Margins.Right = 2;
            this.UltraGridPrintDocument1.PageBody.Margins.Top = 2;
            // 
            // ugDetalle
            // 
            Appearance4.BackColor = SystemColors.Window;
            Appearance4.BorderColor = SystemColors.InactiveCaption;
            this.ugDetalle.DisplayLayout.Appearance = Appearance4;
            UltraGridColumn14.CellActivation = Activation.NoEdit;
            Appearance6.TextHAlignAsString = "Center";
            UltraGridColumn14.CellAppearance = Appearance6;
            UltraGridColumn14.Format = "dd/MM/yyyy HH:mm";
            UltraGridColumn14.Header.VisiblePosition = 2;
            UltraGridColumn14.Width = 100;
            UltraGridColumn1.CellActivation = Activation.NoEdit;
            UltraGridColumn1.Header.Caption = "Comprobante";
            UltraGridColumn1.Header.VisiblePosition = 3;
            UltraGridColumn13.CellActivation = Activation.NoEdit;
            Appearance13.TextHAlignAsString = "Center";
            UltraGridColumn13.CellAppearance = Appearance13;
            UltraGridColumn13.Header.Caption = "L.";
            UltraGridColumn13.Header.VisiblePosition = 4;
            UltraGridColumn13.Width = 20;
            UltraGridColumn34.CellActivation = Activation.NoEdit;
            Appearance34.TextHAlignAsString = "Right";
            UltraGridColumn34.CellAppearance = Appearance34;
            UltraGridColumn34.Header.Caption = "Emisor";
            UltraGridColumn34.Header.VisiblePosition = 5;
            UltraGridColumn34.Width = 46;
            UltraGridColumn39.CellActivation = Activation.NoEdit;
            Appearance39.TextHAlignAsString = "Right";
            UltraGridColumn39.CellAppearance = Appearance39;
            UltraGridColumn39.Header.Caption = "Número";
            UltraGridColumn39.Header.VisiblePosition = 6;
            UltraGridColumn39.Width = 70;
            UltraGridColumn59.CellActivation = Activation.NoEdit;
            UltraGridColumn59.Header.Caption = "Vendedor";
            UltraGridColumn59.Header.VisiblePosition = 21;
            UltraGridColumn36.CellActivation = Activation.NoEdit;
            UltraGridColumn36.Header.VisiblePosition = 22;
            UltraGridColumn36.Hidden = true;
            UltraGridColumn37.CellActivation = Activation.NoEdit;
            UltraGridColumn37.Header.Caption = "Nombre Cliente";
            UltraGridColumn37.Header.VisiblePosition = 7;
            UltraGridColumn37.Width = 150;
            UltraGridColumn6.CellActivation = Activation.NoEdit;
            Appearance6_2.TextHAlignAsString = "Right";
            UltraGridColumn6.CellAppearance = Appearance6_2;
            UltraGridColumn6.Header.Caption = "Producto";
            UltraGridColumn6.Header.VisiblePosition = 8;
            UltraGridColumn6.Width = 90;
            UltraGridColumn8.CellActivation = Activation.NoEdit;
            UltraGridColumn8.Header.Caption = "Nombre Producto";
            UltraGridColumn8.Header.VisiblePosition = 9;
            UltraGridColumn8.Width = 183;
            UltraGridColumn2.CellActivation = Activation.NoEdit;
            Appearance14.TextHAlignAsString = "Right";
            UltraGridColumn2.CellAppearance = Appearance14;
            UltraGridColumn2.Format = "##,##0.00";
            UltraGridColumn2.Header.VisiblePosition = 10;
            UltraGridColumn2.MaskInput = "{double:-9.2:c}";
            UltraGridColumn2.Width = 57;
            UltraGridColumn3.CellActivation = Activation.NoEdit;
            Appearance18.TextHAlignAsString = "Right";
            UltraGridColumn3.CellAppearance = Appearance18;
            UltraGridColumn3.Format = "##,##0.00";
            UltraGridColumn3.Header.Caption = "Precio Neto";
            UltraGridColumn3.Header.VisiblePosition = 12;
            UltraGridColumn3.MaskInput = "";
            UltraGridColumn3.Width = 97;
            UltraGridColumn22.CellActivation = Activation.NoEdit;
            Appearance20.TextHAlignAsString = "Right";
            UltraGridColumn22.CellAppearance = Appearance20;
            UltraGridColumn22.Format = "N2";
            UltraGridColumn22.Header.Caption = "Total Neto";
            UltraGridColumn22.Header.VisiblePosition = 14;
            UltraGridColumn22.MaskInput = "{double:-9.2:c}";
            UltraGridColumn22.Width = 82;
            UltraGridColumn4.CellActivation = Activation.NoEdit;
            Appearance48.TextHAlignAsString = "Right";
            UltraGridColumn4.CellAppearance = Appearance48;
            UltraGridColumn4.Format = "N2";
            UltraGridColumn4.Header.VisiblePosition = 11;
            UltraGridColumn18.CellActivation = Activation.NoEdit;
            Appearance49.TextHAlignAsString = "Right";
            UltraGridColumn18.CellAppearance = Appearance49;
            UltraGridColumn18.Format = "N2";
            UltraGridColumn18.Header.Caption = "% Utilidad";
            UltraGridColumn18.Header.VisiblePosition = 18;
            UltraGridColumn66.CellClickAction = CellClickAction.Edit;
            UltraGridColumn66.Header.VisiblePosition = 0;
            UltraGridColumn66.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox;
            UltraGridColumn66.Width = 34;
            UltraGridColumn40.ButtonDisplayStyle = ButtonDisplayStyle.Always;
            UltraGridColumn40.Header.VisiblePosition = 1;
            UltraGridColumn40.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button;
            UltraGridColumn40.Width = 29;
            UltraGridColumn56.CellActivation = Activation.NoEdit;
            Appearance50.TextHAlignAsString = "Right";
            UltraGridColumn56.CellAppearance = Appearance50;
            UltraGridColumn56.Format = "N2";
            UltraGridColumn56.Header.Caption = "Importe Total";
            UltraGridColumn56.Header.VisiblePosition = 17;
            UltraGridColumn56.Hidden = true;
            UltraGridColumn99.CellActivation = Activation.NoEdit;
            UltraGridColumn99.Header.Caption = "Categoría Fiscal";
            UltraGridColumn99.Header.VisiblePosition = 20;
            UltraGridColumn63.CellActivation = Activation.NoEdit;
            Appearance46.TextHAlignAsString = "Right";
            UltraGridColumn63.CellAppearance = Appearance46;
            UltraGridColumn63.Format = "N2";
            UltraGridColumn63.Header.VisiblePosition = 15;
            Appearance12.TextHAlignAsString = "Right";
            UltraGridColumn9.CellAppearance = Appearance12;
            UltraGridColumn9.Format = "N2";
            UltraGridColumn9.Header.Caption = "Nuevo Costo";
            UltraGridColumn9.Header.VisiblePosition = 13;
            UltraGridColumn9.Hidden = true;
            UltraGridColumn10.CellActivation = Activation.NoEdit;
            Appearance23.TextHAlignAsString = "Right";
            UltraGridColumn10.CellAppearance = Appearance23;
            UltraGridColumn10.Format = "N2";
            UltraGridColumn10.Header.Caption = "Nuevo % Utilidad";
            UltraGridColumn10.Header.VisiblePosition = 19;
            UltraGridColumn10.Hidden = true;
            UltraGridColumn10.Width = 102;
            UltraGridColumn15.CellActivation = Activation.NoEdit;
            Appearance16.TextHAlignAsString = "Right";
            UltraGridColumn15.CellAppearance = Appearance16;
            UltraGridColumn15.Format = "N2";
            UltraGridColumn15.Header.Caption = "Nueva Utilidad";
            UltraGridColumn15.Header.VisiblePosition = 16;
            UltraGridColumn15.Hidden = true;
            UltraGridColumn15.Width = 94;
            UltraGridBand1.Columns.AddRange(new object[] {
            UltraGridColumn14,
            UltraGridColumn1,
            UltraGridColumn13,
            UltraGridColumn34,
            UltraGridColumn39,
            UltraGridColumn59,
            UltraGridColumn36,
            UltraGridColumn37,
            UltraGridColumn6,
            UltraGridColumn8,
            UltraGridColumn2,
            UltraGridColumn3,
            UltraGridColumn22,
            UltraGridColumn4,
            UltraGridColumn18,
            UltraGridColumn66,
            UltraGridColumn40,
            UltraGridColumn56,
            UltraGridColumn99,
            UltraGridColumn63,
            UltraGridColumn9,
            UltraGridColumn10,
            UltraGridColumn15});
            this.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1);
            this.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            Appearance25.BackColor = SystemColors.ActiveBorder;
            Appearance25.BackColor2 = SystemColors.ControlDark;
            Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            Appearance25.BorderColor = SystemColors.Window;
            this.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance25;
            Appearance28.ForeColor = SystemColors.GrayText;
            this.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28;
            this.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar.";
            Appearance30.BackColor = SystemColors.ControlLightLight;
            Appearance30.BackColor2 = SystemColors.Control;
            Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            Appearance30.ForeColor = SystemColors.GrayText;
            this.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance30;
            this.ugDetalle.DisplayLayout.MaxColScrollRegions = 1;
            this.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1;
            Appearance32.BackColor = SystemColors.Window;
            Appearance32.ForeColor = SystemColors.ControlText;
            this.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance32;
            Appearance35.BackColor = SystemColors.Highlight;
            Appearance35.ForeColor = SystemColors.HighlightText;
            this.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance35;
            this.ugDetalle.DisplayLayout.Override.AllowAddNew = AllowAddNew.No;
            this.ugDetalle.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;
            this.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            Appearance38.BackColor = SystemColors.Window;
            this.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance38;
            Appearance42.BorderColor = Color.Silver;
            Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance42;
            this.ugDetalle.DisplayLayout.Override.CellClickAction = CellClickAction.EditAndSelectText;
            this.ugDetalle.DisplayLayout.Override.CellPadding = 0;
            Appearance44.BackColor = SystemColors.Control;
            Appearance44.BackColor2 = SystemColors.ControlDark;
            Appearance44.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            Appearance44.BorderColor = SystemColors.Window;
            this.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance44;
            Appearance47.TextHAlignAsString = "Left";
            this.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance47;
            this.ugDetalle.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti;
            this.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
            Appearance52.BackColor = SystemColors.Window;
            Appearance52.BorderColor = Color.Silver;
            this.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance52;
            this.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
            this.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows;
            Appearance13_2.BackColor = SystemColors.ControlLight;
            this.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13_2;
            this.ugDetalle.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True;
            this.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
            this.ugDetalle.Dock = DockStyle.Fill;
            this.ugDetalle.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, (byte)0);
            this.ugDetalle.Location = new Point(0, 0);
            this.ugDetalle.Name = "ugDetalle";
            this.ugDetalle.Size = new Size(984, 285);
            this.ugDetalle.TabIndex = 3;
            this.ugDetalle.ToolStripLabelRegistros = this.tssRegistros;
            this.ugDetalle.ToolStripMenuExpandir = null;
            // 
            // tssRegistros
            // 
            this.tssRegistros.Name = "tssRegistros";
            this.tssRegistros.Size = new Size(64, 17);
            this.tssRegistros.Text = "0 Registros";
            // 
            // UltraPrintPreviewDialog1
            // 
            this.UltraPrintPreviewDialog1.AutoSizeMode = AutoSizeMode.GrowAndShrink;
            this.UltraPrintPreviewDialog1.Document = this.UltraGridPrintDocument1;
            this.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1";
            // 
            // stsStado
            // 
            this.stsStado.Items.AddRange(new ToolStripItem[] {
            this.tssInfo,
            this.tspBarra,
            this.tssRegistros});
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
            this.txtSubtotal.Anchor = ((AnchorStyles)((AnchorStyles.Top | AnchorStyles.Right)));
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
            this.txtTotal.Anchor = ((AnchorStyles)((AnchorStyles.Top | AnchorStyles.Right)));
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
            this.lblTotales.Anchor = ((AnchorStyles)((AnchorStyles.Top | AnchorStyles.Right)));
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
            this.tstBarra.Items.AddRange(new ToolStripItem[] {
            this.tsbRefrescar,
            this.ToolStripSeparator1,
            this.tsbGrabar,
            this.ToolStripSeparator2,
            this.tsbPreferencias,
            this.toolStripSeparator3,
            this.tsbSalir});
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
            // tsbPreferencias
            // 
            this.tsbPreferencias.Image = My.Resources.Resources.window_ok_24;
            this.tsbPreferencias.ImageTransparentColor = Color.Magenta;
            this.tsbPreferencias.Name = "tsbPreferencias";
            this.tsbPreferencias.Size = new Size(97, 26);
            this.tsbPreferencias.Text = "&Preferencias";
            this.tsbPreferencias.ToolTipText = "Selector de Columnas";
            // 
            // toolStripSeparator3
            // 
            this.toolStripSeparator3.Name = "toolStripSeparator3";
            this.toolStripSeparator3.Size = new Size(6, 29);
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
            this.grbConsultar.Size = new Size(984, 159);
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
            this.TabControl1.Size = new Size(978, 139);
            this.TabControl1.TabIndex = 49;
            // 
            // tbpFiltros
            // 
            this.tbpFiltros.BackColor = SystemColors.Control;
            this.tbpFiltros.Controls.Add(this.cmbEsComercial);
            this.tbpFiltros.Controls.Add(this.lblEsComercial);
            this.tbpFiltros.Controls.Add(this.cmbVendedor);
            this.tbpFiltros.Controls.Add(this.chbNumero);
            this.tbpFiltros.Controls.Add(this.txtNumero);
            this.tbpFiltros.Controls.Add(this.cmbListaPrecios);
            this.tbpFiltros.Controls.Add(this.chbListaPrecios);
            this.tbpFiltros.Controls.Add(this.cmbOrigenVendedor);
            this.tbpFiltros.Controls.Add(this.chbConIVA);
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
            this.tbpFiltros.Padding = new Padding(3);
            this.tbpFiltros.Size = new Size(970, 113);
            this.tbpFiltros.TabIndex = 0;
            this.tbpFiltros.Text = "Filtros (F11)";
            // 
            // cmbEsComercial
            // 
            this.cmbEsComercial.BindearPropiedadControl = null;
            this.cmbEsComercial.BindearPropiedadEntidad = null;
            this.cmbEsComercial.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbEsComercial.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, (byte)0);
            this.cmbEsComercial.ForeColorFocus = Color.Red;
            this.cmbEsComercial.ForeColorLostFocus = SystemColors.WindowText;
            this.cmbEsComercial.FormattingEnabled = true;
            this.cmbEsComercial.IsPK = false;
            this.cmbEsComercial.IsRequired = false;
            this.cmbEsComercial.Key = null;
            this.cmbEsComercial.LabelAsoc = this.lblEsComercial;
            this.cmbEsComercial.Location = new Point(826, 17);
            this.cmbEsComercial.Name = "cmbEsComercial";
            this.cmbEsComercial.Size = new Size(83, 21);
            this.cmbEsComercial.TabIndex = 56;
            // 
            // lblEsComercial
            // 
            this.lblEsComercial.AutoSize = true;
            this.lblEsComercial.LabelAsoc = null;
            this.lblEsComercial.Location = new Point(753, 21);
            this.lblEsComercial.Name = "lblEsComercial";
            this.lblEsComercial.Size = new Size(53, 13);
            this.lblEsComercial.TabIndex = 55;
            this.lblEsComercial.Text = "Comercial";
            // 
            // cmbVendedor
            // 
            this.cmbVendedor.BindearPropiedadControl = null;
            this.cmbVendedor.BindearPropiedadEntidad = null;
            this.cmbVendedor.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cmbVendedor.Enabled = false;
            this.cmbVendedor.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, (byte)0);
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
            this.chbNumero.Location = new Point(744, 81);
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
            this.txtNumero.Location = new Point(813, 80);
            this.txtNumero.MaxLength = 8;
            this.txtNumero.Name = "txtNumero";
            this.txtNumero.Size = new Size(59, 20);
            this.txtNumero.TabIndex = 54;
            this.txtNumero.TextAlign = HorizontalAlignment.Right;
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
            this.cmbListaPrecios.Location = new Point(593, 44);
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
            this.chbListaPrecios.Location = new Point(486, 47);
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
            this.cmbOrigenVendedor.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, (byte)0);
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
            this.chbConIVA.Location = new Point(892, 81);
            this.chbConIVA.Margin = new Padding(0);
            this.chbConIVA.Name = "chbConIVA";
            this.chbConIVA.Size = new Size(65, 17);
            this.chbConIVA.TabIndex = 48;
            this.chbConIVA.Text = "Con IVA";
            this.chbConIVA.UseVisualStyleBackColor = true;
            this.chbConIVA.Visible = false;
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
            this.cmbTiposComprobantes.Location = new Point(593, 79);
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
            this.bscProducto2.Location = new Point(202, 44);
            this.bscProducto2.MaxLengh = "32767";
            this.bscProducto2.Name = "bscProducto2";
            this.bscProducto2.Permitido = false;
            this.bscProducto2.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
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
            this.bscCodigoProducto2.Location = new Point(73, 44);
            this.bscCodigoProducto2.MaxLengh = "32767";
            this.bscCodigoProducto2.Name = "bscCodigoProducto2";
            this.bscCodigoProducto2.Permitido = false;
            this.bscCodigoProducto2.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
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
            this.bscCodigoCliente.Location = new Point(73, 79);
            this.bscCodigoCliente.MaxLengh = "32767";
            this.bscCodigoCliente.Name = "bscCodigoCliente";
            this.bscCodigoCliente.Permitido = false;
            this.bscCodigoCliente.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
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
            this.bscCliente.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, (byte)0);
            this.bscCliente.ForeColorFocus = Color.Red;
            this.bscCliente.ForeColorLostFocus = SystemColors.ControlText;
            this.bscCliente.IsDecimal = false;
            this.bscCliente.IsNumber = false;
            this.bscCliente.IsPK = false;
            this.bscCliente.IsRequired = false;
            this.bscCliente.Key = "";
            this.bscCliente.LabelAsoc = null;
            this.bscCliente.Location = new Point(202, 79);
            this.bscCliente.Margin = new Padding(4);
            this.bscCliente.MaxLengh = "32767";
            this.bscCliente.Name = "bscCliente";
            this.bscCliente.Permitido = false;
            this.bscCliente.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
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
            this.chbCliente.Location = new Point(3, 79);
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
            this.chbProducto.Location = new Point(3, 47);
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
            this.chbTipoComprobante.Location = new Point(486, 81);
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
            this.tbpCalculo.Padding = new Padding(3);
            this.tbpCalculo.Size = new Size(970, 113);
            this.tbpCalculo.TabIndex = 1;
            this.tbpCalculo.Text = "Cálculos (F12)";
            // 
            // lblPorcPrecioFabrica
            // 
            this.lblPorcPrecioFabrica.AutoSize = true;
            this.lblPorcPrecioFabrica.LabelAsoc = null;
            this.lblPorcPrecioFabrica.Location = new Point(141, 8);
            this.lblPorcPrecioFabrica.Name = "lblPorcPrecioFabrica";
            this.lblPorcPrecioFabrica.Size = new Size(15, 13);
            this.lblPorcPrecioFabrica.TabIndex = 7;
            this.lblPorcPrecioFabrica.Text = "%";
            this.lblPorcPrecioFabrica.Visible = false;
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
            this.txtCoeficiente.Location = new Point(72, 4);
            this.txtCoeficiente.MaxLength = 5;
            this.txtCoeficiente.Name = "txtCoeficiente";
            this.txtCoeficiente.Size = new Size(68, 20);
            this.txtCoeficiente.TabIndex = 6;
            this.txtCoeficiente.Text = "0.00";
            this.txtCoeficiente.TextAlign = HorizontalAlignment.Right;
            this.txtCoeficiente.Visible = false;
            // 
            // btnCalcular
            // 
            this.btnCalcular.Image = My.Resources.Resources.calculator;
            this.btnCalcular.ImageAlign = ContentAlignment.MiddleLeft;
            this.btnCalcular.Location = new Point(269, 43);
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
            this.grpRedondeo.Location = new Point(6, 23);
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
            this.Label1.Location = new Point(13, 7);
            this.Label1.Name = "Label1";
            this.Label1.Size = new Size(60, 13);
            this.Label1.TabIndex = 8;
            this.Label1.Text = "Coeficiente";
            this.Label1.Visible = false;
            // 
            // btnConsultar
            // 
            this.btnConsultar.Anchor = ((AnchorStyles)((AnchorStyles.Top | AnchorStyles.Right)));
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
            this.pnlAcciones.Location = new Point(0, 203);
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
            this.UltraSplitter1.Location = new Point(0, 188);
            this.UltraSplitter1.MinSize = 40;
            this.UltraSplitter1.Name = "UltraSplitter1";
            this.UltraSplitter1.RestoreExtent = 206;
            this.UltraSplitter1.Size = new Size(984, 15);
            this.UltraSplitter1.TabIndex = 7;
            // 
            // Panel1
            // 
            this.Panel1.Controls.Add(this.btnConsultar);
            this.Panel1.Controls.Add(this.ugDetalle);
            this.Panel1.Dock = DockStyle.Fill;
            this.Panel1.Location = new Point(0, 231);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new Size(984, 285);
            this.Panel1.TabIndex = 8;
            // 
            // UltraDataSource2
            // 
            this.UltraDataSource2.Band.Columns.AddRange(new object[] {
            UltraDataColumn4,
            UltraDataColumn5,
            UltraDataColumn6,
            UltraDataColumn7,
            UltraDataColumn8,
            UltraDataColumn9,
            UltraDataColumn10,
            UltraDataColumn11,
            UltraDataColumn12,
            UltraDataColumn13,
            UltraDataColumn14,
            UltraDataColumn15,
            UltraDataColumn16,
            UltraDataColumn17,
            UltraDataColumn18,
            UltraDataColumn19,
            UltraDataColumn20,
            UltraDataColumn21,
            UltraDataColumn22,
            UltraDataColumn23,
            UltraDataColumn24,
            UltraDataColumn25,
            UltraDataColumn26,
            UltraDataColumn27,
            UltraDataColumn28,
            UltraDataColumn29,
            UltraDataColumn30,
            UltraDataColumn31});
            // 
            // RecalcularUtilidadDeComprobantes
            // 
            this.AutoScaleDimensions = new SizeF(6.0f, 13.0f);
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
            this.Name = "RecalcularUtilidadDeComprobantes";
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "Recalcular Utilidad de Comprobantes";
            ((System.ComponentModel.ISupportInitialize)this.UltraDataSource1).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ugDetalle)).EndInit();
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
