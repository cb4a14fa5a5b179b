using Brivitia.Controles;
namespace Brivitia.Win
{
	[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class InfNovedadesProduccionMRPTiempos : BaseForm
	{

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance26 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridBand ultraGridBand1 = new Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1);
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn1 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroNovedadesProducccion");
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn2 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoOperacion");
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn3 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaNovedad");
            Infragistics.Win.Appearance appearance34 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn4 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmpleado");
            Infragistics.Win.Appearance appearance35 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn5 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmpleado");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn6 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoDeclaracion");
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn7 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("DescripcionTipoDeclaracion");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn8 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Idconcepto");
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn9 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoConceptoNoProductivo");
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn10 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreConceptoNoProductivo");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn11 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdSucursal");
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn12 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoComprobante");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn13 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("DescripcionTipoComprobante");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn14 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("LetraComprobante");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn15 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("CentroEmisor");
            Infragistics.Win.Appearance appearance25 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn16 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroOrdenProduccion");
            Infragistics.Win.Appearance appearance32 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn17 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Orden");
            Infragistics.Win.Appearance appearance33 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn18 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdProducto");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn19 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreProducto");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn20 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdProcesoProductivo");
            Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn21 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoProcesoProductivo");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn22 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("DescripcionProceso");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn23 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("UsuarioAlta");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn24 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaAlta");
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn25 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCliente");
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn26 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoCliente");
            Infragistics.Win.Appearance appearance28 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn27 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCliente");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn28 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdSucursalPedido");
            Infragistics.Win.Appearance appearance29 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn29 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoComprobantePedido");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn30 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("DescripcionTipoComprobantePedido");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn31 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("LetraPedido");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn32 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("CentroEmisorPedido");
            Infragistics.Win.Appearance appearance40 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn33 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroPedido");
            Infragistics.Win.Appearance appearance41 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn34 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IdProductoPedido");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn35 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("OrdenPedido");
            Infragistics.Win.Appearance appearance42 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn36 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraInicio");
            Infragistics.Win.Appearance appearance38 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn37 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraInicio_FECHA");
            Infragistics.Win.Appearance appearance39 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn38 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraInicio_HORA");
            Infragistics.Win.Appearance appearance36 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn39 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraFin");
            Infragistics.Win.Appearance appearance37 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn40 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraFin_FECHA");
            Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn41 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraFin_HORA");
            Infragistics.Win.Appearance appearance30 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn42 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("HorasReportadas");
            Infragistics.Win.Appearance appearance31 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn43 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("DescripcionOperacion");
            Infragistics.Win.Appearance appearance62 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance68 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance70 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance71 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance79 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance80 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance81 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance83 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance78 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(InfNovedadesProduccionMRPTiempos));
            this.tssRegistros = new System.Windows.Forms.ToolStripStatusLabel();
            this.tssInfo = new System.Windows.Forms.ToolStripStatusLabel();
            this.stsStado = new System.Windows.Forms.StatusStrip();
            this.ToolStripProgressBar1 = new System.Windows.Forms.ToolStripProgressBar();
            this.UltraGridExcelExporter1 = new Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(this.components);
            this.sfdExportar = new System.Windows.Forms.SaveFileDialog();
            this.UltraGridDocumentExporter1 = new Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(this.components);
            this.UltraGridPrintDocument1 = new Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(this.components);
            this.ugDetalle = new UltraGridSiga();
            this.UltraPrintPreviewDialog1 = new Infragistics.Win.Printing.UltraPrintPreviewDialog(this.components);
            this.gpbFiltroDeclaracion = new System.Windows.Forms.GroupBox();
            this.bscNombreTareas = new Brivitia.Controles.Buscador2();
            this.chbConceptoNoProductivo = new Brivitia.Controles.CheckBox();
            this.chbTipoDeclaracion = new Brivitia.Controles.CheckBox();
            this.cmbConceptoNoProductivo = new Brivitia.Controles.ComboBox();
            this.cmbTipoDeclaracion = new Brivitia.Controles.ComboBox();
            this.chbCodigoOperacion = new Brivitia.Controles.CheckBox();
            this.chbCentroEmisorPedido = new Brivitia.Controles.CheckBox();
            this.chbCentroEmisor = new Brivitia.Controles.CheckBox();
            this.cmbCentroEmisorPedido = new Brivitia.Controles.ComboBox();
            this.chbLetraFiscalPedido = new Brivitia.Controles.CheckBox();
            this.cmbCentroEmisor = new Brivitia.Controles.ComboBox();
            this.cmbLetraFiscalPedido = new Brivitia.Controles.ComboBox();
            this.chbLetraFiscal = new Brivitia.Controles.CheckBox();
            this.cmbLetraFiscal = new Brivitia.Controles.ComboBox();
            this.chbResponsable = new Brivitia.Controles.CheckBox();
            this.cmbResponsable = new Brivitia.Controles.ComboBox();
            this.txtPlanMaestroNumero = new Brivitia.Controles.TextBox();
            this.chbPlanMaestroNumero = new Brivitia.Controles.CheckBox();
            this.txtLineaPedido = new Brivitia.Controles.TextBox();
            this.chbLineaPedido = new Brivitia.Controles.CheckBox();
            this.chbTipoComprobantePedido = new Brivitia.Controles.CheckBox();
            this.cmbTipoComprobantePedido = new Brivitia.Controles.ComboBox();
            this.chbNumeroPedido = new Brivitia.Controles.CheckBox();
            this.txtNumeroPedidoDesde = new Brivitia.Controles.TextBox();
            this.bscDescripcionProcesoProductivo = new Brivitia.Controles.Buscador2();
            this.bscNombreProducto = new Brivitia.Controles.Buscador2();
            this.bscCodigoProcesoProductivo = new Brivitia.Controles.Buscador2();
            this.bscCodigoProducto = new Brivitia.Controles.Buscador2();
            this.chbTipoComprobante = new Brivitia.Controles.CheckBox();
            this.cmbTipoComprobante = new Brivitia.Controles.ComboBox();
            this.lblNumeroPedidoHasta = new Brivitia.Controles.Label();
            this.lblNumeroHasta = new Brivitia.Controles.Label();
            this.chbOrdenProduccion = new Brivitia.Controles.CheckBox();
            this.txtNumeroPedidoHasta = new Brivitia.Controles.TextBox();
            this.txtNumeroHasta = new Brivitia.Controles.TextBox();
            this.txtNumeroDesde = new Brivitia.Controles.TextBox();
            this.chbFecha = new Brivitia.Controles.CheckBox();
            this.bscNombreCliente = new Brivitia.Controles.Buscador2();
            this.chbCliente = new Brivitia.Controles.CheckBox();
            this.bscCodigoCliente = new Brivitia.Controles.Buscador2();
            this.chbProcesoProductivo = new Brivitia.Controles.CheckBox();
            this.chbProducto = new Brivitia.Controles.CheckBox();
            this.chkMesCompleto = new Brivitia.Controles.CheckBox();
            this.dtpHasta = new Brivitia.Controles.DateTimePicker();
            this.lblHasta = new Brivitia.Controles.Label();
            this.dtpDesde = new Brivitia.Controles.DateTimePicker();
            this.lblDesde = new Brivitia.Controles.Label();
            this.btnConsultar = new Brivitia.Controles.Button();
            this.tspBarra = new System.Windows.Forms.ToolStrip();
            this.tsbRefrescar = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator5 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbImprimir = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator3 = new System.Windows.Forms.ToolStripSeparator();
            this.tsddExportar = new System.Windows.Forms.ToolStripDropDownButton();
            this.tsmiAExcel = new System.Windows.Forms.ToolStripMenuItem();
            this.tsmiAPDF = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbPreferencias = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator4 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbSalir = new System.Windows.Forms.ToolStripButton();
            this.stsStado.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ugDetalle)).BeginInit();
            this.gpbFiltroDeclaracion.SuspendLayout();
            this.tspBarra.SuspendLayout();
            this.SuspendLayout();
            // 
            // tssRegistros
            // 
            this.tssRegistros.Name = "tssRegistros";
            this.tssRegistros.Size = new System.Drawing.Size(64, 17);
            this.tssRegistros.Text = "0 Registros";
            // 
            // tssInfo
            // 
            this.tssInfo.Name = "tssInfo";
            this.tssInfo.Size = new System.Drawing.Size(905, 17);
            this.tssInfo.Spring = true;
            // 
            // stsStado
            // 
            this.stsStado.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tssInfo,
            this.ToolStripProgressBar1,
            this.tssRegistros});
            this.stsStado.Location = new System.Drawing.Point(0, 539);
            this.stsStado.Name = "stsStado";
            this.stsStado.Size = new System.Drawing.Size(984, 22);
            this.stsStado.TabIndex = 3;
            this.stsStado.Text = "statusStrip1";
            // 
            // ToolStripProgressBar1
            // 
            this.ToolStripProgressBar1.Name = "ToolStripProgressBar1";
            this.ToolStripProgressBar1.Size = new System.Drawing.Size(100, 16);
            this.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous;
            this.ToolStripProgressBar1.Visible = false;
            // 
            // UltraGridPrintDocument1
            // 
            this.UltraGridPrintDocument1.DocumentName = "Informe";
            this.UltraGridPrintDocument1.Footer.TextCenter = "";
            this.UltraGridPrintDocument1.Grid = this.ugDetalle;
            appearance22.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(224)))), ((int)(((byte)(224)))), ((int)(((byte)(224)))));
            appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular;
            this.UltraGridPrintDocument1.Header.Appearance = appearance22;
            this.UltraGridPrintDocument1.Header.BorderSides = ((System.Windows.Forms.Border3DSide)((System.Windows.Forms.Border3DSide.Bottom | System.Windows.Forms.Border3DSide.Bottom)));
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
            appearance26.BackColor = System.Drawing.SystemColors.Window;
            appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption;
            this.ugDetalle.DisplayLayout.Appearance = appearance26;
            appearance1.TextHAlignAsString = "Right";
            ultraGridColumn1.CellAppearance = appearance1;
            ultraGridColumn1.Header.Caption = "Número";
            ultraGridColumn1.Header.VisiblePosition = 0;
            ultraGridColumn1.Width = 60;
            appearance2.TextHAlignAsString = "Right";
            ultraGridColumn2.CellAppearance = appearance2;
            ultraGridColumn2.Header.Caption = "Orden Tarea";
            ultraGridColumn2.Header.VisiblePosition = 1;
            ultraGridColumn2.Width = 70;
            appearance34.TextHAlignAsString = "Center";
            ultraGridColumn3.CellAppearance = appearance34;
            ultraGridColumn3.Format = "dd/MM/yyyy";
            ultraGridColumn3.Header.Caption = "Fecha";
            ultraGridColumn3.Header.VisiblePosition = 3;
            ultraGridColumn3.Width = 80;
            appearance35.TextHAlignAsString = "Right";
            ultraGridColumn4.CellButtonAppearance = appearance35;
            ultraGridColumn4.Header.Caption = "Código Empleado";
            ultraGridColumn4.Header.VisiblePosition = 4;
            ultraGridColumn4.Hidden = true;
            ultraGridColumn4.Width = 80;
            ultraGridColumn5.Header.Caption = "Empleado";
            ultraGridColumn5.Header.VisiblePosition = 5;
            ultraGridColumn5.Width = 120;
            appearance3.TextHAlignAsString = "Right";
            ultraGridColumn6.CellAppearance = appearance3;
            ultraGridColumn6.Header.Caption = "Id Tipo Declaración";
            ultraGridColumn6.Header.VisiblePosition = 6;
            ultraGridColumn6.Hidden = true;
            ultraGridColumn6.Width = 100;
            ultraGridColumn7.Header.Caption = "Tipo Declaración";
            ultraGridColumn7.Header.VisiblePosition = 8;
            ultraGridColumn7.Width = 100;
            appearance4.TextHAlignAsString = "Right";
            ultraGridColumn8.CellAppearance = appearance4;
            ultraGridColumn8.Header.Caption = "Id Concepto No Productivo";
            ultraGridColumn8.Header.VisiblePosition = 9;
            ultraGridColumn8.Hidden = true;
            ultraGridColumn8.Width = 60;
            appearance5.TextHAlignAsString = "Right";
            ultraGridColumn9.CellAppearance = appearance5;
            ultraGridColumn9.Header.Caption = "Código Concepto No Productivo";
            ultraGridColumn9.Header.VisiblePosition = 10;
            ultraGridColumn9.Hidden = true;
            ultraGridColumn9.Width = 100;
            ultraGridColumn10.Header.Caption = "Concepto No Productivo";
            ultraGridColumn10.Header.VisiblePosition = 11;
            ultraGridColumn10.Width = 100;
            appearance7.TextHAlignAsString = "Right";
            ultraGridColumn11.CellAppearance = appearance7;
            ultraGridColumn11.Header.Caption = "S.";
            ultraGridColumn11.Header.VisiblePosition = 19;
            ultraGridColumn11.Hidden = true;
            ultraGridColumn11.Width = 30;
            ultraGridColumn12.Header.Caption = "Codigó Tipo Comprobante";
            ultraGridColumn12.Header.VisiblePosition = 7;
            ultraGridColumn12.Hidden = true;
            ultraGridColumn12.Width = 100;
            ultraGridColumn13.Header.Caption = "Tipo";
            ultraGridColumn13.Header.VisiblePosition = 20;
            ultraGridColumn13.Width = 100;
            ultraGridColumn14.Header.Caption = "L.";
            ultraGridColumn14.Header.VisiblePosition = 21;
            ultraGridColumn14.Hidden = true;
            ultraGridColumn14.Width = 30;
            appearance25.TextHAlignAsString = "Right";
            ultraGridColumn15.CellAppearance = appearance25;
            ultraGridColumn15.Header.Caption = "Emisor";
            ultraGridColumn15.Header.VisiblePosition = 22;
            ultraGridColumn15.Hidden = true;
            ultraGridColumn15.Width = 50;
            appearance32.TextHAlignAsString = "Right";
            ultraGridColumn16.CellAppearance = appearance32;
            ultraGridColumn16.Header.Caption = "Número";
            ultraGridColumn16.Header.VisiblePosition = 23;
            ultraGridColumn16.Width = 90;
            appearance33.TextHAlignAsString = "Right";
            ultraGridColumn17.CellAppearance = appearance33;
            ultraGridColumn17.Header.Caption = "Ln.";
            ultraGridColumn17.Header.VisiblePosition = 24;
            ultraGridColumn17.Width = 50;
            ultraGridColumn18.Header.Caption = "Código Producto";
            ultraGridColumn18.Header.VisiblePosition = 25;
            ultraGridColumn18.Width = 100;
            ultraGridColumn19.Header.Caption = "Producto";
            ultraGridColumn19.Header.VisiblePosition = 26;
            ultraGridColumn19.Width = 200;
            appearance14.TextHAlignAsString = "Right";
            ultraGridColumn20.CellAppearance = appearance14;
            ultraGridColumn20.Header.Caption = "Id Proceso Productivo";
            ultraGridColumn20.Header.VisiblePosition = 27;
            ultraGridColumn20.Hidden = true;
            ultraGridColumn20.Width = 70;
            ultraGridColumn21.Header.Caption = "Código Proc. Prod.";
            ultraGridColumn21.Header.VisiblePosition = 28;
            ultraGridColumn21.Width = 100;
            ultraGridColumn22.Header.Caption = "Proceso Productivo";
            ultraGridColumn22.Header.VisiblePosition = 29;
            ultraGridColumn22.Width = 200;
            ultraGridColumn23.Header.Caption = "Usuario";
            ultraGridColumn23.Header.VisiblePosition = 30;
            ultraGridColumn23.Width = 100;
            appearance10.TextHAlignAsString = "Center";
            ultraGridColumn24.CellAppearance = appearance10;
            ultraGridColumn24.Format = "dd/MM/yyyy HH:mm:ss";
            ultraGridColumn24.Header.Caption = "Fecha Alta";
            ultraGridColumn24.Header.VisiblePosition = 31;
            ultraGridColumn24.Width = 110;
            appearance11.TextHAlignAsString = "Right";
            ultraGridColumn25.CellAppearance = appearance11;
            ultraGridColumn25.Header.Caption = "Id Cliente";
            ultraGridColumn25.Header.VisiblePosition = 32;
            ultraGridColumn25.Hidden = true;
            ultraGridColumn25.Width = 70;
            appearance28.TextHAlignAsString = "Right";
            ultraGridColumn26.CellAppearance = appearance28;
            ultraGridColumn26.Header.Caption = "Código Cliente";
            ultraGridColumn26.Header.VisiblePosition = 33;
            ultraGridColumn26.Hidden = true;
            ultraGridColumn26.Width = 70;
            ultraGridColumn27.Header.Caption = "Cliente";
            ultraGridColumn27.Header.VisiblePosition = 34;
            ultraGridColumn27.Width = 200;
            appearance29.TextHAlignAsString = "Right";
            ultraGridColumn28.CellAppearance = appearance29;
            ultraGridColumn28.Header.Caption = "S. P.";
            ultraGridColumn28.Header.VisiblePosition = 35;
            ultraGridColumn28.Hidden = true;
            ultraGridColumn28.Width = 30;
            ultraGridColumn29.Header.Caption = "Código Tipo Comprobante Pedido";
            ultraGridColumn29.Header.VisiblePosition = 36;
            ultraGridColumn29.Hidden = true;
            ultraGridColumn29.Width = 100;
            ultraGridColumn30.Header.Caption = "Tipo Comprobante Pedido";
            ultraGridColumn30.Header.VisiblePosition = 37;
            ultraGridColumn30.Hidden = true;
            ultraGridColumn30.Width = 100;
            ultraGridColumn31.Header.Caption = "L.P.";
            ultraGridColumn31.Header.VisiblePosition = 38;
            ultraGridColumn31.Hidden = true;
            ultraGridColumn31.Width = 30;
            appearance40.TextHAlignAsString = "Right";
            ultraGridColumn32.CellAppearance = appearance40;
            ultraGridColumn32.Header.Caption = "Emisor P.";
            ultraGridColumn32.Header.VisiblePosition = 39;
            ultraGridColumn32.Hidden = true;
            ultraGridColumn32.Width = 50;
            appearance41.TextHAlignAsString = "Right";
            ultraGridColumn33.CellAppearance = appearance41;
            ultraGridColumn33.Header.Caption = "Número P.";
            ultraGridColumn33.Header.VisiblePosition = 40;
            ultraGridColumn33.Width = 90;
            ultraGridColumn34.Header.Caption = "Código Producto Pedido";
            ultraGridColumn34.Header.VisiblePosition = 42;
            ultraGridColumn34.Hidden = true;
            ultraGridColumn34.Width = 100;
            appearance42.TextHAlignAsString = "Right";
            ultraGridColumn35.CellAppearance = appearance42;
            ultraGridColumn35.Header.Caption = "Orden Pedido";
            ultraGridColumn35.Header.VisiblePosition = 41;
            ultraGridColumn35.Width = 50;
            appearance38.TextHAlignAsString = "Center";
            ultraGridColumn36.CellAppearance = appearance38;
            ultraGridColumn36.Format = "dd/MM/yyyy HH:mm";
            ultraGridColumn36.Header.Caption = "Fecha/Hora Inicio";
            ultraGridColumn36.Header.VisiblePosition = 12;
            ultraGridColumn36.Hidden = true;
            ultraGridColumn36.Width = 110;
            appearance39.TextHAlignAsString = "Center";
            ultraGridColumn37.CellAppearance = appearance39;
            ultraGridColumn37.Format = "dd/MM/yyyy";
            ultraGridColumn37.Header.Caption = "Fecha Inicio";
            ultraGridColumn37.Header.VisiblePosition = 13;
            ultraGridColumn37.Width = 80;
            appearance36.TextHAlignAsString = "Center";
            ultraGridColumn38.CellAppearance = appearance36;
            ultraGridColumn38.Format = "HH:mm";
            ultraGridColumn38.Header.Caption = "Hora Inicio";
            ultraGridColumn38.Header.VisiblePosition = 14;
            ultraGridColumn38.Width = 60;
            appearance37.TextHAlignAsString = "Center";
            ultraGridColumn39.CellAppearance = appearance37;
            ultraGridColumn39.Format = "dd/MM/yyyy HH:mm";
            ultraGridColumn39.Header.Caption = "Fecha/Hora Fin";
            ultraGridColumn39.Header.VisiblePosition = 15;
            ultraGridColumn39.Hidden = true;
            ultraGridColumn39.Width = 110;
            appearance20.TextHAlignAsString = "Center";
            ultraGridColumn40.CellAppearance = appearance20;
            ultraGridColumn40.Format = "dd/MM/yyyy";
            ultraGridColumn40.Header.Caption = "Fecha Fin";
            ultraGridColumn40.Header.VisiblePosition = 16;
            ultraGridColumn40.Width = 80;
            appearance30.TextHAlignAsString = "Center";
            ultraGridColumn41.CellAppearance = appearance30;
            ultraGridColumn41.Format = "HH:mm";
            ultraGridColumn41.Header.Caption = "Hora Fin";
            ultraGridColumn41.Header.VisiblePosition = 17;
            ultraGridColumn41.Width = 60;
            appearance31.TextHAlignAsString = "Right";
            ultraGridColumn42.CellAppearance = appearance31;
            ultraGridColumn42.Format = "N2";
            ultraGridColumn42.Header.Caption = "Horas Reportadas";
            ultraGridColumn42.Header.VisiblePosition = 18;
            ultraGridColumn42.Width = 80;
            ultraGridColumn43.Header.Caption = "Operación";
            ultraGridColumn43.Header.VisiblePosition = 2;
            ultraGridBand1.Columns.Add(ultraGridColumn1);
            ultraGridBand1.Columns.Add(ultraGridColumn2);
            ultraGridBand1.Columns.Add(ultraGridColumn3);
            ultraGridBand1.Columns.Add(ultraGridColumn4);
            ultraGridBand1.Columns.Add(ultraGridColumn5);
            ultraGridBand1.Columns.Add(ultraGridColumn6);
            ultraGridBand1.Columns.Add(ultraGridColumn7);
            ultraGridBand1.Columns.Add(ultraGridColumn8);
            ultraGridBand1.Columns.Add(ultraGridColumn9);
            ultraGridBand1.Columns.Add(ultraGridColumn10);
            ultraGridBand1.Columns.Add(ultraGridColumn11);
            ultraGridBand1.Columns.Add(ultraGridColumn12);
            ultraGridBand1.Columns.Add(ultraGridColumn13);
            ultraGridBand1.Columns.Add(ultraGridColumn14);
            ultraGridBand1.Columns.Add(ultraGridColumn15);
            ultraGridBand1.Columns.Add(ultraGridColumn16);
            ultraGridBand1.Columns.Add(ultraGridColumn17);
            ultraGridBand1.Columns.Add(ultraGridColumn18);
            ultraGridBand1.Columns.Add(ultraGridColumn19);
            ultraGridBand1.Columns.Add(ultraGridColumn20);
            ultraGridBand1.Columns.Add(ultraGridColumn21);
            ultraGridBand1.Columns.Add(ultraGridColumn22);
            ultraGridBand1.Columns.Add(ultraGridColumn23);
            ultraGridBand1.Columns.Add(ultraGridColumn24);
            ultraGridBand1.Columns.Add(ultraGridColumn25);
            ultraGridBand1.Columns.Add(ultraGridColumn26);
            ultraGridBand1.Columns.Add(ultraGridColumn27);
            ultraGridBand1.Columns.Add(ultraGridColumn28);
            ultraGridBand1.Columns.Add(ultraGridColumn29);
            ultraGridBand1.Columns.Add(ultraGridColumn30);
            ultraGridBand1.Columns.Add(ultraGridColumn31);
            ultraGridBand1.Columns.Add(ultraGridColumn32);
            ultraGridBand1.Columns.Add(ultraGridColumn33);
            ultraGridBand1.Columns.Add(ultraGridColumn34);
            ultraGridBand1.Columns.Add(ultraGridColumn35);
            ultraGridBand1.Columns.Add(ultraGridColumn36);
            ultraGridBand1.Columns.Add(ultraGridColumn37);
            ultraGridBand1.Columns.Add(ultraGridColumn38);
            ultraGridBand1.Columns.Add(ultraGridColumn39);
            ultraGridBand1.Columns.Add(ultraGridColumn40);
            ultraGridBand1.Columns.Add(ultraGridColumn41);
            ultraGridBand1.Columns.Add(ultraGridColumn42);
            ultraGridBand1.Columns.Add(ultraGridColumn43);
            this.ugDetalle.DisplayLayout.BandsSerializer.Add(ultraGridBand1);
            this.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder;
            appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance62.BorderColor = System.Drawing.SystemColors.Window;
            this.ugDetalle.DisplayLayout.GroupByBox.Appearance = appearance62;
            appearance68.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = appearance68;
            this.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar.";
            appearance70.BackColor = System.Drawing.SystemColors.ControlLightLight;
            appearance70.BackColor2 = System.Drawing.SystemColors.Control;
            appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal;
            appearance70.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = appearance70;
            this.ugDetalle.DisplayLayout.MaxColScrollRegions = 1;
            this.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1;
            appearance71.BackColor = System.Drawing.SystemColors.Window;
            appearance71.ForeColor = System.Drawing.SystemColors.ControlText;
            this.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = appearance71;
            appearance79.BackColor = System.Drawing.SystemColors.Highlight;
            appearance79.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = appearance79;
            this.ugDetalle.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No;
            this.ugDetalle.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;
            this.ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False;
            this.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            appearance80.BackColor = System.Drawing.SystemColors.Window;
            this.ugDetalle.DisplayLayout.Override.CardAreaAppearance = appearance80;
            appearance81.BorderColor = System.Drawing.Color.Silver;
            appearance81.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.ugDetalle.DisplayLayout.Override.CellAppearance = appearance81;
            this.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
            this.ugDetalle.DisplayLayout.Override.CellPadding = 0;
            appearance83.BackColor = System.Drawing.SystemColors.Control;
            appearance83.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance83.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal;
            appearance83.BorderColor = System.Drawing.SystemColors.Window;
            this.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = appearance83;
            appearance15.TextHAlignAsString = "Left";
            this.ugDetalle.DisplayLayout.Override.HeaderAppearance = appearance15;
            this.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
            appearance16.BackColor = System.Drawing.SystemColors.Window;
            appearance16.BorderColor = System.Drawing.Color.Silver;
            this.ugDetalle.DisplayLayout.Override.RowAppearance = appearance16;
            this.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True;
            appearance78.BackColor = System.Drawing.SystemColors.ControlLight;
            this.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = appearance78;
            this.ugDetalle.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True;
            this.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
            this.ugDetalle.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ugDetalle.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.ugDetalle.Location = new System.Drawing.Point(0, 208);
            this.ugDetalle.Name = "ugDetalle";
            this.ugDetalle.Size = new System.Drawing.Size(984, 331);
            this.ugDetalle.TabIndex = 2;
            this.ugDetalle.ToolStripLabelRegistros = this.tssRegistros;
            this.ugDetalle.ToolStripMenuExpandir = null;
            // 
            // UltraPrintPreviewDialog1
            // 
            this.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1";
            // 
            // gpbFiltroDeclaracion
            // 
            this.gpbFiltroDeclaracion.Controls.Add(this.bscNombreTareas);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbConceptoNoProductivo);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbTipoDeclaracion);
            this.gpbFiltroDeclaracion.Controls.Add(this.cmbConceptoNoProductivo);
            this.gpbFiltroDeclaracion.Controls.Add(this.cmbTipoDeclaracion);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbCodigoOperacion);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbCentroEmisorPedido);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbCentroEmisor);
            this.gpbFiltroDeclaracion.Controls.Add(this.cmbCentroEmisorPedido);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbLetraFiscalPedido);
            this.gpbFiltroDeclaracion.Controls.Add(this.cmbCentroEmisor);
            this.gpbFiltroDeclaracion.Controls.Add(this.cmbLetraFiscalPedido);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbLetraFiscal);
            this.gpbFiltroDeclaracion.Controls.Add(this.cmbLetraFiscal);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbResponsable);
            this.gpbFiltroDeclaracion.Controls.Add(this.cmbResponsable);
            this.gpbFiltroDeclaracion.Controls.Add(this.txtPlanMaestroNumero);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbPlanMaestroNumero);
            this.gpbFiltroDeclaracion.Controls.Add(this.txtLineaPedido);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbLineaPedido);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbTipoComprobantePedido);
            this.gpbFiltroDeclaracion.Controls.Add(this.cmbTipoComprobantePedido);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbNumeroPedido);
            this.gpbFiltroDeclaracion.Controls.Add(this.txtNumeroPedidoDesde);
            this.gpbFiltroDeclaracion.Controls.Add(this.bscDescripcionProcesoProductivo);
            this.gpbFiltroDeclaracion.Controls.Add(this.bscNombreProducto);
            this.gpbFiltroDeclaracion.Controls.Add(this.bscCodigoProcesoProductivo);
            this.gpbFiltroDeclaracion.Controls.Add(this.bscCodigoProducto);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbTipoComprobante);
            this.gpbFiltroDeclaracion.Controls.Add(this.cmbTipoComprobante);
            this.gpbFiltroDeclaracion.Controls.Add(this.lblNumeroPedidoHasta);
            this.gpbFiltroDeclaracion.Controls.Add(this.lblNumeroHasta);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbOrdenProduccion);
            this.gpbFiltroDeclaracion.Controls.Add(this.txtNumeroPedidoHasta);
            this.gpbFiltroDeclaracion.Controls.Add(this.txtNumeroHasta);
            this.gpbFiltroDeclaracion.Controls.Add(this.txtNumeroDesde);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbFecha);
            this.gpbFiltroDeclaracion.Controls.Add(this.bscNombreCliente);
            this.gpbFiltroDeclaracion.Controls.Add(this.bscCodigoCliente);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbProcesoProductivo);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbCliente);
            this.gpbFiltroDeclaracion.Controls.Add(this.chbProducto);
            this.gpbFiltroDeclaracion.Controls.Add(this.chkMesCompleto);
            this.gpbFiltroDeclaracion.Controls.Add(this.dtpHasta);
            this.gpbFiltroDeclaracion.Controls.Add(this.dtpDesde);
            this.gpbFiltroDeclaracion.Controls.Add(this.lblDesde);
            this.gpbFiltroDeclaracion.Controls.Add(this.lblHasta);
            this.gpbFiltroDeclaracion.Dock = System.Windows.Forms.DockStyle.Top;
            this.gpbFiltroDeclaracion.Location = new System.Drawing.Point(0, 29);
            this.gpbFiltroDeclaracion.Name = "gpbFiltroDeclaracion";
            this.gpbFiltroDeclaracion.Size = new System.Drawing.Size(984, 179);
            this.gpbFiltroDeclaracion.TabIndex = 0;
            this.gpbFiltroDeclaracion.TabStop = false;
            this.gpbFiltroDeclaracion.Text = "Producción";
            // 
            // bscNombreTareas
            // 
            this.bscNombreTareas.ActivarFiltroEnGrilla = true;
            this.bscNombreTareas.BindearPropiedadControl = null;
            this.bscNombreTareas.BindearPropiedadEntidad = null;
            this.bscNombreTareas.ConfigBuscador = null;
            this.bscNombreTareas.Datos = null;
            this.bscNombreTareas.Enabled = false;
            this.bscNombreTareas.FilaDevuelta = null;
            this.bscNombreTareas.ForeColorFocus = System.Drawing.Color.Red;
            this.bscNombreTareas.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.bscNombreTareas.IsDecimal = false;
            this.bscNombreTareas.IsNumber = false;
            this.bscNombreTareas.IsPK = false;
            this.bscNombreTareas.IsRequired = false;
            this.bscNombreTareas.Key = "";
            this.bscNombreTareas.LabelAsoc = null;
            this.bscNombreTareas.Location = new System.Drawing.Point(329, 21);
            this.bscNombreTareas.Margin = new System.Windows.Forms.Padding(4);
            this.bscNombreTareas.MaxLengh = "32767";
            this.bscNombreTareas.Name = "bscNombreTareas";
            this.bscNombreTareas.Permitido = true;
            this.bscNombreTareas.PermitidoNoBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(248)))), ((int)(((byte)(248)))), ((int)(((byte)(248)))));
            this.bscNombreTareas.PermitidoNoForeColor = System.Drawing.Color.Black;
            this.bscNombreTareas.PermitidoSiBackColor = System.Drawing.Color.White;
            this.bscNombreTareas.PermitidoSiForeColor = System.Drawing.Color.Black;
            this.bscNombreTareas.Selecciono = false;
            this.bscNombreTareas.Size = new System.Drawing.Size(105, 20);
            this.bscNombreTareas.TabIndex = 47;
            // 
            // chbConceptoNoProductivo
            // 
            this.chbConceptoNoProductivo.AutoSize = true;
            this.chbConceptoNoProductivo.BindearPropiedadControl = null;
            this.chbConceptoNoProductivo.BindearPropiedadEntidad = null;
            this.chbConceptoNoProductivo.ForeColorFocus = System.Drawing.Color.Red;
            this.chbConceptoNoProductivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbConceptoNoProductivo.IsPK = false;
            this.chbConceptoNoProductivo.IsRequired = false;
            this.chbConceptoNoProductivo.Key = null;
            this.chbConceptoNoProductivo.LabelAsoc = null;
            this.chbConceptoNoProductivo.Location = new System.Drawing.Point(280, 50);
            this.chbConceptoNoProductivo.Name = "chbConceptoNoProductivo";
            this.chbConceptoNoProductivo.Size = new System.Drawing.Size(72, 17);
            this.chbConceptoNoProductivo.TabIndex = 12;
            this.chbConceptoNoProductivo.Text = "Concepto";
            // 
            // chbTipoDeclaracion
            // 
            this.chbTipoDeclaracion.AutoSize = true;
            this.chbTipoDeclaracion.BindearPropiedadControl = null;
            this.chbTipoDeclaracion.BindearPropiedadEntidad = null;
            this.chbTipoDeclaracion.ForeColorFocus = System.Drawing.Color.Red;
            this.chbTipoDeclaracion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbTipoDeclaracion.IsPK = false;
            this.chbTipoDeclaracion.IsRequired = false;
            this.chbTipoDeclaracion.Key = null;
            this.chbTipoDeclaracion.LabelAsoc = null;
            this.chbTipoDeclaracion.Location = new System.Drawing.Point(12, 50);
            this.chbTipoDeclaracion.Name = "chbTipoDeclaracion";
            this.chbTipoDeclaracion.Size = new System.Drawing.Size(107, 17);
            this.chbTipoDeclaracion.TabIndex = 10;
            this.chbTipoDeclaracion.Text = "Tipo Declaración";
            // 
            // cmbConceptoNoProductivo
            // 
            this.cmbConceptoNoProductivo.BindearPropiedadControl = "";
            this.cmbConceptoNoProductivo.BindearPropiedadEntidad = "";
            this.cmbConceptoNoProductivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbConceptoNoProductivo.Enabled = false;
            this.cmbConceptoNoProductivo.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.cmbConceptoNoProductivo.ForeColorFocus = System.Drawing.Color.Red;
            this.cmbConceptoNoProductivo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.cmbConceptoNoProductivo.FormattingEnabled = true;
            this.cmbConceptoNoProductivo.IsPK = false;
            this.cmbConceptoNoProductivo.IsRequired = false;
            this.cmbConceptoNoProductivo.Key = null;
            this.cmbConceptoNoProductivo.LabelAsoc = this.chbConceptoNoProductivo;
            this.cmbConceptoNoProductivo.Location = new System.Drawing.Point(357, 46);
            this.cmbConceptoNoProductivo.Name = "cmbConceptoNoProductivo";
            this.cmbConceptoNoProductivo.Size = new System.Drawing.Size(140, 21);
            this.cmbConceptoNoProductivo.TabIndex = 13;
            // 
            // cmbTipoDeclaracion
            // 
            this.cmbTipoDeclaracion.BindearPropiedadControl = "";
            this.cmbTipoDeclaracion.BindearPropiedadEntidad = "";
            this.cmbTipoDeclaracion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbTipoDeclaracion.Enabled = false;
            this.cmbTipoDeclaracion.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.cmbTipoDeclaracion.ForeColorFocus = System.Drawing.Color.Red;
            this.cmbTipoDeclaracion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.cmbTipoDeclaracion.FormattingEnabled = true;
            this.cmbTipoDeclaracion.IsPK = false;
            this.cmbTipoDeclaracion.IsRequired = false;
            this.cmbTipoDeclaracion.Key = null;
            this.cmbTipoDeclaracion.LabelAsoc = this.chbTipoDeclaracion;
            this.cmbTipoDeclaracion.Location = new System.Drawing.Point(134, 48);
            this.cmbTipoDeclaracion.Name = "cmbTipoDeclaracion";
            this.cmbTipoDeclaracion.Size = new System.Drawing.Size(140, 21);
            this.cmbTipoDeclaracion.TabIndex = 11;
            // 
            // chbCodigoOperacion
            // 
            this.chbCodigoOperacion.AutoSize = true;
            this.chbCodigoOperacion.BindearPropiedadControl = null;
            this.chbCodigoOperacion.BindearPropiedadEntidad = null;
            this.chbCodigoOperacion.ForeColorFocus = System.Drawing.Color.Red;
            this.chbCodigoOperacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbCodigoOperacion.IsPK = false;
            this.chbCodigoOperacion.IsRequired = false;
            this.chbCodigoOperacion.Key = null;
            this.chbCodigoOperacion.LabelAsoc = null;
            this.chbCodigoOperacion.Location = new System.Drawing.Point(280, 23);
            this.chbCodigoOperacion.Name = "chbCodigoOperacion";
            this.chbCodigoOperacion.Size = new System.Drawing.Size(54, 17);
            this.chbCodigoOperacion.TabIndex = 2;
            this.chbCodigoOperacion.Text = "Tarea";
            // 
            // chbCentroEmisorPedido
            // 
            this.chbCentroEmisorPedido.AutoSize = true;
            this.chbCentroEmisorPedido.BindearPropiedadControl = null;
            this.chbCentroEmisorPedido.BindearPropiedadEntidad = null;
            this.chbCentroEmisorPedido.ForeColorFocus = System.Drawing.Color.Red;
            this.chbCentroEmisorPedido.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbCentroEmisorPedido.IsPK = false;
            this.chbCentroEmisorPedido.IsRequired = false;
            this.chbCentroEmisorPedido.Key = null;
            this.chbCentroEmisorPedido.LabelAsoc = null;
            this.chbCentroEmisorPedido.Location = new System.Drawing.Point(440, 153);
            this.chbCentroEmisorPedido.Name = "chbCentroEmisorPedido";
            this.chbCentroEmisorPedido.Size = new System.Drawing.Size(57, 17);
            this.chbCentroEmisorPedido.TabIndex = 39;
            this.chbCentroEmisorPedido.Text = "Emisor";
            this.chbCentroEmisorPedido.UseVisualStyleBackColor = true;
            // 
            // chbCentroEmisor
            // 
            this.chbCentroEmisor.AutoSize = true;
            this.chbCentroEmisor.BindearPropiedadControl = null;
            this.chbCentroEmisor.BindearPropiedadEntidad = null;
            this.chbCentroEmisor.ForeColorFocus = System.Drawing.Color.Red;
            this.chbCentroEmisor.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbCentroEmisor.IsPK = false;
            this.chbCentroEmisor.IsRequired = false;
            this.chbCentroEmisor.Key = null;
            this.chbCentroEmisor.LabelAsoc = null;
            this.chbCentroEmisor.Location = new System.Drawing.Point(440, 77);
            this.chbCentroEmisor.Name = "chbCentroEmisor";
            this.chbCentroEmisor.Size = new System.Drawing.Size(57, 17);
            this.chbCentroEmisor.TabIndex = 18;
            this.chbCentroEmisor.Text = "Emisor";
            this.chbCentroEmisor.UseVisualStyleBackColor = true;
            // 
            // cmbCentroEmisorPedido
            // 
            this.cmbCentroEmisorPedido.BindearPropiedadControl = null;
            this.cmbCentroEmisorPedido.BindearPropiedadEntidad = null;
            this.cmbCentroEmisorPedido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbCentroEmisorPedido.Enabled = false;
            this.cmbCentroEmisorPedido.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.cmbCentroEmisorPedido.ForeColorFocus = System.Drawing.Color.Red;
            this.cmbCentroEmisorPedido.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.cmbCentroEmisorPedido.FormattingEnabled = true;
            this.cmbCentroEmisorPedido.IsPK = false;
            this.cmbCentroEmisorPedido.IsRequired = false;
            this.cmbCentroEmisorPedido.Key = null;
            this.cmbCentroEmisorPedido.LabelAsoc = this.chbCentroEmisorPedido;
            this.cmbCentroEmisorPedido.Location = new System.Drawing.Point(499, 151);
            this.cmbCentroEmisorPedido.Name = "cmbCentroEmisorPedido";
            this.cmbCentroEmisorPedido.Size = new System.Drawing.Size(40, 21);
            this.cmbCentroEmisorPedido.TabIndex = 40;
            // 
            // chbLetraFiscalPedido
            // 
            this.chbLetraFiscalPedido.AutoSize = true;
            this.chbLetraFiscalPedido.BindearPropiedadControl = null;
            this.chbLetraFiscalPedido.BindearPropiedadEntidad = null;
            this.chbLetraFiscalPedido.ForeColorFocus = System.Drawing.Color.Red;
            this.chbLetraFiscalPedido.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbLetraFiscalPedido.IsPK = false;
            this.chbLetraFiscalPedido.IsRequired = false;
            this.chbLetraFiscalPedido.Key = null;
            this.chbLetraFiscalPedido.LabelAsoc = null;
            this.chbLetraFiscalPedido.Location = new System.Drawing.Point(340, 153);
            this.chbLetraFiscalPedido.Name = "chbLetraFiscalPedido";
            this.chbLetraFiscalPedido.Size = new System.Drawing.Size(50, 17);
            this.chbLetraFiscalPedido.TabIndex = 37;
            this.chbLetraFiscalPedido.Text = "Letra";
            this.chbLetraFiscalPedido.UseVisualStyleBackColor = true;
            // 
            // cmbCentroEmisor
            // 
            this.cmbCentroEmisor.BindearPropiedadControl = null;
            this.cmbCentroEmisor.BindearPropiedadEntidad = null;
            this.cmbCentroEmisor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbCentroEmisor.Enabled = false;
            this.cmbCentroEmisor.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.cmbCentroEmisor.ForeColorFocus = System.Drawing.Color.Red;
            this.cmbCentroEmisor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.cmbCentroEmisor.FormattingEnabled = true;
            this.cmbCentroEmisor.IsPK = false;
            this.cmbCentroEmisor.IsRequired = false;
            this.cmbCentroEmisor.Key = null;
            this.cmbCentroEmisor.LabelAsoc = this.chbCentroEmisor;
            this.cmbCentroEmisor.Location = new System.Drawing.Point(499, 75);
            this.cmbCentroEmisor.Name = "cmbCentroEmisor";
            this.cmbCentroEmisor.Size = new System.Drawing.Size(40, 21);
            this.cmbCentroEmisor.TabIndex = 19;
            // 
            // cmbLetraFiscalPedido
            // 
            this.cmbLetraFiscalPedido.BindearPropiedadControl = null;
            this.cmbLetraFiscalPedido.BindearPropiedadEntidad = null;
            this.cmbLetraFiscalPedido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbLetraFiscalPedido.Enabled = false;
            this.cmbLetraFiscalPedido.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.cmbLetraFiscalPedido.ForeColorFocus = System.Drawing.Color.Red;
            this.cmbLetraFiscalPedido.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.cmbLetraFiscalPedido.FormattingEnabled = true;
            this.cmbLetraFiscalPedido.IsPK = false;
            this.cmbLetraFiscalPedido.IsRequired = false;
            this.cmbLetraFiscalPedido.Key = null;
            this.cmbLetraFiscalPedido.LabelAsoc = this.chbLetraFiscalPedido;
            this.cmbLetraFiscalPedido.Location = new System.Drawing.Point(396, 151);
            this.cmbLetraFiscalPedido.Name = "cmbLetraFiscalPedido";
            this.cmbLetraFiscalPedido.Size = new System.Drawing.Size(38, 21);
            this.cmbLetraFiscalPedido.TabIndex = 38;
            // 
            // chbLetraFiscal
            // 
            this.chbLetraFiscal.AutoSize = true;
            this.chbLetraFiscal.BindearPropiedadControl = null;
            this.chbLetraFiscal.BindearPropiedadEntidad = null;
            this.chbLetraFiscal.ForeColorFocus = System.Drawing.Color.Red;
            this.chbLetraFiscal.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbLetraFiscal.IsPK = false;
            this.chbLetraFiscal.IsRequired = false;
            this.chbLetraFiscal.Key = null;
            this.chbLetraFiscal.LabelAsoc = null;
            this.chbLetraFiscal.Location = new System.Drawing.Point(340, 77);
            this.chbLetraFiscal.Name = "chbLetraFiscal";
            this.chbLetraFiscal.Size = new System.Drawing.Size(50, 17);
            this.chbLetraFiscal.TabIndex = 16;
            this.chbLetraFiscal.Text = "Letra";
            this.chbLetraFiscal.UseVisualStyleBackColor = true;
            // 
            // cmbLetraFiscal
            // 
            this.cmbLetraFiscal.BindearPropiedadControl = null;
            this.cmbLetraFiscal.BindearPropiedadEntidad = null;
            this.cmbLetraFiscal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbLetraFiscal.Enabled = false;
            this.cmbLetraFiscal.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.cmbLetraFiscal.ForeColorFocus = System.Drawing.Color.Red;
            this.cmbLetraFiscal.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.cmbLetraFiscal.FormattingEnabled = true;
            this.cmbLetraFiscal.IsPK = false;
            this.cmbLetraFiscal.IsRequired = false;
            this.cmbLetraFiscal.Key = null;
            this.cmbLetraFiscal.LabelAsoc = this.chbLetraFiscal;
            this.cmbLetraFiscal.Location = new System.Drawing.Point(396, 75);
            this.cmbLetraFiscal.Name = "cmbLetraFiscal";
            this.cmbLetraFiscal.Size = new System.Drawing.Size(38, 21);
            this.cmbLetraFiscal.TabIndex = 17;
            // 
            // chbResponsable
            // 
            this.chbResponsable.AutoSize = true;
            this.chbResponsable.BindearPropiedadControl = null;
            this.chbResponsable.BindearPropiedadEntidad = null;
            this.chbResponsable.ForeColorFocus = System.Drawing.Color.Red;
            this.chbResponsable.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbResponsable.IsPK = false;
            this.chbResponsable.IsRequired = false;
            this.chbResponsable.Key = null;
            this.chbResponsable.LabelAsoc = null;
            this.chbResponsable.Location = new System.Drawing.Point(12, 23);
            this.chbResponsable.Name = "chbResponsable";
            this.chbResponsable.Size = new System.Drawing.Size(66, 17);
            this.chbResponsable.TabIndex = 0;
            this.chbResponsable.Text = "Operario";
            // 
            // cmbResponsable
            // 
            this.cmbResponsable.BindearPropiedadControl = "";
            this.cmbResponsable.BindearPropiedadEntidad = "";
            this.cmbResponsable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbResponsable.Enabled = false;
            this.cmbResponsable.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.cmbResponsable.ForeColorFocus = System.Drawing.Color.Red;
            this.cmbResponsable.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.cmbResponsable.FormattingEnabled = true;
            this.cmbResponsable.IsPK = false;
            this.cmbResponsable.IsRequired = false;
            this.cmbResponsable.Key = null;
            this.cmbResponsable.LabelAsoc = this.chbResponsable;
            this.cmbResponsable.Location = new System.Drawing.Point(134, 21);
            this.cmbResponsable.Name = "cmbResponsable";
            this.cmbResponsable.Size = new System.Drawing.Size(140, 21);
            this.cmbResponsable.TabIndex = 1;
            // 
            // txtPlanMaestroNumero
            // 
            this.txtPlanMaestroNumero.BackColor = System.Drawing.SystemColors.Window;
            this.txtPlanMaestroNumero.BindearPropiedadControl = null;
            this.txtPlanMaestroNumero.BindearPropiedadEntidad = null;
            this.txtPlanMaestroNumero.Enabled = false;
            this.txtPlanMaestroNumero.ForeColorFocus = System.Drawing.Color.Red;
            this.txtPlanMaestroNumero.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.txtPlanMaestroNumero.Formato = "";
            this.txtPlanMaestroNumero.IsDecimal = false;
            this.txtPlanMaestroNumero.IsNumber = true;
            this.txtPlanMaestroNumero.IsPK = false;
            this.txtPlanMaestroNumero.IsRequired = false;
            this.txtPlanMaestroNumero.Key = "";
            this.txtPlanMaestroNumero.LabelAsoc = null;
            this.txtPlanMaestroNumero.Location = new System.Drawing.Point(891, 75);
            this.txtPlanMaestroNumero.MaxLength = 8;
            this.txtPlanMaestroNumero.Name = "txtPlanMaestroNumero";
            this.txtPlanMaestroNumero.Size = new System.Drawing.Size(54, 20);
            this.txtPlanMaestroNumero.TabIndex = 25;
            this.txtPlanMaestroNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // chbPlanMaestroNumero
            // 
            this.chbPlanMaestroNumero.AutoSize = true;
            this.chbPlanMaestroNumero.BindearPropiedadControl = null;
            this.chbPlanMaestroNumero.BindearPropiedadEntidad = null;
            this.chbPlanMaestroNumero.ForeColorFocus = System.Drawing.Color.Red;
            this.chbPlanMaestroNumero.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbPlanMaestroNumero.IsPK = false;
            this.chbPlanMaestroNumero.IsRequired = false;
            this.chbPlanMaestroNumero.Key = null;
            this.chbPlanMaestroNumero.LabelAsoc = null;
            this.chbPlanMaestroNumero.Location = new System.Drawing.Point(794, 77);
            this.chbPlanMaestroNumero.Name = "chbPlanMaestroNumero";
            this.chbPlanMaestroNumero.Size = new System.Drawing.Size(88, 17);
            this.chbPlanMaestroNumero.TabIndex = 24;
            this.chbPlanMaestroNumero.Text = "Plan Maestro";
            // 
            // txtLineaPedido
            // 
            this.txtLineaPedido.BackColor = System.Drawing.SystemColors.Window;
            this.txtLineaPedido.BindearPropiedadControl = null;
            this.txtLineaPedido.BindearPropiedadEntidad = null;
            this.txtLineaPedido.Enabled = false;
            this.txtLineaPedido.ForeColorFocus = System.Drawing.Color.Red;
            this.txtLineaPedido.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.txtLineaPedido.Formato = "";
            this.txtLineaPedido.IsDecimal = false;
            this.txtLineaPedido.IsNumber = true;
            this.txtLineaPedido.IsPK = false;
            this.txtLineaPedido.IsRequired = false;
            this.txtLineaPedido.Key = "";
            this.txtLineaPedido.LabelAsoc = null;
            this.txtLineaPedido.Location = new System.Drawing.Point(891, 151);
            this.txtLineaPedido.MaxLength = 8;
            this.txtLineaPedido.Name = "txtLineaPedido";
            this.txtLineaPedido.Size = new System.Drawing.Size(54, 20);
            this.txtLineaPedido.TabIndex = 46;
            this.txtLineaPedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // chbLineaPedido
            // 
            this.chbLineaPedido.AutoSize = true;
            this.chbLineaPedido.BindearPropiedadControl = null;
            this.chbLineaPedido.BindearPropiedadEntidad = null;
            this.chbLineaPedido.ForeColorFocus = System.Drawing.Color.Red;
            this.chbLineaPedido.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbLineaPedido.IsPK = false;
            this.chbLineaPedido.IsRequired = false;
            this.chbLineaPedido.Key = null;
            this.chbLineaPedido.LabelAsoc = null;
            this.chbLineaPedido.Location = new System.Drawing.Point(794, 153);
            this.chbLineaPedido.Name = "chbLineaPedido";
            this.chbLineaPedido.Size = new System.Drawing.Size(52, 17);
            this.chbLineaPedido.TabIndex = 45;
            this.chbLineaPedido.Text = "Linea";
            // 
            // chbTipoComprobantePedido
            // 
            this.chbTipoComprobantePedido.AutoSize = true;
            this.chbTipoComprobantePedido.BindearPropiedadControl = null;
            this.chbTipoComprobantePedido.BindearPropiedadEntidad = null;
            this.chbTipoComprobantePedido.ForeColorFocus = System.Drawing.Color.Red;
            this.chbTipoComprobantePedido.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbTipoComprobantePedido.IsPK = false;
            this.chbTipoComprobantePedido.IsRequired = false;
            this.chbTipoComprobantePedido.Key = null;
            this.chbTipoComprobantePedido.LabelAsoc = null;
            this.chbTipoComprobantePedido.Location = new System.Drawing.Point(12, 153);
            this.chbTipoComprobantePedido.Name = "chbTipoComprobantePedido";
            this.chbTipoComprobantePedido.Size = new System.Drawing.Size(83, 17);
            this.chbTipoComprobantePedido.TabIndex = 35;
            this.chbTipoComprobantePedido.Text = "Tipo Pedido";
            // 
            // cmbTipoComprobantePedido
            // 
            this.cmbTipoComprobantePedido.BindearPropiedadControl = "";
            this.cmbTipoComprobantePedido.BindearPropiedadEntidad = "";
            this.cmbTipoComprobantePedido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbTipoComprobantePedido.Enabled = false;
            this.cmbTipoComprobantePedido.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.cmbTipoComprobantePedido.ForeColorFocus = System.Drawing.Color.Red;
            this.cmbTipoComprobantePedido.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.cmbTipoComprobantePedido.FormattingEnabled = true;
            this.cmbTipoComprobantePedido.IsPK = false;
            this.cmbTipoComprobantePedido.IsRequired = false;
            this.cmbTipoComprobantePedido.Key = null;
            this.cmbTipoComprobantePedido.LabelAsoc = null;
            this.cmbTipoComprobantePedido.Location = new System.Drawing.Point(134, 151);
            this.cmbTipoComprobantePedido.Name = "cmbTipoComprobantePedido";
            this.cmbTipoComprobantePedido.Size = new System.Drawing.Size(200, 21);
            this.cmbTipoComprobantePedido.TabIndex = 36;
            // 
            // chbNumeroPedido
            // 
            this.chbNumeroPedido.AutoSize = true;
            this.chbNumeroPedido.BindearPropiedadControl = null;
            this.chbNumeroPedido.BindearPropiedadEntidad = null;
            this.chbNumeroPedido.ForeColorFocus = System.Drawing.Color.Red;
            this.chbNumeroPedido.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbNumeroPedido.IsPK = false;
            this.chbNumeroPedido.IsRequired = false;
            this.chbNumeroPedido.Key = null;
            this.chbNumeroPedido.LabelAsoc = null;
            this.chbNumeroPedido.Location = new System.Drawing.Point(544, 153);
            this.chbNumeroPedido.Name = "chbNumeroPedido";
            this.chbNumeroPedido.Size = new System.Drawing.Size(63, 17);
            this.chbNumeroPedido.TabIndex = 41;
            this.chbNumeroPedido.Text = "Número";
            this.chbNumeroPedido.UseVisualStyleBackColor = true;
            // 
            // txtNumeroPedidoDesde
            // 
            this.txtNumeroPedidoDesde.BackColor = System.Drawing.SystemColors.Window;
            this.txtNumeroPedidoDesde.BindearPropiedadControl = null;
            this.txtNumeroPedidoDesde.BindearPropiedadEntidad = null;
            this.txtNumeroPedidoDesde.Enabled = false;
            this.txtNumeroPedidoDesde.ForeColorFocus = System.Drawing.Color.Red;
            this.txtNumeroPedidoDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.txtNumeroPedidoDesde.Formato = "";
            this.txtNumeroPedidoDesde.IsDecimal = false;
            this.txtNumeroPedidoDesde.IsNumber = true;
            this.txtNumeroPedidoDesde.IsPK = false;
            this.txtNumeroPedidoDesde.IsRequired = false;
            this.txtNumeroPedidoDesde.Key = "";
            this.txtNumeroPedidoDesde.LabelAsoc = null;
            this.txtNumeroPedidoDesde.Location = new System.Drawing.Point(625, 151);
            this.txtNumeroPedidoDesde.MaxLength = 8;
            this.txtNumeroPedidoDesde.Name = "txtNumeroPedidoDesde";
            this.txtNumeroPedidoDesde.Size = new System.Drawing.Size(69, 20);
            this.txtNumeroPedidoDesde.TabIndex = 42;
            this.txtNumeroPedidoDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // bscDescripcionProcesoProductivo
            // 
            this.bscDescripcionProcesoProductivo.ActivarFiltroEnGrilla = true;
            this.bscDescripcionProcesoProductivo.BindearPropiedadControl = null;
            this.bscDescripcionProcesoProductivo.BindearPropiedadEntidad = null;
            this.bscDescripcionProcesoProductivo.ConfigBuscador = null;
            this.bscDescripcionProcesoProductivo.Datos = null;
            this.bscDescripcionProcesoProductivo.FilaDevuelta = null;
            this.bscDescripcionProcesoProductivo.ForeColorFocus = System.Drawing.Color.Red;
            this.bscDescripcionProcesoProductivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.bscDescripcionProcesoProductivo.IsDecimal = false;
            this.bscDescripcionProcesoProductivo.IsNumber = false;
            this.bscDescripcionProcesoProductivo.IsPK = false;
            this.bscDescripcionProcesoProductivo.IsRequired = false;
            this.bscDescripcionProcesoProductivo.Key = "";
            this.bscDescripcionProcesoProductivo.LabelAsoc = null;
            this.bscDescripcionProcesoProductivo.Location = new System.Drawing.Point(286, 125);
            this.bscDescripcionProcesoProductivo.MaxLengh = "32767";
            this.bscDescripcionProcesoProductivo.Name = "bscDescripcionProcesoProductivo";
            this.bscDescripcionProcesoProductivo.Permitido = false;
            this.bscDescripcionProcesoProductivo.PermitidoNoBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(248)))), ((int)(((byte)(248)))), ((int)(((byte)(248)))));
            this.bscDescripcionProcesoProductivo.PermitidoNoForeColor = System.Drawing.Color.Black;
            this.bscDescripcionProcesoProductivo.PermitidoSiBackColor = System.Drawing.Color.White;
            this.bscDescripcionProcesoProductivo.PermitidoSiForeColor = System.Drawing.Color.Black;
            this.bscDescripcionProcesoProductivo.Selecciono = false;
            this.bscDescripcionProcesoProductivo.Size = new System.Drawing.Size(253, 20);
            this.bscDescripcionProcesoProductivo.TabIndex = 34;
            // 
            // bscNombreProducto
            // 
            this.bscNombreProducto.ActivarFiltroEnGrilla = true;
            this.bscNombreProducto.BindearPropiedadControl = null;
            this.bscNombreProducto.BindearPropiedadEntidad = null;
            this.bscNombreProducto.ConfigBuscador = null;
            this.bscNombreProducto.Datos = null;
            this.bscNombreProducto.FilaDevuelta = null;
            this.bscNombreProducto.ForeColorFocus = System.Drawing.Color.Red;
            this.bscNombreProducto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.bscNombreProducto.IsDecimal = false;
            this.bscNombreProducto.IsNumber = false;
            this.bscNombreProducto.IsPK = false;
            this.bscNombreProducto.IsRequired = false;
            this.bscNombreProducto.Key = "";
            this.bscNombreProducto.LabelAsoc = null;
            this.bscNombreProducto.Location = new System.Drawing.Point(286, 99);
            this.bscNombreProducto.MaxLengh = "32767";
            this.bscNombreProducto.Name = "bscNombreProducto";
            this.bscNombreProducto.Permitido = false;
            this.bscNombreProducto.PermitidoNoBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(248)))), ((int)(((byte)(248)))), ((int)(((byte)(248)))));
            this.bscNombreProducto.PermitidoNoForeColor = System.Drawing.Color.Black;
            this.bscNombreProducto.PermitidoSiBackColor = System.Drawing.Color.White;
            this.bscNombreProducto.PermitidoSiForeColor = System.Drawing.Color.Black;
            this.bscNombreProducto.Selecciono = false;
            this.bscNombreProducto.Size = new System.Drawing.Size(253, 20);
            this.bscNombreProducto.TabIndex = 28;
            // 
            // bscCodigoProcesoProductivo
            // 
            this.bscCodigoProcesoProductivo.ActivarFiltroEnGrilla = true;
            this.bscCodigoProcesoProductivo.BindearPropiedadControl = null;
            this.bscCodigoProcesoProductivo.BindearPropiedadEntidad = null;
            this.bscCodigoProcesoProductivo.ConfigBuscador = null;
            this.bscCodigoProcesoProductivo.Datos = null;
            this.bscCodigoProcesoProductivo.FilaDevuelta = null;
            this.bscCodigoProcesoProductivo.ForeColorFocus = System.Drawing.Color.Red;
            this.bscCodigoProcesoProductivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.bscCodigoProcesoProductivo.IsDecimal = false;
            this.bscCodigoProcesoProductivo.IsNumber = false;
            this.bscCodigoProcesoProductivo.IsPK = false;
            this.bscCodigoProcesoProductivo.IsRequired = false;
            this.bscCodigoProcesoProductivo.Key = "";
            this.bscCodigoProcesoProductivo.LabelAsoc = null;
            this.bscCodigoProcesoProductivo.Location = new System.Drawing.Point(134, 125);
            this.bscCodigoProcesoProductivo.MaxLengh = "32767";
            this.bscCodigoProcesoProductivo.Name = "bscCodigoProcesoProductivo";
            this.bscCodigoProcesoProductivo.Permitido = false;
            this.bscCodigoProcesoProductivo.PermitidoNoBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(248)))), ((int)(((byte)(248)))), ((int)(((byte)(248)))));
            this.bscCodigoProcesoProductivo.PermitidoNoForeColor = System.Drawing.Color.Black;
            this.bscCodigoProcesoProductivo.PermitidoSiBackColor = System.Drawing.Color.White;
            this.bscCodigoProcesoProductivo.PermitidoSiForeColor = System.Drawing.Color.Black;
            this.bscCodigoProcesoProductivo.Selecciono = false;
            this.bscCodigoProcesoProductivo.Size = new System.Drawing.Size(146, 20);
            this.bscCodigoProcesoProductivo.TabIndex = 33;
            // 
            // bscCodigoProducto
            // 
            this.bscCodigoProducto.ActivarFiltroEnGrilla = true;
            this.bscCodigoProducto.BindearPropiedadControl = null;
            this.bscCodigoProducto.BindearPropiedadEntidad = null;
            this.bscCodigoProducto.ConfigBuscador = null;
            this.bscCodigoProducto.Datos = null;
            this.bscCodigoProducto.FilaDevuelta = null;
            this.bscCodigoProducto.ForeColorFocus = System.Drawing.Color.Red;
            this.bscCodigoProducto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.bscCodigoProducto.IsDecimal = false;
            this.bscCodigoProducto.IsNumber = false;
            this.bscCodigoProducto.IsPK = false;
            this.bscCodigoProducto.IsRequired = false;
            this.bscCodigoProducto.Key = "";
            this.bscCodigoProducto.LabelAsoc = null;
            this.bscCodigoProducto.Location = new System.Drawing.Point(134, 99);
            this.bscCodigoProducto.MaxLengh = "32767";
            this.bscCodigoProducto.Name = "bscCodigoProducto";
            this.bscCodigoProducto.Permitido = false;
            this.bscCodigoProducto.PermitidoNoBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(248)))), ((int)(((byte)(248)))), ((int)(((byte)(248)))));
            this.bscCodigoProducto.PermitidoNoForeColor = System.Drawing.Color.Black;
            this.bscCodigoProducto.PermitidoSiBackColor = System.Drawing.Color.White;
            this.bscCodigoProducto.PermitidoSiForeColor = System.Drawing.Color.Black;
            this.bscCodigoProducto.Selecciono = false;
            this.bscCodigoProducto.Size = new System.Drawing.Size(146, 20);
            this.bscCodigoProducto.TabIndex = 27;
            // 
            // chbTipoComprobante
            // 
            this.chbTipoComprobante.AutoSize = true;
            this.chbTipoComprobante.BindearPropiedadControl = null;
            this.chbTipoComprobante.BindearPropiedadEntidad = null;
            this.chbTipoComprobante.ForeColorFocus = System.Drawing.Color.Red;
            this.chbTipoComprobante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbTipoComprobante.IsPK = false;
            this.chbTipoComprobante.IsRequired = false;
            this.chbTipoComprobante.Key = null;
            this.chbTipoComprobante.LabelAsoc = null;
            this.chbTipoComprobante.Location = new System.Drawing.Point(12, 77);
            this.chbTipoComprobante.Name = "chbTipoComprobante";
            this.chbTipoComprobante.Size = new System.Drawing.Size(113, 17);
            this.chbTipoComprobante.TabIndex = 14;
            this.chbTipoComprobante.Text = "Tipo Comprobante";
            // 
            // cmbTipoComprobante
            // 
            this.cmbTipoComprobante.BindearPropiedadControl = "";
            this.cmbTipoComprobante.BindearPropiedadEntidad = "";
            this.cmbTipoComprobante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbTipoComprobante.Enabled = false;
            this.cmbTipoComprobante.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.cmbTipoComprobante.ForeColorFocus = System.Drawing.Color.Red;
            this.cmbTipoComprobante.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.cmbTipoComprobante.FormattingEnabled = true;
            this.cmbTipoComprobante.IsPK = false;
            this.cmbTipoComprobante.IsRequired = false;
            this.cmbTipoComprobante.Key = null;
            this.cmbTipoComprobante.LabelAsoc = this.chbTipoComprobante;
            this.cmbTipoComprobante.Location = new System.Drawing.Point(134, 75);
            this.cmbTipoComprobante.Name = "cmbTipoComprobante";
            this.cmbTipoComprobante.Size = new System.Drawing.Size(200, 21);
            this.cmbTipoComprobante.TabIndex = 15;
            // 
            // lblNumeroPedidoHasta
            // 
            this.lblNumeroPedidoHasta.AutoSize = true;
            this.lblNumeroPedidoHasta.LabelAsoc = null;
            this.lblNumeroPedidoHasta.Location = new System.Drawing.Point(700, 155);
            this.lblNumeroPedidoHasta.Name = "lblNumeroPedidoHasta";
            this.lblNumeroPedidoHasta.Size = new System.Drawing.Size(13, 13);
            this.lblNumeroPedidoHasta.TabIndex = 43;
            this.lblNumeroPedidoHasta.Text = "a";
            // 
            // lblNumeroHasta
            // 
            this.lblNumeroHasta.AutoSize = true;
            this.lblNumeroHasta.LabelAsoc = null;
            this.lblNumeroHasta.Location = new System.Drawing.Point(700, 79);
            this.lblNumeroHasta.Name = "lblNumeroHasta";
            this.lblNumeroHasta.Size = new System.Drawing.Size(13, 13);
            this.lblNumeroHasta.TabIndex = 22;
            this.lblNumeroHasta.Text = "a";
            // 
            // chbOrdenProduccion
            // 
            this.chbOrdenProduccion.AutoSize = true;
            this.chbOrdenProduccion.BindearPropiedadControl = null;
            this.chbOrdenProduccion.BindearPropiedadEntidad = null;
            this.chbOrdenProduccion.ForeColorFocus = System.Drawing.Color.Red;
            this.chbOrdenProduccion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbOrdenProduccion.IsPK = false;
            this.chbOrdenProduccion.IsRequired = false;
            this.chbOrdenProduccion.Key = null;
            this.chbOrdenProduccion.LabelAsoc = null;
            this.chbOrdenProduccion.Location = new System.Drawing.Point(545, 77);
            this.chbOrdenProduccion.Name = "chbOrdenProduccion";
            this.chbOrdenProduccion.Size = new System.Drawing.Size(63, 17);
            this.chbOrdenProduccion.TabIndex = 20;
            this.chbOrdenProduccion.Text = "Número";
            this.chbOrdenProduccion.UseVisualStyleBackColor = true;
            // 
            // txtNumeroPedidoHasta
            // 
            this.txtNumeroPedidoHasta.BackColor = System.Drawing.SystemColors.Window;
            this.txtNumeroPedidoHasta.BindearPropiedadControl = null;
            this.txtNumeroPedidoHasta.BindearPropiedadEntidad = null;
            this.txtNumeroPedidoHasta.Enabled = false;
            this.txtNumeroPedidoHasta.ForeColorFocus = System.Drawing.Color.Red;
            this.txtNumeroPedidoHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.txtNumeroPedidoHasta.Formato = "";
            this.txtNumeroPedidoHasta.IsDecimal = false;
            this.txtNumeroPedidoHasta.IsNumber = true;
            this.txtNumeroPedidoHasta.IsPK = false;
            this.txtNumeroPedidoHasta.IsRequired = false;
            this.txtNumeroPedidoHasta.Key = "";
            this.txtNumeroPedidoHasta.LabelAsoc = null;
            this.txtNumeroPedidoHasta.Location = new System.Drawing.Point(719, 151);
            this.txtNumeroPedidoHasta.MaxLength = 6;
            this.txtNumeroPedidoHasta.Name = "txtNumeroPedidoHasta";
            this.txtNumeroPedidoHasta.Size = new System.Drawing.Size(69, 20);
            this.txtNumeroPedidoHasta.TabIndex = 44;
            this.txtNumeroPedidoHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // txtNumeroHasta
            // 
            this.txtNumeroHasta.BackColor = System.Drawing.SystemColors.Window;
            this.txtNumeroHasta.BindearPropiedadControl = null;
            this.txtNumeroHasta.BindearPropiedadEntidad = null;
            this.txtNumeroHasta.Enabled = false;
            this.txtNumeroHasta.ForeColorFocus = System.Drawing.Color.Red;
            this.txtNumeroHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.txtNumeroHasta.Formato = "";
            this.txtNumeroHasta.IsDecimal = false;
            this.txtNumeroHasta.IsNumber = true;
            this.txtNumeroHasta.IsPK = false;
            this.txtNumeroHasta.IsRequired = false;
            this.txtNumeroHasta.Key = "";
            this.txtNumeroHasta.LabelAsoc = null;
            this.txtNumeroHasta.Location = new System.Drawing.Point(719, 75);
            this.txtNumeroHasta.MaxLength = 6;
            this.txtNumeroHasta.Name = "txtNumeroHasta";
            this.txtNumeroHasta.Size = new System.Drawing.Size(69, 20);
            this.txtNumeroHasta.TabIndex = 23;
            this.txtNumeroHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // txtNumeroDesde
            // 
            this.txtNumeroDesde.BackColor = System.Drawing.SystemColors.Window;
            this.txtNumeroDesde.BindearPropiedadControl = null;
            this.txtNumeroDesde.BindearPropiedadEntidad = null;
            this.txtNumeroDesde.Enabled = false;
            this.txtNumeroDesde.ForeColorFocus = System.Drawing.Color.Red;
            this.txtNumeroDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.txtNumeroDesde.Formato = "";
            this.txtNumeroDesde.IsDecimal = false;
            this.txtNumeroDesde.IsNumber = true;
            this.txtNumeroDesde.IsPK = false;
            this.txtNumeroDesde.IsRequired = false;
            this.txtNumeroDesde.Key = "";
            this.txtNumeroDesde.LabelAsoc = null;
            this.txtNumeroDesde.Location = new System.Drawing.Point(625, 75);
            this.txtNumeroDesde.MaxLength = 6;
            this.txtNumeroDesde.Name = "txtNumeroDesde";
            this.txtNumeroDesde.Size = new System.Drawing.Size(69, 20);
            this.txtNumeroDesde.TabIndex = 21;
            this.txtNumeroDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // chbFecha
            // 
            this.chbFecha.AutoSize = true;
            this.chbFecha.BindearPropiedadControl = null;
            this.chbFecha.BindearPropiedadEntidad = null;
            this.chbFecha.ForeColorFocus = System.Drawing.Color.Red;
            this.chbFecha.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbFecha.IsPK = false;
            this.chbFecha.IsRequired = false;
            this.chbFecha.Key = null;
            this.chbFecha.LabelAsoc = null;
            this.chbFecha.Location = new System.Drawing.Point(440, 23);
            this.chbFecha.Name = "chbFecha";
            this.chbFecha.Size = new System.Drawing.Size(56, 17);
            this.chbFecha.TabIndex = 4;
            this.chbFecha.Text = "Fecha";
            this.chbFecha.UseVisualStyleBackColor = true;
            // 
            // bscNombreCliente
            // 
            this.bscNombreCliente.ActivarFiltroEnGrilla = true;
            this.bscNombreCliente.BindearPropiedadControl = null;
            this.bscNombreCliente.BindearPropiedadEntidad = null;
            this.bscNombreCliente.ConfigBuscador = null;
            this.bscNombreCliente.Datos = null;
            this.bscNombreCliente.FilaDevuelta = null;
            this.bscNombreCliente.ForeColorFocus = System.Drawing.Color.Red;
            this.bscNombreCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.bscNombreCliente.IsDecimal = false;
            this.bscNombreCliente.IsNumber = false;
            this.bscNombreCliente.IsPK = false;
            this.bscNombreCliente.IsRequired = false;
            this.bscNombreCliente.Key = "";
            this.bscNombreCliente.LabelAsoc = this.chbCliente;
            this.bscNombreCliente.Location = new System.Drawing.Point(719, 99);
            this.bscNombreCliente.MaxLengh = "32767";
            this.bscNombreCliente.Name = "bscNombreCliente";
            this.bscNombreCliente.Permitido = false;
            this.bscNombreCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(248)))), ((int)(((byte)(248)))), ((int)(((byte)(248)))));
            this.bscNombreCliente.PermitidoNoForeColor = System.Drawing.Color.Black;
            this.bscNombreCliente.PermitidoSiBackColor = System.Drawing.Color.White;
            this.bscNombreCliente.PermitidoSiForeColor = System.Drawing.Color.Black;
            this.bscNombreCliente.Selecciono = false;
            this.bscNombreCliente.Size = new System.Drawing.Size(255, 20);
            this.bscNombreCliente.TabIndex = 31;
            // 
            // chbCliente
            // 
            this.chbCliente.AutoSize = true;
            this.chbCliente.BindearPropiedadControl = null;
            this.chbCliente.BindearPropiedadEntidad = null;
            this.chbCliente.ForeColorFocus = System.Drawing.Color.Red;
            this.chbCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbCliente.IsPK = false;
            this.chbCliente.IsRequired = false;
            this.chbCliente.Key = null;
            this.chbCliente.LabelAsoc = null;
            this.chbCliente.Location = new System.Drawing.Point(545, 101);
            this.chbCliente.Name = "chbCliente";
            this.chbCliente.Size = new System.Drawing.Size(58, 17);
            this.chbCliente.TabIndex = 29;
            this.chbCliente.Text = "Cliente";
            this.chbCliente.UseVisualStyleBackColor = true;
            // 
            // bscCodigoCliente
            // 
            this.bscCodigoCliente.ActivarFiltroEnGrilla = true;
            this.bscCodigoCliente.BindearPropiedadControl = null;
            this.bscCodigoCliente.BindearPropiedadEntidad = null;
            this.bscCodigoCliente.ConfigBuscador = null;
            this.bscCodigoCliente.Datos = null;
            this.bscCodigoCliente.FilaDevuelta = null;
            this.bscCodigoCliente.ForeColorFocus = System.Drawing.Color.Red;
            this.bscCodigoCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.bscCodigoCliente.IsDecimal = false;
            this.bscCodigoCliente.IsNumber = false;
            this.bscCodigoCliente.IsPK = false;
            this.bscCodigoCliente.IsRequired = false;
            this.bscCodigoCliente.Key = "";
            this.bscCodigoCliente.LabelAsoc = this.chbCliente;
            this.bscCodigoCliente.Location = new System.Drawing.Point(625, 99);
            this.bscCodigoCliente.MaxLengh = "32767";
            this.bscCodigoCliente.Name = "bscCodigoCliente";
            this.bscCodigoCliente.Permitido = false;
            this.bscCodigoCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(((int)(((byte)(248)))), ((int)(((byte)(248)))), ((int)(((byte)(248)))));
            this.bscCodigoCliente.PermitidoNoForeColor = System.Drawing.Color.Black;
            this.bscCodigoCliente.PermitidoSiBackColor = System.Drawing.Color.White;
            this.bscCodigoCliente.PermitidoSiForeColor = System.Drawing.Color.Black;
            this.bscCodigoCliente.Selecciono = false;
            this.bscCodigoCliente.Size = new System.Drawing.Size(92, 20);
            this.bscCodigoCliente.TabIndex = 30;
            // 
            // chbProcesoProductivo
            // 
            this.chbProcesoProductivo.AutoSize = true;
            this.chbProcesoProductivo.BindearPropiedadControl = null;
            this.chbProcesoProductivo.BindearPropiedadEntidad = null;
            this.chbProcesoProductivo.ForeColorFocus = System.Drawing.Color.Red;
            this.chbProcesoProductivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbProcesoProductivo.IsPK = false;
            this.chbProcesoProductivo.IsRequired = false;
            this.chbProcesoProductivo.Key = null;
            this.chbProcesoProductivo.LabelAsoc = null;
            this.chbProcesoProductivo.Location = new System.Drawing.Point(12, 127);
            this.chbProcesoProductivo.Name = "chbProcesoProductivo";
            this.chbProcesoProductivo.Size = new System.Drawing.Size(119, 17);
            this.chbProcesoProductivo.TabIndex = 32;
            this.chbProcesoProductivo.Text = "Proceso Productivo";
            this.chbProcesoProductivo.UseVisualStyleBackColor = true;
            // 
            // chbProducto
            // 
            this.chbProducto.AutoSize = true;
            this.chbProducto.BindearPropiedadControl = null;
            this.chbProducto.BindearPropiedadEntidad = null;
            this.chbProducto.ForeColorFocus = System.Drawing.Color.Red;
            this.chbProducto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chbProducto.IsPK = false;
            this.chbProducto.IsRequired = false;
            this.chbProducto.Key = null;
            this.chbProducto.LabelAsoc = null;
            this.chbProducto.Location = new System.Drawing.Point(12, 101);
            this.chbProducto.Name = "chbProducto";
            this.chbProducto.Size = new System.Drawing.Size(69, 17);
            this.chbProducto.TabIndex = 26;
            this.chbProducto.Text = "Producto";
            this.chbProducto.UseVisualStyleBackColor = true;
            // 
            // chkMesCompleto
            // 
            this.chkMesCompleto.AutoSize = true;
            this.chkMesCompleto.BindearPropiedadControl = null;
            this.chkMesCompleto.BindearPropiedadEntidad = null;
            this.chkMesCompleto.ForeColorFocus = System.Drawing.Color.Red;
            this.chkMesCompleto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText;
            this.chkMesCompleto.IsPK = false;
            this.chkMesCompleto.IsRequired = false;
            this.chkMesCompleto.Key = null;
            this.chkMesCompleto.LabelAsoc = null;
            this.chkMesCompleto.Location = new System.Drawing.Point(502, 23);
            this.chkMesCompleto.Name = "chkMesCompleto";
            this.chkMesCompleto.Size = new System.Drawing.Size(93, 17);
            this.chkMesCompleto.TabIndex = 5;
            this.chkMesCompleto.Text = "Mes Completo";
            this.chkMesCompleto.UseVisualStyleBackColor = true;
            // 
            // dtpHasta
            // 
            this.dtpHasta.BindearPropiedadControl = null;
            this.dtpHasta.BindearPropiedadEntidad = null;
            this.dtpHasta.CustomFormat = "dd/MM/yyyy HH:mm";
            this.dtpHasta.Enabled = false;
            this.dtpHasta.ForeColorFocus = System.Drawing.Color.Red;
            this.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
            this.dtpHasta.IsPK = false;
            this.dtpHasta.IsRequired = false;
            this.dtpHasta.Key = "";
            this.dtpHasta.LabelAsoc = this.lblHasta;
            this.dtpHasta.Location = new System.Drawing.Point(827, 21);
            this.dtpHasta.Name = "dtpHasta";
            this.dtpHasta.Size = new System.Drawing.Size(125, 20);
            this.dtpHasta.TabIndex = 9;
            // 
            // lblHasta
            // 
            this.lblHasta.AutoSize = true;
            this.lblHasta.LabelAsoc = this.chkMesCompleto;
            this.lblHasta.Location = new System.Drawing.Point(788, 25);
            this.lblHasta.Name = "lblHasta";
            this.lblHasta.Size = new System.Drawing.Size(35, 13);
            this.lblHasta.TabIndex = 8;
            this.lblHasta.Text = "Hasta";
            // 
            // dtpDesde
            // 
            this.dtpDesde.BindearPropiedadControl = null;
            this.dtpDesde.BindearPropiedadEntidad = null;
            this.dtpDesde.CustomFormat = "dd/MM/yyyy HH:mm";
            this.dtpDesde.Enabled = false;
            this.dtpDesde.ForeColorFocus = System.Drawing.Color.Red;
            this.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText;
            this.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
            this.dtpDesde.IsPK = false;
            this.dtpDesde.IsRequired = false;
            this.dtpDesde.Key = "";
            this.dtpDesde.LabelAsoc = this.lblDesde;
            this.dtpDesde.Location = new System.Drawing.Point(645, 21);
            this.dtpDesde.Name = "dtpDesde";
            this.dtpDesde.Size = new System.Drawing.Size(125, 20);
            this.dtpDesde.TabIndex = 7;
            this.dtpDesde.Value = new System.DateTime(2021, 8, 3, 8, 32, 0, 0);
            // 
            // lblDesde
            // 
            this.lblDesde.AutoSize = true;
            this.lblDesde.LabelAsoc = this.chkMesCompleto;
            this.lblDesde.Location = new System.Drawing.Point(601, 25);
            this.lblDesde.Name = "lblDesde";
            this.lblDesde.Size = new System.Drawing.Size(38, 13);
            this.lblDesde.TabIndex = 6;
            this.lblDesde.Text = "Desde";
            // 
            // btnConsultar
            // 
            this.btnConsultar.AccessibleRole = System.Windows.Forms.AccessibleRole.Indicator;
            this.btnConsultar.Image = global::Brivitia.Win.My.Resources.Resources.view_24;
            this.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnConsultar.Location = new System.Drawing.Point(870, 211);
            this.btnConsultar.Name = "btnConsultar";
            this.btnConsultar.Size = new System.Drawing.Size(110, 30);
            this.btnConsultar.TabIndex = 1;
            this.btnConsultar.Text = "&Consultar (F3)";
            this.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.btnConsultar.UseVisualStyleBackColor = true;
            // 
            // tspBarra
            // 
            this.tspBarra.ImageScalingSize = new System.Drawing.Size(22, 22);
            this.tspBarra.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsbRefrescar,
            this.ToolStripSeparator5,
            this.tsbImprimir,
            this.ToolStripSeparator3,
            this.tsddExportar,
            this.ToolStripSeparator1,
            this.tsbPreferencias,
            this.ToolStripSeparator4,
            this.tsbSalir});
            this.tspBarra.Location = new System.Drawing.Point(0, 0);
            this.tspBarra.Name = "tspBarra";
            this.tspBarra.Size = new System.Drawing.Size(984, 29);
            this.tspBarra.TabIndex = 4;
            this.tspBarra.Text = "ToolStrip1";
            // 
            // tsbRefrescar
            // 
            this.tsbRefrescar.Image = global::Brivitia.Win.My.Resources.Resources.refresh_32;
            this.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbRefrescar.Name = "tsbRefrescar";
            this.tsbRefrescar.Size = new System.Drawing.Size(104, 26);
            this.tsbRefrescar.Text = "&Refrescar (F5)";
            // 
            // ToolStripSeparator5
            // 
            this.ToolStripSeparator5.Name = "ToolStripSeparator5";
            this.ToolStripSeparator5.Size = new System.Drawing.Size(6, 29);
            // 
            // tsbImprimir
            // 
            this.tsbImprimir.Image = global::Brivitia.Win.My.Resources.Resources.printer_32;
            this.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbImprimir.Name = "tsbImprimir";
            this.tsbImprimir.Size = new System.Drawing.Size(79, 26);
            this.tsbImprimir.Text = "&Imprimir";
            this.tsbImprimir.ToolTipText = "Imprimir";
            // 
            // ToolStripSeparator3
            // 
            this.ToolStripSeparator3.Name = "ToolStripSeparator3";
            this.ToolStripSeparator3.Size = new System.Drawing.Size(6, 29);
            // 
            // tsddExportar
            // 
            this.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text;
            this.tsddExportar.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsmiAExcel,
            this.tsmiAPDF});
            this.tsddExportar.Image = ((System.Drawing.Image)(resources.GetObject("tsddExportar.Image")));
            this.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsddExportar.Name = "tsddExportar";
            this.tsddExportar.Size = new System.Drawing.Size(64, 26);
            this.tsddExportar.Text = "Exportar";
            // 
            // tsmiAExcel
            // 
            this.tsmiAExcel.Image = global::Brivitia.Win.My.Resources.Resources.excel;
            this.tsmiAExcel.Name = "tsmiAExcel";
            this.tsmiAExcel.Size = new System.Drawing.Size(110, 22);
            this.tsmiAExcel.Text = "a Excel";
            // 
            // tsmiAPDF
            // 
            this.tsmiAPDF.Image = global::Brivitia.Win.My.Resources.Resources.Adobe_PDF_256;
            this.tsmiAPDF.Name = "tsmiAPDF";
            this.tsmiAPDF.Size = new System.Drawing.Size(110, 22);
            this.tsmiAPDF.Text = "a PDF";
            // 
            // ToolStripSeparator1
            // 
            this.ToolStripSeparator1.Name = "ToolStripSeparator1";
            this.ToolStripSeparator1.Size = new System.Drawing.Size(6, 29);
            // 
            // tsbPreferencias
            // 
            this.tsbPreferencias.Image = ((System.Drawing.Image)(resources.GetObject("tsbPreferencias.Image")));
            this.tsbPreferencias.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbPreferencias.Name = "tsbPreferencias";
            this.tsbPreferencias.Size = new System.Drawing.Size(97, 26);
            this.tsbPreferencias.Text = "&Preferencias";
            this.tsbPreferencias.ToolTipText = "Selector de Columnas";
            // 
            // ToolStripSeparator4
            // 
            this.ToolStripSeparator4.Name = "ToolStripSeparator4";
            this.ToolStripSeparator4.Size = new System.Drawing.Size(6, 29);
            // 
            // tsbSalir
            // 
            this.tsbSalir.Image = global::Brivitia.Win.My.Resources.Resources.close_b_32;
            this.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbSalir.Name = "tsbSalir";
            this.tsbSalir.Size = new System.Drawing.Size(65, 26);
            this.tsbSalir.Text = "&Cerrar";
            // 
            // InfNovedadesProduccionMRPTiempos
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(984, 561);
            this.Controls.Add(this.btnConsultar);
            this.Controls.Add(this.ugDetalle);
            this.Controls.Add(this.stsStado);
            this.Controls.Add(this.gpbFiltroDeclaracion);
            this.Controls.Add(this.tspBarra);
            this.Name = "InfNovedadesProduccionMRPTiempos";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Inf. Tiempos de Declaraciones de Produccion";
            this.stsStado.ResumeLayout(false);
            this.stsStado.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ugDetalle)).EndInit();
            this.gpbFiltroDeclaracion.ResumeLayout(false);
            this.gpbFiltroDeclaracion.PerformLayout();
            this.tspBarra.ResumeLayout(false);
            this.tspBarra.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

		}

	}
}
