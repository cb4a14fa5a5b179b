using System;
using System.Diagnostics;
using System.Drawing;
using System.Resources;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Microsoft.VisualBasic;

namespace Brivitia.Win;

[DesignerGenerated()]
public partial class InfNovedadesProduccionMRP : BaseForm
{
    [DebuggerStepThrough()]
    private void InitializeComponent()
    {
        this.components = new System.ComponentModel.Container();
        var _Appearance1 = new Infragistics.Win.Appearance();
        var _Appearance2 = new Infragistics.Win.Appearance();
        var _UltraGridBand1 = new UltraGridBand("Band 0", -1);
        var _NumeroNovedadesProducccion_Column = new UltraGridColumn("NumeroNovedadesProducccion");
        var _NumeroNovedadesProducccion_Appearance = new Infragistics.Win.Appearance();
        var _CodigoOperacion_Column = new UltraGridColumn("CodigoOperacion");
        var _CodigoOperacion_Appearance = new Infragistics.Win.Appearance();
        var _FechaNovedad_Column = new UltraGridColumn("FechaNovedad");
        var _FechaNovedad_Appearance = new Infragistics.Win.Appearance();
        var _IdEmpleado_Column = new UltraGridColumn("IdEmpleado");
        var _IdEmpleado_Appearance = new Infragistics.Win.Appearance();
        var _NombreEmpleado_Column = new UltraGridColumn("NombreEmpleado");
        var _IdSucursal_Column = new UltraGridColumn("IdSucursal");
        var _IdSucursal_Appearance = new Infragistics.Win.Appearance();
        var _IdTipoComprobante_Column = new UltraGridColumn("IdTipoComprobante");
        var _DescripcionTipoComprobante_Column = new UltraGridColumn("DescripcionTipoComprobante");
        var _LetraComprobante_Column = new UltraGridColumn("LetraComprobante");
        var _CentroEmisor_Column = new UltraGridColumn("CentroEmisor");
        var _CentroEmisor_Appearance = new Infragistics.Win.Appearance();
        var _NumeroOrdenProduccion_Column = new UltraGridColumn("NumeroOrdenProduccion");
        var _NumeroOrdenProduccion_Appearance = new Infragistics.Win.Appearance();
        var _Orden_Column = new UltraGridColumn("Orden");
        var _Orden_Appearance = new Infragistics.Win.Appearance();
        var _IdProducto_Column = new UltraGridColumn("IdProducto");
        var _NombreProducto_Column = new UltraGridColumn("NombreProducto");
        var _IdProcesoProductivo_Column = new UltraGridColumn("IdProcesoProductivo");
        var _IdProcesoProductivo_Appearance = new Infragistics.Win.Appearance();
        var _CodigoProcesoProductivo_Column = new UltraGridColumn("CodigoProcesoProductivo");
        var _DescripcionProceso_Column = new UltraGridColumn("DescripcionProceso");
        var _UsuarioAlta_Column = new UltraGridColumn("UsuarioAlta");
        var _FechaAlta_Column = new UltraGridColumn("FechaAlta");
        var _FechaAlta_Appearance = new Infragistics.Win.Appearance();
        var _IdCliente_Column = new UltraGridColumn("IdCliente");
        var _IdCliente_Appearance = new Infragistics.Win.Appearance();
        var _CodigoCliente_Column = new UltraGridColumn("CodigoCliente");
        var _CodigoCliente_Appearance = new Infragistics.Win.Appearance();
        var _NombreCliente_Column = new UltraGridColumn("NombreCliente");
        var _IdSucursalPedido_Column = new UltraGridColumn("IdSucursalPedido");
        var _IdSucursalPedido_Appearance = new Infragistics.Win.Appearance();
        var _IdTipoComprobantePedido_Column = new UltraGridColumn("IdTipoComprobantePedido");
        var _DescripcionTipoComprobantePedido_Column = new UltraGridColumn("DescripcionTipoComprobantePedido");
        var _LetraPedido_Column = new UltraGridColumn("LetraPedido");
        var _CentroEmisorPedido_Column = new UltraGridColumn("CentroEmisorPedido");
        var _CentroEmisorPedido_Appearance = new Infragistics.Win.Appearance();
        var _NumeroPedido_Column = new UltraGridColumn("NumeroPedido");
        var _NumeroPedido_Appearance = new Infragistics.Win.Appearance();
        var _IdProductoPedido_Column = new UltraGridColumn("IdProductoPedido");
        var _OrdenPedido_Column = new UltraGridColumn("OrdenPedido");
        var _OrdenPedido_Appearance = new Infragistics.Win.Appearance();
        var _TotalHorasReportadas_Column = new UltraGridColumn("TotalHorasReportadas");
        var _TotalHorasReportadas_Appearance = new Infragistics.Win.Appearance();
        var _DescripcionOperacion_Column = new UltraGridColumn("DescripcionOperacion");
        var _Appearance3 = new Infragistics.Win.Appearance();
        var _Appearance4 = new Infragistics.Win.Appearance();
        var _Appearance5 = new Infragistics.Win.Appearance();
        var _Appearance6 = new Infragistics.Win.Appearance();
        var _Appearance7 = new Infragistics.Win.Appearance();
        var _Appearance8 = new Infragistics.Win.Appearance();
        var _Appearance9 = new Infragistics.Win.Appearance();
        var _Appearance10 = new Infragistics.Win.Appearance();
        var _Appearance11 = new Infragistics.Win.Appearance();
        var _Appearance12 = new Infragistics.Win.Appearance();
        var _Appearance13 = new Infragistics.Win.Appearance();
        var _Resources = new System.ComponentModel.ComponentResourceManager(typeof(InfNovedadesProduccionMRP));
        tssRegistros = new ToolStripStatusLabel();
        tssInfo = new ToolStripStatusLabel();
        stsStado = new StatusStrip();
        ToolStripProgressBar1 = new ToolStripProgressBar();
        UltraGridExcelExporter1 = new Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(components);
        sfdExportar = new SaveFileDialog();
        UltraGridDocumentExporter1 = new Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(components);
        UltraGridPrintDocument1 = new Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(components);
        ugDetalle = new UltraGridSiga();
        UltraPrintPreviewDialog1 = new Infragistics.Win.Printing.UltraPrintPreviewDialog(components);
        gpbFiltroDeclaracion = new GroupBox();
        bscNombreTareas = new Controles.Buscador2();
        chbTarea = new Controles.CheckBox();
        txtCodigoOperacion = new Controles.TextBox();
        chbCodigoOperacion = new Controles.CheckBox();
        chbCentroEmisorPedido = new Controles.CheckBox();
        chbCentroEmisor = new Controles.CheckBox();
        cmbCentroEmisorPedido = new Controles.ComboBox();
        chbLetraFiscalPedido = new Controles.CheckBox();
        cmbCentroEmisor = new Controles.ComboBox();
        cmbLetraFiscalPedido = new Controles.ComboBox();
        chbLetraFiscal = new Controles.CheckBox();
        cmbLetraFiscal = new Controles.ComboBox();
        chbResponsable = new Controles.CheckBox();
        cmbResponsable = new Controles.ComboBox();
        txtPlanMaestroNumero = new Controles.TextBox();
        chbPlanMaestroNumero = new Controles.CheckBox();
        txtLineaPedido = new Controles.TextBox();
        chbLineaPedido = new Controles.CheckBox();
        chbTipoComprobantePedido = new Controles.CheckBox();
        cmbTipoComprobantePedido = new Controles.ComboBox();
        chbNumeroPedido = new Controles.CheckBox();
        txtNumeroPedidoDesde = new Controles.TextBox();
        bscDescripcionProcesoProductivo = new Controles.Buscador2();
        bscNombreProducto = new Controles.Buscador2();
        bscCodigoProcesoProductivo = new Controles.Buscador2();
        bscCodigoProducto = new Controles.Buscador2();
        chbTipoComprobante = new Controles.CheckBox();
        cmbTipoComprobante = new Controles.ComboBox();
        lblNumeroPedidoHasta = new Controles.Label();
        lblNumeroHasta = new Controles.Label();
        chbOrdenProduccion = new Controles.CheckBox();
        txtNumeroPedidoHasta = new Controles.TextBox();
        txtNumeroHasta = new Controles.TextBox();
        txtNumeroDesde = new Controles.TextBox();
        chbFecha = new Controles.CheckBox();
        bscNombreCliente = new Controles.Buscador2();
        chbCliente = new Controles.CheckBox();
        bscCodigoCliente = new Controles.Buscador2();
        chbProcesoProductivo = new Controles.CheckBox();
        chbProducto = new Controles.CheckBox();
        chkMesCompleto = new Controles.CheckBox();
        dtpHasta = new Controles.DateTimePicker();
        lblHasta = new Controles.Label();
        dtpDesde = new Controles.DateTimePicker();
        lblDesde = new Controles.Label();
        btnConsultar = new Controles.Button();
        tspBarra = new ToolStrip();
        tsbRefrescar = new ToolStripButton();
        ToolStripSeparator5 = new ToolStripSeparator();
        tsbImprimir = new ToolStripButton();
        ToolStripSeparator3 = new ToolStripSeparator();
        tsddExportar = new ToolStripDropDownButton();
        tsmiAExcel = new ToolStripMenuItem();
        tsmiAPDF = new ToolStripMenuItem();
        ToolStripSeparator1 = new ToolStripSeparator();
        tsbPreferencias = new ToolStripButton();
        ToolStripSeparator4 = new ToolStripSeparator();
        tsbSalir = new ToolStripButton();
        stsStado.SuspendLayout();
        ((System.ComponentModel.ISupportInitialize)ugDetalle).BeginInit();
        gpbFiltroDeclaracion.SuspendLayout();
        tspBarra.SuspendLayout();
        SuspendLayout();
        // 
        // tssRegistros
        // 
        tssRegistros.Name = "tssRegistros";
        tssRegistros.Size = new Size(64, 17);
        tssRegistros.Text = "0 Registros";
        // 
        // tssInfo
        // 
        tssInfo.Name = "tssInfo";
        tssInfo.Size = new Size(905, 17);
        tssInfo.Spring = true;
        // 
        // stsStado
        // 
        stsStado.Items.AddRange(new ToolStripItem[] { tssInfo, ToolStripProgressBar1, tssRegistros });
        stsStado.Location = new Point(0, 539);
        stsStado.Name = "stsStado";
        stsStado.Size = new Size(984, 22);
        stsStado.TabIndex = 3;
        stsStado.Text = "statusStrip1";
        // 
        // ToolStripProgressBar1
        // 
        ToolStripProgressBar1.Name = "ToolStripProgressBar1";
        ToolStripProgressBar1.Size = new Size(100, 16);
        ToolStripProgressBar1.Style = ProgressBarStyle.Continuous;
        ToolStripProgressBar1.Visible = false;
        // 
        // UltraGridPrintDocument1
        // 
        UltraGridPrintDocument1.DocumentName = "Informe";
        UltraGridPrintDocument1.Footer.TextCenter = "";
        UltraGridPrintDocument1.Grid = ugDetalle;
        _Appearance1.BackColor = Color.FromArgb(224, 224, 224);
        _Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
        _Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular;
        UltraGridPrintDocument1.Header.Appearance = _Appearance1;
        UltraGridPrintDocument1.Header.BorderSides = Border3DSide.Bottom;
        UltraGridPrintDocument1.Header.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
        UltraGridPrintDocument1.Header.TextCenter = "";
        UltraGridPrintDocument1.Page.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
        UltraGridPrintDocument1.Page.Margins.Bottom = 2;
        UltraGridPrintDocument1.Page.Margins.Left = 2;
        UltraGridPrintDocument1.Page.Margins.Right = 2;
        UltraGridPrintDocument1.Page.Margins.Top = 2;
        UltraGridPrintDocument1.PageBody.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
        UltraGridPrintDocument1.PageBody.Margins.Bottom = 2;
        UltraGridPrintDocument1.PageBody.Margins.Left = 2;
        UltraGridPrintDocument1.PageBody.Margins.Right = 2;
        UltraGridPrintDocument1.PageBody.Margins.Top = 2;
        // 
        // ugDetalle
        // 
        _Appearance2.BackColor = SystemColors.Window;
        _Appearance2.BorderColor = SystemColors.InactiveCaption;
        ugDetalle.DisplayLayout.Appearance = _Appearance2;
        _NumeroNovedadesProducccion_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _NumeroNovedadesProducccion_Column.CellAppearance = _NumeroNovedadesProducccion_Appearance;
        _NumeroNovedadesProducccion_Column.Header.Caption = "Número";
        _NumeroNovedadesProducccion_Column.Header.VisiblePosition = 0;
        _NumeroNovedadesProducccion_Column.Width = 60;
        _CodigoOperacion_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _CodigoOperacion_Column.CellAppearance = _CodigoOperacion_Appearance;
        _CodigoOperacion_Column.Header.Caption = "Orden Tarea";
        _CodigoOperacion_Column.Header.VisiblePosition = 1;
        _CodigoOperacion_Column.Width = 70;
        _FechaNovedad_Appearance.TextHAlign = Infragistics.Win.HAlign.Center;
        _FechaNovedad_Column.CellAppearance = _FechaNovedad_Appearance;
        _FechaNovedad_Column.Format = "dd/MM/yyyy";
        _FechaNovedad_Column.Header.Caption = "Fecha";
        _FechaNovedad_Column.Header.VisiblePosition = 3;
        _FechaNovedad_Column.Width = 80;
        _IdEmpleado_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _IdEmpleado_Column.CellButtonAppearance = _IdEmpleado_Appearance;
        _IdEmpleado_Column.Header.Caption = "Código Empleado";
        _IdEmpleado_Column.Header.VisiblePosition = 4;
        _IdEmpleado_Column.Hidden = true;
        _IdEmpleado_Column.Width = 80;
        _NombreEmpleado_Column.Header.Caption = "Empleado";
        _NombreEmpleado_Column.Header.VisiblePosition = 5;
        _NombreEmpleado_Column.Width = 120;
        _IdSucursal_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _IdSucursal_Column.CellAppearance = _IdSucursal_Appearance;
        _IdSucursal_Column.Header.Caption = "S.";
        _IdSucursal_Column.Header.VisiblePosition = 6;
        _IdSucursal_Column.Hidden = true;
        _IdSucursal_Column.Width = 30;
        _IdTipoComprobante_Column.Header.Caption = "Codigó Tipo Comprobante";
        _IdTipoComprobante_Column.Header.VisiblePosition = 7;
        _IdTipoComprobante_Column.Hidden = true;
        _IdTipoComprobante_Column.Width = 100;
        _DescripcionTipoComprobante_Column.Header.Caption = "Tipo";
        _DescripcionTipoComprobante_Column.Header.VisiblePosition = 8;
        _DescripcionTipoComprobante_Column.Width = 100;
        _LetraComprobante_Column.Header.Caption = "L.";
        _LetraComprobante_Column.Header.VisiblePosition = 9;
        _LetraComprobante_Column.Hidden = true;
        _LetraComprobante_Column.Width = 30;
        _CentroEmisor_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _CentroEmisor_Column.CellAppearance = _CentroEmisor_Appearance;
        _CentroEmisor_Column.Header.Caption = "Emisor";
        _CentroEmisor_Column.Header.VisiblePosition = 10;
        _CentroEmisor_Column.Hidden = true;
        _CentroEmisor_Column.Width = 50;
        _NumeroOrdenProduccion_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _NumeroOrdenProduccion_Column.CellAppearance = _NumeroOrdenProduccion_Appearance;
        _NumeroOrdenProduccion_Column.Header.Caption = "Número";
        _NumeroOrdenProduccion_Column.Header.VisiblePosition = 11;
        _NumeroOrdenProduccion_Column.Width = 90;
        _Orden_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _Orden_Column.CellAppearance = _Orden_Appearance;
        _Orden_Column.Header.Caption = "Ln.";
        _Orden_Column.Header.VisiblePosition = 12;
        _Orden_Column.Width = 50;
        _IdProducto_Column.Header.Caption = "Código Producto";
        _IdProducto_Column.Header.VisiblePosition = 14;
        _IdProducto_Column.Width = 100;
        _NombreProducto_Column.Header.Caption = "Producto";
        _NombreProducto_Column.Header.VisiblePosition = 15;
        _NombreProducto_Column.Width = 200;
        _IdProcesoProductivo_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _IdProcesoProductivo_Column.CellAppearance = _IdProcesoProductivo_Appearance;
        _IdProcesoProductivo_Column.Header.Caption = "Id Proceso Productivo";
        _IdProcesoProductivo_Column.Header.VisiblePosition = 16;
        _IdProcesoProductivo_Column.Hidden = true;
        _IdProcesoProductivo_Column.Width = 70;
        _CodigoProcesoProductivo_Column.Header.Caption = "Código Proc. Prod.";
        _CodigoProcesoProductivo_Column.Header.VisiblePosition = 17;
        _CodigoProcesoProductivo_Column.Width = 100;
        _DescripcionProceso_Column.Header.Caption = "Proceso Productivo";
        _DescripcionProceso_Column.Header.VisiblePosition = 18;
        _DescripcionProceso_Column.Width = 200;
        _UsuarioAlta_Column.Header.Caption = "Usuario";
        _UsuarioAlta_Column.Header.VisiblePosition = 19;
        _UsuarioAlta_Column.Width = 100;
        _FechaAlta_Appearance.TextHAlign = Infragistics.Win.HAlign.Center;
        _FechaAlta_Column.CellAppearance = _FechaAlta_Appearance;
        _FechaAlta_Column.Format = "dd/MM/yyyy HH:mm:ss";
        _FechaAlta_Column.Header.Caption = "Fecha Alta";
        _FechaAlta_Column.Header.VisiblePosition = 20;
        _FechaAlta_Column.Width = 110;
        _IdCliente_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _IdCliente_Column.CellAppearance = _IdCliente_Appearance;
        _IdCliente_Column.Header.Caption = "Id Cliente";
        _IdCliente_Column.Header.VisiblePosition = 21;
        _IdCliente_Column.Hidden = true;
        _IdCliente_Column.Width = 70;
        _CodigoCliente_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _CodigoCliente_Column.CellAppearance = _CodigoCliente_Appearance;
        _CodigoCliente_Column.Header.Caption = "Código Cliente";
        _CodigoCliente_Column.Header.VisiblePosition = 22;
        _CodigoCliente_Column.Hidden = true;
        _CodigoCliente_Column.Width = 70;
        _NombreCliente_Column.Header.Caption = "Cliente";
        _NombreCliente_Column.Header.VisiblePosition = 23;
        _NombreCliente_Column.Width = 200;
        _IdSucursalPedido_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _IdSucursalPedido_Column.CellAppearance = _IdSucursalPedido_Appearance;
        _IdSucursalPedido_Column.Header.Caption = "S. P.";
        _IdSucursalPedido_Column.Header.VisiblePosition = 24;
        _IdSucursalPedido_Column.Hidden = true;
        _IdSucursalPedido_Column.Width = 30;
        _IdTipoComprobantePedido_Column.Header.Caption = "Código Tipo Comprobante Pedido";
        _IdTipoComprobantePedido_Column.Header.VisiblePosition = 25;
        _IdTipoComprobantePedido_Column.Hidden = true;
        _IdTipoComprobantePedido_Column.Width = 100;
        _DescripcionTipoComprobantePedido_Column.Header.Caption = "Tipo Comprobante Pedido";
        _DescripcionTipoComprobantePedido_Column.Header.VisiblePosition = 26;
        _DescripcionTipoComprobantePedido_Column.Hidden = true;
        _DescripcionTipoComprobantePedido_Column.Width = 100;
        _LetraPedido_Column.Header.Caption = "L.P.";
        _LetraPedido_Column.Header.VisiblePosition = 27;
        _LetraPedido_Column.Hidden = true;
        _LetraPedido_Column.Width = 30;
        _CentroEmisorPedido_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _CentroEmisorPedido_Column.CellAppearance = _CentroEmisorPedido_Appearance;
        _CentroEmisorPedido_Column.Header.Caption = "Emisor P.";
        _CentroEmisorPedido_Column.Header.VisiblePosition = 28;
        _CentroEmisorPedido_Column.Hidden = true;
        _CentroEmisorPedido_Column.Width = 50;
        _NumeroPedido_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _NumeroPedido_Column.CellAppearance = _NumeroPedido_Appearance;
        _NumeroPedido_Column.Header.Caption = "Número P.";
        _NumeroPedido_Column.Header.VisiblePosition = 29;
        _NumeroPedido_Column.Width = 90;
        _IdProductoPedido_Column.Header.Caption = "Código Producto Pedido";
        _IdProductoPedido_Column.Header.VisiblePosition = 31;
        _IdProductoPedido_Column.Hidden = true;
        _IdProductoPedido_Column.Width = 100;
        _OrdenPedido_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _OrdenPedido_Column.CellAppearance = _OrdenPedido_Appearance;
        _OrdenPedido_Column.Header.Caption = "Orden Pedido";
        _OrdenPedido_Column.Header.VisiblePosition = 30;
        _OrdenPedido_Column.Width = 50;
        _TotalHorasReportadas_Appearance.TextHAlign = Infragistics.Win.HAlign.Right;
        _TotalHorasReportadas_Column.CellAppearance = _TotalHorasReportadas_Appearance;
        _TotalHorasReportadas_Column.Format = "N2";
        _TotalHorasReportadas_Column.Header.Caption = "Total Horas Reportadas";
        _TotalHorasReportadas_Column.Header.VisiblePosition = 13;
        _TotalHorasReportadas_Column.Width = 100;
        _DescripcionOperacion_Column.Header.Caption = "Tarea";
        _DescripcionOperacion_Column.Header.VisiblePosition = 2;
        _UltraGridBand1.Columns.AddRange(new object[] { _NumeroNovedadesProducccion_Column, _CodigoOperacion_Column, _FechaNovedad_Column, _IdEmpleado_Column, _NombreEmpleado_Column, _IdSucursal_Column, _IdTipoComprobante_Column, _DescripcionTipoComprobante_Column, _LetraComprobante_Column, _CentroEmisor_Column, _NumeroOrdenProduccion_Column, _Orden_Column, _IdProducto_Column, _NombreProducto_Column, _IdProcesoProductivo_Column, _CodigoProcesoProductivo_Column, _DescripcionProceso_Column, _UsuarioAlta_Column, _FechaAlta_Column, _IdCliente_Column, _CodigoCliente_Column, _NombreCliente_Column, _IdSucursalPedido_Column, _IdTipoComprobantePedido_Column, _DescripcionTipoComprobantePedido_Column, _LetraPedido_Column, _CentroEmisorPedido_Column, _NumeroPedido_Column, _IdProductoPedido_Column, _OrdenPedido_Column, _TotalHorasReportadas_Column, _DescripcionOperacion_Column });
        ugDetalle.DisplayLayout.BandsSerializer.Add(_UltraGridBand1);
        ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
        ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
        _Appearance3.BackColor = SystemColors.ActiveBorder;
        _Appearance3.BackColor2 = SystemColors.ControlDark;
        _Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
        _Appearance3.BorderColor = SystemColors.Window;
        ugDetalle.DisplayLayout.GroupByBox.Appearance = _Appearance3;
        _Appearance4.ForeColor = SystemColors.GrayText;
        ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = _Appearance4;
        ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
        ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar.";
        _Appearance5.BackColor = SystemColors.ControlLightLight;
        _Appearance5.BackColor2 = SystemColors.Control;
        _Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
        _Appearance5.ForeColor = SystemColors.GrayText;
        ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = _Appearance5;
        ugDetalle.DisplayLayout.MaxColScrollRegions = 1;
        ugDetalle.DisplayLayout.MaxRowScrollRegions = 1;
        _Appearance6.BackColor = SystemColors.Window;
        _Appearance6.ForeColor = SystemColors.ControlText;
        ugDetalle.DisplayLayout.Override.ActiveCellAppearance = _Appearance6;
        _Appearance7.BackColor = SystemColors.Highlight;
        _Appearance7.ForeColor = SystemColors.HighlightText;
        ugDetalle.DisplayLayout.Override.ActiveRowAppearance = _Appearance7;
        ugDetalle.DisplayLayout.Override.AllowAddNew = AllowAddNew.No;
        ugDetalle.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;
        ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False;
        ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
        ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
        _Appearance8.BackColor = SystemColors.Window;
        ugDetalle.DisplayLayout.Override.CardAreaAppearance = _Appearance8;
        _Appearance9.BorderColor = Color.Silver;
        _Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
        ugDetalle.DisplayLayout.Override.CellAppearance = _Appearance9;
        ugDetalle.DisplayLayout.Override.CellClickAction = CellClickAction.CellSelect;
        ugDetalle.DisplayLayout.Override.CellPadding = 0;
        _Appearance10.BackColor = SystemColors.Control;
        _Appearance10.BackColor2 = SystemColors.ControlDark;
        _Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
        _Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
        _Appearance10.BorderColor = SystemColors.Window;
        ugDetalle.DisplayLayout.Override.GroupByRowAppearance = _Appearance10;
        _Appearance11.TextHAlignAsString = "Left";
        ugDetalle.DisplayLayout.Override.HeaderAppearance = _Appearance11;
        ugDetalle.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti;
        ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
        _Appearance12.BackColor = SystemColors.Window;
        _Appearance12.BorderColor = Color.Silver;
        ugDetalle.DisplayLayout.Override.RowAppearance = _Appearance12;
        ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True;
        _Appearance13.BackColor = SystemColors.ControlLight;
        ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = _Appearance13;
        ugDetalle.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True;
        ugDetalle.DisplayLayout.ScrollBounds = ScrollBounds.ScrollToFill;
        ugDetalle.DisplayLayout.ScrollStyle = ScrollStyle.Immediate;
        ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
        ugDetalle.Dock = DockStyle.Fill;
        ugDetalle.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 0);
        ugDetalle.Location = new Point(0, 180);
        ugDetalle.Name = "ugDetalle";
        ugDetalle.Size = new Size(984, 359);
        ugDetalle.TabIndex = 2;
        ugDetalle.ToolStripLabelRegistros = tssRegistros;
        ugDetalle.ToolStripMenuExpandir = null;
        // 
        // UltraPrintPreviewDialog1
        // 
        UltraPrintPreviewDialog1.AutoSizeMode = AutoSizeMode.GrowAndShrink;
        UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1";
        // 
        // gpbFiltroDeclaracion
        // 
        gpbFiltroDeclaracion.Controls.Add(bscNombreTareas);
        gpbFiltroDeclaracion.Controls.Add(chbTarea);
        gpbFiltroDeclaracion.Controls.Add(txtCodigoOperacion);
        gpbFiltroDeclaracion.Controls.Add(chbCodigoOperacion);
        gpbFiltroDeclaracion.Controls.Add(chbCentroEmisorPedido);
        gpbFiltroDeclaracion.Controls.Add(chbCentroEmisor);
        gpbFiltroDeclaracion.Controls.Add(cmbCentroEmisorPedido);
        gpbFiltroDeclaracion.Controls.Add(chbLetraFiscalPedido);
        gpbFiltroDeclaracion.Controls.Add(cmbCentroEmisor);
        gpbFiltroDeclaracion.Controls.Add(cmbLetraFiscalPedido);
        gpbFiltroDeclaracion.Controls.Add(chbLetraFiscal);
        gpbFiltroDeclaracion.Controls.Add(cmbLetraFiscal);
        gpbFiltroDeclaracion.Controls.Add(chbResponsable);
        gpbFiltroDeclaracion.Controls.Add(cmbResponsable);
        gpbFiltroDeclaracion.Controls.Add(txtPlanMaestroNumero);
        gpbFiltroDeclaracion.Controls.Add(chbPlanMaestroNumero);
        gpbFiltroDeclaracion.Controls.Add(txtLineaPedido);
        gpbFiltroDeclaracion.Controls.Add(chbLineaPedido);
        gpbFiltroDeclaracion.Controls.Add(chbTipoComprobantePedido);
        gpbFiltroDeclaracion.Controls.Add(cmbTipoComprobantePedido);
        gpbFiltroDeclaracion.Controls.Add(chbNumeroPedido);
        gpbFiltroDeclaracion.Controls.Add(txtNumeroPedidoDesde);
        gpbFiltroDeclaracion.Controls.Add(bscDescripcionProcesoProductivo);
        gpbFiltroDeclaracion.Controls.Add(bscNombreProducto);
        gpbFiltroDeclaracion.Controls.Add(bscCodigoProcesoProductivo);
        gpbFiltroDeclaracion.Controls.Add(bscCodigoProducto);
        gpbFiltroDeclaracion.Controls.Add(chbTipoComprobante);
        gpbFiltroDeclaracion.Controls.Add(cmbTipoComprobante);
        gpbFiltroDeclaracion.Controls.Add(lblNumeroPedidoHasta);
        gpbFiltroDeclaracion.Controls.Add(lblNumeroHasta);
        gpbFiltroDeclaracion.Controls.Add(chbOrdenProduccion);
        gpbFiltroDeclaracion.Controls.Add(txtNumeroPedidoHasta);
        gpbFiltroDeclaracion.Controls.Add(txtNumeroHasta);
        gpbFiltroDeclaracion.Controls.Add(txtNumeroDesde);
        gpbFiltroDeclaracion.Controls.Add(chbFecha);
        gpbFiltroDeclaracion.Controls.Add(bscNombreCliente);
        gpbFiltroDeclaracion.Controls.Add(bscCodigoCliente);
        gpbFiltroDeclaracion.Controls.Add(chbProcesoProductivo);
        gpbFiltroDeclaracion.Controls.Add(chbCliente);
        gpbFiltroDeclaracion.Controls.Add(chbProducto);
        gpbFiltroDeclaracion.Controls.Add(chkMesCompleto);
        gpbFiltroDeclaracion.Controls.Add(dtpHasta);
        gpbFiltroDeclaracion.Controls.Add(dtpDesde);
        gpbFiltroDeclaracion.Controls.Add(lblDesde);
        gpbFiltroDeclaracion.Controls.Add(lblHasta);
        gpbFiltroDeclaracion.Dock = DockStyle.Top;
        gpbFiltroDeclaracion.Location = new Point(0, 29);
        gpbFiltroDeclaracion.Name = "gpbFiltroDeclaracion";
        gpbFiltroDeclaracion.Size = new Size(984, 151);
        gpbFiltroDeclaracion.TabIndex = 0;
        gpbFiltroDeclaracion.TabStop = false;
        gpbFiltroDeclaracion.Text = "Producción";
        // 
        // bscNombreTareas
        // 
        bscNombreTareas.ActivarFiltroEnGrilla = true;
        bscNombreTareas.BindearPropiedadControl = null;
        bscNombreTareas.BindearPropiedadEntidad = null;
        bscNombreTareas.ConfigBuscador = null;
        bscNombreTareas.Datos = null;
        bscNombreTareas.Enabled = false;
        bscNombreTareas.FilaDevuelta = null;
        bscNombreTareas.ForeColorFocus = Color.Red;
        bscNombreTareas.ForeColorLostFocus = SystemColors.ControlText;
        bscNombreTareas.IsDecimal = false;
        bscNombreTareas.IsNumber = false;
        bscNombreTareas.IsPK = false;
        bscNombreTareas.IsRequired = false;
        bscNombreTareas.Key = "";
        bscNombreTareas.LabelAsoc = null;
        bscNombreTareas.Location = new Point(322, 22);
        bscNombreTareas.Margin = new Padding(4);
        bscNombreTareas.MaxLengh = "32767";
        bscNombreTareas.Name = "bscNombreTareas";
        bscNombreTareas.Permitido = true;
        bscNombreTareas.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
        bscNombreTareas.PermitidoNoForeColor = Color.Black;
        bscNombreTareas.PermitidoSiBackColor = Color.White;
        bscNombreTareas.PermitidoSiForeColor = Color.Black;
        bscNombreTareas.Selecciono = false;
        bscNombreTareas.Size = new Size(123, 20);
        bscNombreTareas.TabIndex = 3;
        // 
        // chbTarea
        // 
        chbTarea.AutoSize = true;
        chbTarea.BindearPropiedadControl = null;
        chbTarea.BindearPropiedadEntidad = null;
        chbTarea.ForeColorFocus = Color.Red;
        chbTarea.ForeColorLostFocus = SystemColors.ControlText;
        chbTarea.IsPK = false;
        chbTarea.IsRequired = false;
        chbTarea.Key = null;
        chbTarea.LabelAsoc = null;
        chbTarea.Location = new Point(272, 24);
        chbTarea.Name = "chbTarea";
        chbTarea.Size = new Size(54, 17);
        chbTarea.TabIndex = 2;
        chbTarea.Text = "Tarea";
        chbTarea.UseVisualStyleBackColor = true;
        // 
        // txtCodigoOperacion
        // 
        txtCodigoOperacion.BackColor = SystemColors.Window;
        txtCodigoOperacion.BindearPropiedadControl = null;
        txtCodigoOperacion.BindearPropiedadEntidad = null;
        txtCodigoOperacion.Enabled = false;
        txtCodigoOperacion.ForeColorFocus = Color.Red;
        txtCodigoOperacion.ForeColorLostFocus = SystemColors.WindowText;
        txtCodigoOperacion.Formato = "";
        txtCodigoOperacion.IsDecimal = false;
        txtCodigoOperacion.IsNumber = false;
        txtCodigoOperacion.IsPK = false;
        txtCodigoOperacion.IsRequired = false;
        txtCodigoOperacion.Key = "";
        txtCodigoOperacion.LabelAsoc = null;
        txtCodigoOperacion.Location = new Point(659, 97);
        txtCodigoOperacion.MaxLength = 30;
        txtCodigoOperacion.Name = "txtCodigoOperacion";
        txtCodigoOperacion.Size = new Size(54, 20);
        txtCodigoOperacion.TabIndex = 32;
        txtCodigoOperacion.Visible = false;
        // 
        // chbCodigoOperacion
        // 
        chbCodigoOperacion.AutoSize = true;
        chbCodigoOperacion.BindearPropiedadControl = null;
        chbCodigoOperacion.BindearPropiedadEntidad = null;
        chbCodigoOperacion.ForeColorFocus = Color.Red;
        chbCodigoOperacion.ForeColorLostFocus = SystemColors.ControlText;
        chbCodigoOperacion.IsPK = false;
        chbCodigoOperacion.IsRequired = false;
        chbCodigoOperacion.Key = null;
        chbCodigoOperacion.LabelAsoc = null;
        chbCodigoOperacion.Location = new Point(578, 99);
        chbCodigoOperacion.Name = "chbCodigoOperacion";
        chbCodigoOperacion.Size = new Size(75, 17);
        chbCodigoOperacion.TabIndex = 31;
        chbCodigoOperacion.Text = "Operación";
        chbCodigoOperacion.Visible = false;
        // 
        // chbCentroEmisorPedido
        // 
        chbCentroEmisorPedido.AutoSize = true;
        chbCentroEmisorPedido.BindearPropiedadControl = null;
        chbCentroEmisorPedido.BindearPropiedadEntidad = null;
        chbCentroEmisorPedido.ForeColorFocus = Color.Red;
        chbCentroEmisorPedido.ForeColorLostFocus = SystemColors.ControlText;
        chbCentroEmisorPedido.IsPK = false;
        chbCentroEmisorPedido.IsRequired = false;
        chbCentroEmisorPedido.Key = null;
        chbCentroEmisorPedido.LabelAsoc = null;
        chbCentroEmisorPedido.Location = new Point(440, 126);
        chbCentroEmisorPedido.Name = "chbCentroEmisorPedido";
        chbCentroEmisorPedido.Size = new Size(57, 17);
        chbCentroEmisorPedido.TabIndex = 37;
        chbCentroEmisorPedido.Text = "Emisor";
        chbCentroEmisorPedido.UseVisualStyleBackColor = true;
        // 
        // chbCentroEmisor
        // 
        chbCentroEmisor.AutoSize = true;
        chbCentroEmisor.BindearPropiedadControl = null;
        chbCentroEmisor.BindearPropiedadEntidad = null;
        chbCentroEmisor.ForeColorFocus = Color.Red;
        chbCentroEmisor.ForeColorLostFocus = SystemColors.ControlText;
        chbCentroEmisor.IsPK = false;
        chbCentroEmisor.IsRequired = false;
        chbCentroEmisor.Key = null;
        chbCentroEmisor.LabelAsoc = null;
        chbCentroEmisor.Location = new Point(452, 50);
        chbCentroEmisor.Name = "chbCentroEmisor";
        chbCentroEmisor.Size = new Size(57, 17);
        chbCentroEmisor.TabIndex = 14;
        chbCentroEmisor.Text = "Emisor";
        chbCentroEmisor.UseVisualStyleBackColor = true;
        // 
        // cmbCentroEmisorPedido
        // 
        cmbCentroEmisorPedido.BindearPropiedadControl = null;
        cmbCentroEmisorPedido.BindearPropiedadEntidad = null;
        cmbCentroEmisorPedido.DropDownStyle = ComboBoxStyle.DropDownList;
        cmbCentroEmisorPedido.Enabled = false;
        cmbCentroEmisorPedido.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 0);
        cmbCentroEmisorPedido.ForeColorFocus = Color.Red;
        cmbCentroEmisorPedido.ForeColorLostFocus = SystemColors.WindowText;
        cmbCentroEmisorPedido.FormattingEnabled = true;
        cmbCentroEmisorPedido.IsPK = false;
        cmbCentroEmisorPedido.IsRequired = false;
        cmbCentroEmisorPedido.Key = null;
        cmbCentroEmisorPedido.LabelAsoc = chbCentroEmisorPedido;
        cmbCentroEmisorPedido.Location = new Point(499, 124);
        cmbCentroEmisorPedido.Name = "cmbCentroEmisorPedido";
        cmbCentroEmisorPedido.Size = new Size(40, 21);
        cmbCentroEmisorPedido.TabIndex = 38;
        // 
        // chbLetraFiscalPedido
        // 
        chbLetraFiscalPedido.AutoSize = true;
        chbLetraFiscalPedido.BindearPropiedadControl = null;
        chbLetraFiscalPedido.BindearPropiedadEntidad = null;
        chbLetraFiscalPedido.ForeColorFocus = Color.Red;
        chbLetraFiscalPedido.ForeColorLostFocus = SystemColors.ControlText;
        chbLetraFiscalPedido.IsPK = false;
        chbLetraFiscalPedido.IsRequired = false;
        chbLetraFiscalPedido.Key = null;
        chbLetraFiscalPedido.LabelAsoc = null;
        chbLetraFiscalPedido.Location = new Point(340, 126);
        chbLetraFiscalPedido.Name = "chbLetraFiscalPedido";
        chbLetraFiscalPedido.Size = new Size(50, 17);
        chbLetraFiscalPedido.TabIndex = 35;
        chbLetraFiscalPedido.Text = "Letra";
        chbLetraFiscalPedido.UseVisualStyleBackColor = true;
        // 
        // cmbCentroEmisor
        // 
        cmbCentroEmisor.BindearPropiedadControl = null;
        cmbCentroEmisor.BindearPropiedadEntidad = null;
        cmbCentroEmisor.DropDownStyle = ComboBoxStyle.DropDownList;
        cmbCentroEmisor.Enabled = false;
        cmbCentroEmisor.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 0);
        cmbCentroEmisor.ForeColorFocus = Color.Red;
        cmbCentroEmisor.ForeColorLostFocus = SystemColors.WindowText;
        cmbCentroEmisor.FormattingEnabled = true;
        cmbCentroEmisor.IsPK = false;
        cmbCentroEmisor.IsRequired = false;
        cmbCentroEmisor.Key = null;
        cmbCentroEmisor.LabelAsoc = chbCentroEmisor;
        cmbCentroEmisor.Location = new Point(511, 48);
        cmbCentroEmisor.Name = "cmbCentroEmisor";
        cmbCentroEmisor.Size = new Size(40, 21);
        cmbCentroEmisor.TabIndex = 15;
        // 
        // cmbLetraFiscalPedido
        // 
        cmbLetraFiscalPedido.BindearPropiedadControl = null;
        cmbLetraFiscalPedido.BindearPropiedadEntidad = null;
        cmbLetraFiscalPedido.DropDownStyle = ComboBoxStyle.DropDownList;
        cmbLetraFiscalPedido.Enabled = false;
        cmbLetraFiscalPedido.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 0);
        cmbLetraFiscalPedido.ForeColorFocus = Color.Red;
        cmbLetraFiscalPedido.ForeColorLostFocus = SystemColors.WindowText;
        cmbLetraFiscalPedido.FormattingEnabled = true;
        cmbLetraFiscalPedido.IsPK = false;
        cmbLetraFiscalPedido.IsRequired = false;
        cmbLetraFiscalPedido.Key = null;
        cmbLetraFiscalPedido.LabelAsoc = chbLetraFiscalPedido;
        cmbLetraFiscalPedido.Location = new Point(396, 124);
        cmbLetraFiscalPedido.Name = "cmbLetraFiscalPedido";
        cmbLetraFiscalPedido.Size = new Size(38, 21);
        cmbLetraFiscalPedido.TabIndex = 36;
        // 
        // chbLetraFiscal
        // 
        chbLetraFiscal.AutoSize = true;
        chbLetraFiscal.BindearPropiedadControl = null;
        chbLetraFiscal.BindearPropiedadEntidad = null;
        chbLetraFiscal.ForeColorFocus = Color.Red;
        chbLetraFiscal.ForeColorLostFocus = SystemColors.ControlText;
        chbLetraFiscal.IsPK = false;
        chbLetraFiscal.IsRequired = false;
        chbLetraFiscal.Key = null;
        chbLetraFiscal.LabelAsoc = null;
        chbLetraFiscal.Location = new Point(340, 50);
        chbLetraFiscal.Name = "chbLetraFiscal";
        chbLetraFiscal.Size = new Size(50, 17);
        chbLetraFiscal.TabIndex = 12;
        chbLetraFiscal.Text = "Letra";
        chbLetraFiscal.UseVisualStyleBackColor = true;
        // 
        // cmbLetraFiscal
        // 
        cmbLetraFiscal.BindearPropiedadControl = null;
        cmbLetraFiscal.BindearPropiedadEntidad = null;
        cmbLetraFiscal.DropDownStyle = ComboBoxStyle.DropDownList;
        cmbLetraFiscal.Enabled = false;
        cmbLetraFiscal.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 0);
        cmbLetraFiscal.ForeColorFocus = Color.Red;
        cmbLetraFiscal.ForeColorLostFocus = SystemColors.WindowText;
        cmbLetraFiscal.FormattingEnabled = true;
        cmbLetraFiscal.IsPK = false;
        cmbLetraFiscal.IsRequired = false;
        cmbLetraFiscal.Key = null;
        cmbLetraFiscal.LabelAsoc = chbLetraFiscal;
        cmbLetraFiscal.Location = new Point(396, 48);
        cmbLetraFiscal.Name = "cmbLetraFiscal";
        cmbLetraFiscal.Size = new Size(49, 21);
        cmbLetraFiscal.TabIndex = 13;
        // 
        // chbResponsable
        // 
        chbResponsable.AutoSize = true;
        chbResponsable.BindearPropiedadControl = null;
        chbResponsable.BindearPropiedadEntidad = null;
        chbResponsable.ForeColorFocus = Color.Red;
        chbResponsable.ForeColorLostFocus = SystemColors.ControlText;
        chbResponsable.IsPK = false;
        chbResponsable.IsRequired = false;
        chbResponsable.Key = null;
        chbResponsable.LabelAsoc = null;
        chbResponsable.Location = new Point(12, 23);
        chbResponsable.Name = "chbResponsable";
        chbResponsable.Size = new Size(66, 17);
        chbResponsable.TabIndex = 0;
        chbResponsable.Text = "Operario";
        // 
        // cmbResponsable
        // 
        cmbResponsable.BindearPropiedadControl = "";
        cmbResponsable.BindearPropiedadEntidad = "";
        cmbResponsable.DropDownStyle = ComboBoxStyle.DropDownList;
        cmbResponsable.Enabled = false;
        cmbResponsable.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 0);
        cmbResponsable.ForeColorFocus = Color.Red;
        cmbResponsable.ForeColorLostFocus = SystemColors.WindowText;
        cmbResponsable.FormattingEnabled = true;
        cmbResponsable.IsPK = false;
        cmbResponsable.IsRequired = false;
        cmbResponsable.Key = null;
        cmbResponsable.LabelAsoc = chbResponsable;
        cmbResponsable.Location = new Point(126, 21);
        cmbResponsable.Name = "cmbResponsable";
        cmbResponsable.Size = new Size(140, 21);
        cmbResponsable.TabIndex = 1;
        // 
        // txtPlanMaestroNumero
        // 
        txtPlanMaestroNumero.BackColor = SystemColors.Window;
        txtPlanMaestroNumero.BindearPropiedadControl = null;
        txtPlanMaestroNumero.BindearPropiedadEntidad = null;
        txtPlanMaestroNumero.Enabled = false;
        txtPlanMaestroNumero.ForeColorFocus = Color.Red;
        txtPlanMaestroNumero.ForeColorLostFocus = SystemColors.WindowText;
        txtPlanMaestroNumero.Formato = "";
        txtPlanMaestroNumero.IsDecimal = false;
        txtPlanMaestroNumero.IsNumber = true;
        txtPlanMaestroNumero.IsPK = false;
        txtPlanMaestroNumero.IsRequired = false;
        txtPlanMaestroNumero.Key = "";
        txtPlanMaestroNumero.LabelAsoc = null;
        txtPlanMaestroNumero.Location = new Point(897, 48);
        txtPlanMaestroNumero.MaxLength = 8;
        txtPlanMaestroNumero.Name = "txtPlanMaestroNumero";
        txtPlanMaestroNumero.Size = new Size(67, 20);
        txtPlanMaestroNumero.TabIndex = 21;
        txtPlanMaestroNumero.TextAlign = HorizontalAlignment.Right;
        // 
        // chbPlanMaestroNumero
        // 
        chbPlanMaestroNumero.AutoSize = true;
        chbPlanMaestroNumero.BindearPropiedadControl = null;
        chbPlanMaestroNumero.BindearPropiedadEntidad = null;
        chbPlanMaestroNumero.ForeColorFocus = Color.Red;
        chbPlanMaestroNumero.ForeColorLostFocus = SystemColors.ControlText;
        chbPlanMaestroNumero.IsPK = false;
        chbPlanMaestroNumero.IsRequired = false;
        chbPlanMaestroNumero.Key = null;
        chbPlanMaestroNumero.LabelAsoc = null;
        chbPlanMaestroNumero.Location = new Point(806, 50);
        chbPlanMaestroNumero.Name = "chbPlanMaestroNumero";
        chbPlanMaestroNumero.Size = new Size(88, 17);
        chbPlanMaestroNumero.TabIndex = 20;
        chbPlanMaestroNumero.Text = "Plan Maestro";
        // 
        // txtLineaPedido
        // 
        txtLineaPedido.BackColor = SystemColors.Window;
        txtLineaPedido.BindearPropiedadControl = null;
        txtLineaPedido.BindearPropiedadEntidad = null;
        txtLineaPedido.Enabled = false;
        txtLineaPedido.ForeColorFocus = Color.Red;
        txtLineaPedido.ForeColorLostFocus = SystemColors.WindowText;
        txtLineaPedido.Formato = "";
        txtLineaPedido.IsDecimal = false;
        txtLineaPedido.IsNumber = true;
        txtLineaPedido.IsPK = false;
        txtLineaPedido.IsRequired = false;
        txtLineaPedido.Key = "";
        txtLineaPedido.LabelAsoc = null;
        txtLineaPedido.Location = new Point(891, 124);
        txtLineaPedido.MaxLength = 8;
        txtLineaPedido.Name = "txtLineaPedido";
        txtLineaPedido.Size = new Size(54, 20);
        txtLineaPedido.TabIndex = 44;
        txtLineaPedido.TextAlign = HorizontalAlignment.Right;
        // 
        // chbLineaPedido
        // 
        chbLineaPedido.AutoSize = true;
        chbLineaPedido.BindearPropiedadControl = null;
        chbLineaPedido.BindearPropiedadEntidad = null;
        chbLineaPedido.ForeColorFocus = Color.Red;
        chbLineaPedido.ForeColorLostFocus = SystemColors.ControlText;
        chbLineaPedido.IsPK = false;
        chbLineaPedido.IsRequired = false;
        chbLineaPedido.Key = null;
        chbLineaPedido.LabelAsoc = null;
        chbLineaPedido.Location = new Point(794, 126);
        chbLineaPedido.Name = "chbLineaPedido";
        chbLineaPedido.Size = new Size(52, 17);
        chbLineaPedido.TabIndex = 43;
        chbLineaPedido.Text = "Linea";
        // 
        // chbTipoComprobantePedido
        // 
        chbTipoComprobantePedido.AutoSize = true;
        chbTipoComprobantePedido.BindearPropiedadControl = null;
        chbTipoComprobantePedido.BindearPropiedadEntidad = null;
        chbTipoComprobantePedido.ForeColorFocus = Color.Red;
        chbTipoComprobantePedido.ForeColorLostFocus = SystemColors.ControlText;
        chbTipoComprobantePedido.IsPK = false;
        chbTipoComprobantePedido.IsRequired = false;
        chbTipoComprobantePedido.Key = null;
        chbTipoComprobantePedido.LabelAsoc = null;
        chbTipoComprobantePedido.Location = new Point(12, 126);
        chbTipoComprobantePedido.Name = "chbTipoComprobantePedido";
        chbTipoComprobantePedido.Size = new Size(83, 17);
        chbTipoComprobantePedido.TabIndex = 33;
        chbTipoComprobantePedido.Text = "Tipo Pedido";
        // 
        // cmbTipoComprobantePedido
        // 
        cmbTipoComprobantePedido.BindearPropiedadControl = "";
        cmbTipoComprobantePedido.BindearPropiedadEntidad = "";
        cmbTipoComprobantePedido.DropDownStyle = ComboBoxStyle.DropDownList;
        cmbTipoComprobantePedido.Enabled = false;
        cmbTipoComprobantePedido.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 0);
        cmbTipoComprobantePedido.ForeColorFocus = Color.Red;
        cmbTipoComprobantePedido.ForeColorLostFocus = SystemColors.WindowText;
        cmbTipoComprobantePedido.FormattingEnabled = true;
        cmbTipoComprobantePedido.IsPK = false;
        cmbTipoComprobantePedido.IsRequired = false;
        cmbTipoComprobantePedido.Key = null;
        cmbTipoComprobantePedido.LabelAsoc = null;
        cmbTipoComprobantePedido.Location = new Point(126, 124);
        cmbTipoComprobantePedido.Name = "cmbTipoComprobantePedido";
        cmbTipoComprobantePedido.Size = new Size(200, 21);
        cmbTipoComprobantePedido.TabIndex = 34;
        // 
        // chbNumeroPedido
        // 
        chbNumeroPedido.AutoSize = true;
        chbNumeroPedido.BindearPropiedadControl = null;
        chbNumeroPedido.BindearPropiedadEntidad = null;
        chbNumeroPedido.ForeColorFocus = Color.Red;
        chbNumeroPedido.ForeColorLostFocus = SystemColors.ControlText;
        chbNumeroPedido.IsPK = false;
        chbNumeroPedido.IsRequired = false;
        chbNumeroPedido.Key = null;
        chbNumeroPedido.LabelAsoc = null;
        chbNumeroPedido.Location = new Point(544, 126);
        chbNumeroPedido.Name = "chbNumeroPedido";
        chbNumeroPedido.Size = new Size(63, 17);
        chbNumeroPedido.TabIndex = 39;
        chbNumeroPedido.Text = "Número";
        chbNumeroPedido.UseVisualStyleBackColor = true;
        // 
        // txtNumeroPedidoDesde
        // 
        txtNumeroPedidoDesde.BackColor = SystemColors.Window;
        txtNumeroPedidoDesde.BindearPropiedadControl = null;
        txtNumeroPedidoDesde.BindearPropiedadEntidad = null;
        txtNumeroPedidoDesde.Enabled = false;
        txtNumeroPedidoDesde.ForeColorFocus = Color.Red;
        txtNumeroPedidoDesde.ForeColorLostFocus = SystemColors.WindowText;
        txtNumeroPedidoDesde.Formato = "";
        txtNumeroPedidoDesde.IsDecimal = false;
        txtNumeroPedidoDesde.IsNumber = true;
        txtNumeroPedidoDesde.IsPK = false;
        txtNumeroPedidoDesde.IsRequired = false;
        txtNumeroPedidoDesde.Key = "";
        txtNumeroPedidoDesde.LabelAsoc = null;
        txtNumeroPedidoDesde.Location = new Point(625, 124);
        txtNumeroPedidoDesde.MaxLength = 8;
        txtNumeroPedidoDesde.Name = "txtNumeroPedidoDesde";
        txtNumeroPedidoDesde.Size = new Size(69, 20);
        txtNumeroPedidoDesde.TabIndex = 40;
        txtNumeroPedidoDesde.TextAlign = HorizontalAlignment.Right;
        // 
        // bscDescripcionProcesoProductivo
        // 
        bscDescripcionProcesoProductivo.ActivarFiltroEnGrilla = true;
        bscDescripcionProcesoProductivo.BindearPropiedadControl = null;
        bscDescripcionProcesoProductivo.BindearPropiedadEntidad = null;
        bscDescripcionProcesoProductivo.ConfigBuscador = null;
        bscDescripcionProcesoProductivo.Datos = null;
        bscDescripcionProcesoProductivo.FilaDevuelta = null;
        bscDescripcionProcesoProductivo.ForeColorFocus = Color.Red;
        bscDescripcionProcesoProductivo.ForeColorLostFocus = SystemColors.ControlText;
        bscDescripcionProcesoProductivo.IsDecimal = false;
        bscDescripcionProcesoProductivo.IsNumber = false;
        bscDescripcionProcesoProductivo.IsPK = false;
        bscDescripcionProcesoProductivo.IsRequired = false;
        bscDescripcionProcesoProductivo.Key = "";
        bscDescripcionProcesoProductivo.LabelAsoc = null;
        bscDescripcionProcesoProductivo.Location = new Point(286, 98);
        bscDescripcionProcesoProductivo.MaxLengh = "32767";
        bscDescripcionProcesoProductivo.Name = "bscDescripcionProcesoProductivo";
        bscDescripcionProcesoProductivo.Permitido = false;
        bscDescripcionProcesoProductivo.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
        bscDescripcionProcesoProductivo.PermitidoNoForeColor = Color.Black;
        bscDescripcionProcesoProductivo.PermitidoSiBackColor = Color.White;
        bscDescripcionProcesoProductivo.PermitidoSiForeColor = Color.Black;
        bscDescripcionProcesoProductivo.Selecciono = false;
        bscDescripcionProcesoProductivo.Size = new Size(253, 20);
        bscDescripcionProcesoProductivo.TabIndex = 30;
        // 
        // bscNombreProducto
        // 
        bscNombreProducto.ActivarFiltroEnGrilla = true;
        bscNombreProducto.BindearPropiedadControl = null;
        bscNombreProducto.BindearPropiedadEntidad = null;
        bscNombreProducto.ConfigBuscador = null;
        bscNombreProducto.Datos = null;
        bscNombreProducto.FilaDevuelta = null;
        bscNombreProducto.ForeColorFocus = Color.Red;
        bscNombreProducto.ForeColorLostFocus = SystemColors.ControlText;
        bscNombreProducto.IsDecimal = false;
        bscNombreProducto.IsNumber = false;
        bscNombreProducto.IsPK = false;
        bscNombreProducto.IsRequired = false;
        bscNombreProducto.Key = "";
        bscNombreProducto.LabelAsoc = null;
        bscNombreProducto.Location = new Point(286, 72);
        bscNombreProducto.MaxLengh = "32767";
        bscNombreProducto.Name = "bscNombreProducto";
        bscNombreProducto.Permitido = false;
        bscNombreProducto.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
        bscNombreProducto.PermitidoNoForeColor = Color.Black;
        bscNombreProducto.PermitidoSiBackColor = Color.White;
        bscNombreProducto.PermitidoSiForeColor = Color.Black;
        bscNombreProducto.Selecciono = false;
        bscNombreProducto.Size = new Size(253, 20);
        bscNombreProducto.TabIndex = 24;
        // 
        // bscCodigoProcesoProductivo
        // 
        bscCodigoProcesoProductivo.ActivarFiltroEnGrilla = true;
        bscCodigoProcesoProductivo.BindearPropiedadControl = null;
        bscCodigoProcesoProductivo.BindearPropiedadEntidad = null;
        bscCodigoProcesoProductivo.ConfigBuscador = null;
        bscCodigoProcesoProductivo.Datos = null;
        bscCodigoProcesoProductivo.FilaDevuelta = null;
        bscCodigoProcesoProductivo.ForeColorFocus = Color.Red;
        bscCodigoProcesoProductivo.ForeColorLostFocus = SystemColors.ControlText;
        bscCodigoProcesoProductivo.IsDecimal = false;
        bscCodigoProcesoProductivo.IsNumber = false;
        bscCodigoProcesoProductivo.IsPK = false;
        bscCodigoProcesoProductivo.IsRequired = false;
        bscCodigoProcesoProductivo.Key = "";
        bscCodigoProcesoProductivo.LabelAsoc = null;
        bscCodigoProcesoProductivo.Location = new Point(126, 98);
        bscCodigoProcesoProductivo.MaxLengh = "32767";
        bscCodigoProcesoProductivo.Name = "bscCodigoProcesoProductivo";
        bscCodigoProcesoProductivo.Permitido = false;
        bscCodigoProcesoProductivo.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
        bscCodigoProcesoProductivo.PermitidoNoForeColor = Color.Black;
        bscCodigoProcesoProductivo.PermitidoSiBackColor = Color.White;
        bscCodigoProcesoProductivo.PermitidoSiForeColor = Color.Black;
        bscCodigoProcesoProductivo.Selecciono = false;
        bscCodigoProcesoProductivo.Size = new Size(146, 20);
        bscCodigoProcesoProductivo.TabIndex = 29;
        // 
        // bscCodigoProducto
        // 
        bscCodigoProducto.ActivarFiltroEnGrilla = true;
        bscCodigoProducto.BindearPropiedadControl = null;
        bscCodigoProducto.BindearPropiedadEntidad = null;
        bscCodigoProducto.ConfigBuscador = null;
        bscCodigoProducto.Datos = null;
        bscCodigoProducto.FilaDevuelta = null;
        bscCodigoProducto.ForeColorFocus = Color.Red;
        bscCodigoProducto.ForeColorLostFocus = SystemColors.ControlText;
        bscCodigoProducto.IsDecimal = false;
        bscCodigoProducto.IsNumber = false;
        bscCodigoProducto.IsPK = false;
        bscCodigoProducto.IsRequired = false;
        bscCodigoProducto.Key = "";
        bscCodigoProducto.LabelAsoc = null;
        bscCodigoProducto.Location = new Point(126, 72);
        bscCodigoProducto.MaxLengh = "32767";
        bscCodigoProducto.Name = "bscCodigoProducto";
        bscCodigoProducto.Permitido = false;
        bscCodigoProducto.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
        bscCodigoProducto.PermitidoNoForeColor = Color.Black;
        bscCodigoProducto.PermitidoSiBackColor = Color.White;
        bscCodigoProducto.PermitidoSiForeColor = Color.Black;
        bscCodigoProducto.Selecciono = false;
        bscCodigoProducto.Size = new Size(146, 20);
        bscCodigoProducto.TabIndex = 23;
        // 
        // chbTipoComprobante
        // 
        chbTipoComprobante.AutoSize = true;
        chbTipoComprobante.BindearPropiedadControl = null;
        chbTipoComprobante.BindearPropiedadEntidad = null;
        chbTipoComprobante.ForeColorFocus = Color.Red;
        chbTipoComprobante.ForeColorLostFocus = SystemColors.ControlText;
        chbTipoComprobante.IsPK = false;
        chbTipoComprobante.IsRequired = false;
        chbTipoComprobante.Key = null;
        chbTipoComprobante.LabelAsoc = null;
        chbTipoComprobante.Location = new Point(12, 50);
        chbTipoComprobante.Name = "chbTipoComprobante";
        chbTipoComprobante.Size = new Size(113, 17);
        chbTipoComprobante.TabIndex = 10;
        chbTipoComprobante.Text = "Tipo Comprobante";
        // 
        // cmbTipoComprobante
        // 
        cmbTipoComprobante.BindearPropiedadControl = "";
        cmbTipoComprobante.BindearPropiedadEntidad = "";
        cmbTipoComprobante.DropDownStyle = ComboBoxStyle.DropDownList;
        cmbTipoComprobante.Enabled = false;
        cmbTipoComprobante.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 0);
        cmbTipoComprobante.ForeColorFocus = Color.Red;
        cmbTipoComprobante.ForeColorLostFocus = SystemColors.WindowText;
        cmbTipoComprobante.FormattingEnabled = true;
        cmbTipoComprobante.IsPK = false;
        cmbTipoComprobante.IsRequired = false;
        cmbTipoComprobante.Key = null;
        cmbTipoComprobante.LabelAsoc = chbTipoComprobante;
        cmbTipoComprobante.Location = new Point(126, 48);
        cmbTipoComprobante.Name = "cmbTipoComprobante";
        cmbTipoComprobante.Size = new Size(200, 21);
        cmbTipoComprobante.TabIndex = 11;
        // 
        // lblNumeroPedidoHasta
        // 
        lblNumeroPedidoHasta.AutoSize = true;
        lblNumeroPedidoHasta.LabelAsoc = null;
        lblNumeroPedidoHasta.Location = new Point(700, 128);
        lblNumeroPedidoHasta.Name = "lblNumeroPedidoHasta";
        lblNumeroPedidoHasta.Size = new Size(13, 13);
        lblNumeroPedidoHasta.TabIndex = 41;
        lblNumeroPedidoHasta.Text = "a";
        // 
        // lblNumeroHasta
        // 
        lblNumeroHasta.AutoSize = true;
        lblNumeroHasta.LabelAsoc = null;
        lblNumeroHasta.Location = new Point(712, 52);
        lblNumeroHasta.Name = "lblNumeroHasta";
        lblNumeroHasta.Size = new Size(13, 13);
        lblNumeroHasta.TabIndex = 18;
        lblNumeroHasta.Text = "a";
        // 
        // chbOrdenProduccion
        // 
        chbOrdenProduccion.AutoSize = true;
        chbOrdenProduccion.BindearPropiedadControl = null;
        chbOrdenProduccion.BindearPropiedadEntidad = null;
        chbOrdenProduccion.ForeColorFocus = Color.Red;
        chbOrdenProduccion.ForeColorLostFocus = SystemColors.ControlText;
        chbOrdenProduccion.IsPK = false;
        chbOrdenProduccion.IsRequired = false;
        chbOrdenProduccion.Key = null;
        chbOrdenProduccion.LabelAsoc = null;
        chbOrdenProduccion.Location = new Point(557, 50);
        chbOrdenProduccion.Name = "chbOrdenProduccion";
        chbOrdenProduccion.Size = new Size(63, 17);
        chbOrdenProduccion.TabIndex = 16;
        chbOrdenProduccion.Text = "Número";
        chbOrdenProduccion.UseVisualStyleBackColor = true;
        // 
        // txtNumeroPedidoHasta
        // 
        txtNumeroPedidoHasta.BackColor = SystemColors.Window;
        txtNumeroPedidoHasta.BindearPropiedadControl = null;
        txtNumeroPedidoHasta.BindearPropiedadEntidad = null;
        txtNumeroPedidoHasta.Enabled = false;
        txtNumeroPedidoHasta.ForeColorFocus = Color.Red;
        txtNumeroPedidoHasta.ForeColorLostFocus = SystemColors.WindowText;
        txtNumeroPedidoHasta.Formato = "";
        txtNumeroPedidoHasta.IsDecimal = false;
        txtNumeroPedidoHasta.IsNumber = true;
        txtNumeroPedidoHasta.IsPK = false;
        txtNumeroPedidoHasta.IsRequired = false;
        txtNumeroPedidoHasta.Key = "";
        txtNumeroPedidoHasta.LabelAsoc = null;
        txtNumeroPedidoHasta.Location = new Point(719, 124);
        txtNumeroPedidoHasta.MaxLength = 6;
        txtNumeroPedidoHasta.Name = "txtNumeroPedidoHasta";
        txtNumeroPedidoHasta.Size = new Size(69, 20);
        txtNumeroPedidoHasta.TabIndex = 42;
        txtNumeroPedidoHasta.TextAlign = HorizontalAlignment.Right;
        // 
        // txtNumeroHasta
        // 
        txtNumeroHasta.BackColor = SystemColors.Window;
        txtNumeroHasta.BindearPropiedadControl = null;
        txtNumeroHasta.BindearPropiedadEntidad = null;
        txtNumeroHasta.Enabled = false;
        txtNumeroHasta.ForeColorFocus = Color.Red;
        txtNumeroHasta.ForeColorLostFocus = SystemColors.WindowText;
        txtNumeroHasta.Formato = "";
        txtNumeroHasta.IsDecimal = false;
        txtNumeroHasta.IsNumber = true;
        txtNumeroHasta.IsPK = false;
        txtNumeroHasta.IsRequired = false;
        txtNumeroHasta.Key = "";
        txtNumeroHasta.LabelAsoc = null;
        txtNumeroHasta.Location = new Point(731, 48);
        txtNumeroHasta.MaxLength = 6;
        txtNumeroHasta.Name = "txtNumeroHasta";
        txtNumeroHasta.Size = new Size(69, 20);
        txtNumeroHasta.TabIndex = 19;
        txtNumeroHasta.TextAlign = HorizontalAlignment.Right;
        // 
        // txtNumeroDesde
        // 
        txtNumeroDesde.BackColor = SystemColors.Window;
        txtNumeroDesde.BindearPropiedadControl = null;
        txtNumeroDesde.BindearPropiedadEntidad = null;
        txtNumeroDesde.Enabled = false;
        txtNumeroDesde.ForeColorFocus = Color.Red;
        txtNumeroDesde.ForeColorLostFocus = SystemColors.WindowText;
        txtNumeroDesde.Formato = "";
        txtNumeroDesde.IsDecimal = false;
        txtNumeroDesde.IsNumber = true;
        txtNumeroDesde.IsPK = false;
        txtNumeroDesde.IsRequired = false;
        txtNumeroDesde.Key = "";
        txtNumeroDesde.LabelAsoc = null;
        txtNumeroDesde.Location = new Point(637, 48);
        txtNumeroDesde.MaxLength = 6;
        txtNumeroDesde.Name = "txtNumeroDesde";
        txtNumeroDesde.Size = new Size(69, 20);
        txtNumeroDesde.TabIndex = 17;
        txtNumeroDesde.TextAlign = HorizontalAlignment.Right;
        // 
        // chbFecha
        // 
        chbFecha.AutoSize = true;
        chbFecha.BindearPropiedadControl = null;
        chbFecha.BindearPropiedadEntidad = null;
        chbFecha.ForeColorFocus = Color.Red;
        chbFecha.ForeColorLostFocus = SystemColors.ControlText;
        chbFecha.IsPK = false;
        chbFecha.IsRequired = false;
        chbFecha.Key = null;
        chbFecha.LabelAsoc = null;
        chbFecha.Location = new Point(452, 23);
        chbFecha.Name = "chbFecha";
        chbFecha.Size = new Size(56, 17);
        chbFecha.TabIndex = 4;
        chbFecha.Text = "Fecha";
        chbFecha.UseVisualStyleBackColor = true;
        // 
        // bscNombreCliente
        // 
        bscNombreCliente.ActivarFiltroEnGrilla = true;
        bscNombreCliente.BindearPropiedadControl = null;
        bscNombreCliente.BindearPropiedadEntidad = null;
        bscNombreCliente.ConfigBuscador = null;
        bscNombreCliente.Datos = null;
        bscNombreCliente.FilaDevuelta = null;
        bscNombreCliente.ForeColorFocus = Color.Red;
        bscNombreCliente.ForeColorLostFocus = SystemColors.ControlText;
        bscNombreCliente.IsDecimal = false;
        bscNombreCliente.IsNumber = false;
        bscNombreCliente.IsPK = false;
        bscNombreCliente.IsRequired = false;
        bscNombreCliente.Key = "";
        bscNombreCliente.LabelAsoc = chbCliente;
        bscNombreCliente.Location = new Point(719, 72);
        bscNombreCliente.MaxLengh = "32767";
        bscNombreCliente.Name = "bscNombreCliente";
        bscNombreCliente.Permitido = false;
        bscNombreCliente.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
        bscNombreCliente.PermitidoNoForeColor = Color.Black;
        bscNombreCliente.PermitidoSiBackColor = Color.White;
        bscNombreCliente.PermitidoSiForeColor = Color.Black;
        bscNombreCliente.Selecciono = false;
        bscNombreCliente.Size = new Size(255, 20);
        bscNombreCliente.TabIndex = 27;
        // 
        // chbCliente
        // 
        chbCliente.AutoSize = true;
        chbCliente.BindearPropiedadControl = null;
        chbCliente.BindearPropiedadEntidad = null;
        chbCliente.ForeColorFocus = Color.Red;
        chbCliente.ForeColorLostFocus = SystemColors.ControlText;
        chbCliente.IsPK = false;
        chbCliente.IsRequired = false;
        chbCliente.Key = null;
        chbCliente.LabelAsoc = null;
        chbCliente.Location = new Point(545, 74);
        chbCliente.Name = "chbCliente";
        chbCliente.Size = new Size(58, 17);
        chbCliente.TabIndex = 25;
        chbCliente.Text = "Cliente";
        chbCliente.UseVisualStyleBackColor = true;
        // 
        // bscCodigoCliente
        // 
        bscCodigoCliente.ActivarFiltroEnGrilla = true;
        bscCodigoCliente.BindearPropiedadControl = null;
        bscCodigoCliente.BindearPropiedadEntidad = null;
        bscCodigoCliente.ConfigBuscador = null;
        bscCodigoCliente.Datos = null;
        bscCodigoCliente.FilaDevuelta = null;
        bscCodigoCliente.ForeColorFocus = Color.Red;
        bscCodigoCliente.ForeColorLostFocus = SystemColors.ControlText;
        bscCodigoCliente.IsDecimal = false;
        bscCodigoCliente.IsNumber = false;
        bscCodigoCliente.IsPK = false;
        bscCodigoCliente.IsRequired = false;
        bscCodigoCliente.Key = "";
        bscCodigoCliente.LabelAsoc = chbCliente;
        bscCodigoCliente.Location = new Point(625, 72);
        bscCodigoCliente.MaxLengh = "32767";
        bscCodigoCliente.Name = "bscCodigoCliente";
        bscCodigoCliente.Permitido = false;
        bscCodigoCliente.PermitidoNoBackColor = Color.FromArgb(248, 248, 248);
        bscCodigoCliente.PermitidoNoForeColor = Color.Black;
        bscCodigoCliente.PermitidoSiBackColor = Color.White;
        bscCodigoCliente.PermitidoSiForeColor = Color.Black;
        bscCodigoCliente.Selecciono = false;
        bscCodigoCliente.Size = new Size(92, 20);
        bscCodigoCliente.TabIndex = 26;
        // 
        // chbProcesoProductivo
        // 
        chbProcesoProductivo.AutoSize = true;
        chbProcesoProductivo.BindearPropiedadControl = null;
        chbProcesoProductivo.BindearPropiedadEntidad = null;
        chbProcesoProductivo.ForeColorFocus = Color.Red;
        chbProcesoProductivo.ForeColorLostFocus = SystemColors.ControlText;
        chbProcesoProductivo.IsPK = false;
        chbProcesoProductivo.IsRequired = false;
        chbProcesoProductivo.Key = null;
        chbProcesoProductivo.LabelAsoc = null;
        chbProcesoProductivo.Location = new Point(12, 100);
        chbProcesoProductivo.Name = "chbProcesoProductivo";
        chbProcesoProductivo.Size = new Size(119, 17);
        chbProcesoProductivo.TabIndex = 28;
        chbProcesoProductivo.Text = "Proceso Productivo";
        chbProcesoProductivo.UseVisualStyleBackColor = true;
        // 
        // chbProducto
        // 
        chbProducto.AutoSize = true;
        chbProducto.BindearPropiedadControl = null;
        chbProducto.BindearPropiedadEntidad = null;
        chbProducto.ForeColorFocus = Color.Red;
        chbProducto.ForeColorLostFocus = SystemColors.ControlText;
        chbProducto.IsPK = false;
        chbProducto.IsRequired = false;
        chbProducto.Key = null;
        chbProducto.LabelAsoc = null;
        chbProducto.Location = new Point(12, 74);
        chbProducto.Name = "chbProducto";
        chbProducto.Size = new Size(69, 17);
        chbProducto.TabIndex = 22;
        chbProducto.Text = "Producto";
        chbProducto.UseVisualStyleBackColor = true;
        // 
        // chkMesCompleto
        // 
        chkMesCompleto.AutoSize = true;
        chkMesCompleto.BindearPropiedadControl = null;
        chkMesCompleto.BindearPropiedadEntidad = null;
        chkMesCompleto.ForeColorFocus = Color.Red;
        chkMesCompleto.ForeColorLostFocus = SystemColors.ControlText;
        chkMesCompleto.IsPK = false;
        chkMesCompleto.IsRequired = false;
        chkMesCompleto.Key = null;
        chkMesCompleto.LabelAsoc = null;
        chkMesCompleto.Location = new Point(514, 23);
        chkMesCompleto.Name = "chkMesCompleto";
        chkMesCompleto.Size = new Size(93, 17);
        chkMesCompleto.TabIndex = 5;
        chkMesCompleto.Text = "Mes Completo";
        chkMesCompleto.UseVisualStyleBackColor = true;
        // 
        // dtpHasta
        // 
        dtpHasta.BindearPropiedadControl = null;
        dtpHasta.BindearPropiedadEntidad = null;
        dtpHasta.CustomFormat = "dd/MM/yyyy HH:mm";
        dtpHasta.Enabled = false;
        dtpHasta.ForeColorFocus = Color.Red;
        dtpHasta.ForeColorLostFocus = SystemColors.WindowText;
        dtpHasta.Format = DateTimePickerFormat.Custom;
        dtpHasta.IsPK = false;
        dtpHasta.IsRequired = false;
        dtpHasta.Key = "";
        dtpHasta.LabelAsoc = lblHasta;
        dtpHasta.Location = new Point(839, 21);
        dtpHasta.Name = "dtpHasta";
        dtpHasta.Size = new Size(125, 20);
        dtpHasta.TabIndex = 9;
        // 
        // lblHasta
        // 
        lblHasta.AutoSize = true;
        lblHasta.LabelAsoc = chkMesCompleto;
        lblHasta.Location = new Point(800, 25);
        lblHasta.Name = "lblHasta";
        lblHasta.Size = new Size(35, 13);
        lblHasta.TabIndex = 8;
        lblHasta.Text = "Hasta";
        // 
        // dtpDesde
        // 
        dtpDesde.BindearPropiedadControl = null;
        dtpDesde.BindearPropiedadEntidad = null;
        dtpDesde.CustomFormat = "dd/MM/yyyy HH:mm";
        dtpDesde.Enabled = false;
        dtpDesde.ForeColorFocus = Color.Red;
        dtpDesde.ForeColorLostFocus = SystemColors.WindowText;
        dtpDesde.Format = DateTimePickerFormat.Custom;
        dtpDesde.IsPK = false;
        dtpDesde.IsRequired = false;
        dtpDesde.Key = "";
        dtpDesde.LabelAsoc = lblDesde;
        dtpDesde.Location = new Point(657, 21);
        dtpDesde.Name = "dtpDesde";
        dtpDesde.Size = new Size(125, 20);
        dtpDesde.TabIndex = 7;
        dtpDesde.Value = new DateTime(2021, 8, 3, 8, 32, 0, 0);
        // 
        // lblDesde
        // 
        lblDesde.AutoSize = true;
        lblDesde.LabelAsoc = chkMesCompleto;
        lblDesde.Location = new Point(613, 25);
        lblDesde.Name = "lblDesde";
        lblDesde.Size = new Size(38, 13);
        lblDesde.TabIndex = 6;
        lblDesde.Text = "Desde";
        // 
        // btnConsultar
        // 
        btnConsultar.AccessibleRole = AccessibleRole.Indicator;
        btnConsultar.Image = (System.Drawing.Image)Brivitia.Win.My.Resources.Resources.view_24;
        btnConsultar.ImageAlign = ContentAlignment.MiddleLeft;
        btnConsultar.Location = new Point(869, 184);
        btnConsultar.Name = "btnConsultar";
        btnConsultar.Size = new Size(110, 30);
        btnConsultar.TabIndex = 1;
        btnConsultar.Text = "&Consultar (F3)";
        btnConsultar.TextAlign = ContentAlignment.MiddleRight;
        btnConsultar.UseVisualStyleBackColor = true;
        // 
        // tspBarra
        // 
        tspBarra.ImageScalingSize = new Size(22, 22);
        tspBarra.Items.AddRange(new ToolStripItem[] { tsbRefrescar, ToolStripSeparator5, tsbImprimir, ToolStripSeparator3, tsddExportar, ToolStripSeparator1, tsbPreferencias, ToolStripSeparator4, tsbSalir });
        tspBarra.Location = new Point(0, 0);
        tspBarra.Name = "tspBarra";
        tspBarra.Size = new Size(984, 29);
        tspBarra.TabIndex = 4;
        tspBarra.Text = "ToolStrip1";
        // 
        // tsbRefrescar
        // 
        tsbRefrescar.Image = (System.Drawing.Image)Brivitia.Win.My.Resources.Resources.refresh_32;
        tsbRefrescar.ImageTransparentColor = Color.Magenta;
        tsbRefrescar.Name = "tsbRefrescar";
        tsbRefrescar.Size = new Size(104, 26);
        tsbRefrescar.Text = "&Refrescar (F5)";
        // 
        // ToolStripSeparator5
        // 
        ToolStripSeparator5.Name = "ToolStripSeparator5";
        ToolStripSeparator5.Size = new Size(6, 29);
        // 
        // tsbImprimir
        // 
        tsbImprimir.Image = (System.Drawing.Image)Brivitia.Win.My.Resources.Resources.printer_32;
        tsbImprimir.ImageTransparentColor = Color.Magenta;
        tsbImprimir.Name = "tsbImprimir";
        tsbImprimir.Size = new Size(79, 26);
        tsbImprimir.Text = "&Imprimir";
        tsbImprimir.ToolTipText = "Imprimir";
        // 
        // ToolStripSeparator3
        // 
        ToolStripSeparator3.Name = "ToolStripSeparator3";
        ToolStripSeparator3.Size = new Size(6, 29);
        // 
        // tsddExportar
        // 
        tsddExportar.DisplayStyle = ToolStripItemDisplayStyle.Text;
        tsddExportar.DropDownItems.AddRange(new ToolStripItem[] { tsmiAExcel, tsmiAPDF });
        tsddExportar.Image = (System.Drawing.Image)_Resources.GetObject("tsddExportar.Image");
        tsddExportar.ImageTransparentColor = Color.Magenta;
        tsddExportar.Name = "tsddExportar";
        tsddExportar.Size = new Size(63, 26);
        tsddExportar.Text = "Exportar";
        // 
        // tsmiAExcel
        // 
        tsmiAExcel.Image = (System.Drawing.Image)Brivitia.Win.My.Resources.Resources.excel;
        tsmiAExcel.Name = "tsmiAExcel";
        tsmiAExcel.Size = new Size(109, 22);
        tsmiAExcel.Text = "a Excel";
        // 
        // tsmiAPDF
        // 
        tsmiAPDF.Image = (System.Drawing.Image)Brivitia.Win.My.Resources.Resources.Adobe_PDF_256;
        tsmiAPDF.Name = "tsmiAPDF";
        tsmiAPDF.Size = new Size(109, 22);
        tsmiAPDF.Text = "a PDF";
        // 
        // ToolStripSeparator1
        // 
        ToolStripSeparator1.Name = "ToolStripSeparator1";
        ToolStripSeparator1.Size = new Size(6, 29);
        // 
        // tsbPreferencias
        // 
        tsbPreferencias.Image = (System.Drawing.Image)_Resources.GetObject("tsbPreferencias.Image");
        tsbPreferencias.ImageTransparentColor = Color.Magenta;
        tsbPreferencias.Name = "tsbPreferencias";
        tsbPreferencias.Size = new Size(97, 26);
        tsbPreferencias.Text = "&Preferencias";
        tsbPreferencias.ToolTipText = "Selector de Columnas";
        // 
        // ToolStripSeparator4
        // 
        ToolStripSeparator4.Name = "ToolStripSeparator4";
        ToolStripSeparator4.Size = new Size(6, 29);
        // 
        // tsbSalir
        // 
        tsbSalir.Image = (System.Drawing.Image)Brivitia.Win.My.Resources.Resources.close_b_32;
        tsbSalir.ImageTransparentColor = Color.Magenta;
        tsbSalir.Name = "tsbSalir";
        tsbSalir.Size = new Size(65, 26);
        tsbSalir.Text = "&Cerrar";
        // 
        // InfNovedadesProduccionMRP
        // 
        AutoScaleDimensions = new SizeF(6f, 13f);
        AutoScaleMode = AutoScaleMode.Font;
        ClientSize = new Size(984, 561);
        Controls.Add(btnConsultar);
        Controls.Add(ugDetalle);
        Controls.Add(stsStado);
        Controls.Add(gpbFiltroDeclaracion);
        Controls.Add(tspBarra);
        Name = "InfNovedadesProduccionMRP";
        StartPosition = FormStartPosition.CenterScreen;
        Text = "Inf. Declaraciones de Produccion";
        stsStado.ResumeLayout(false);
        stsStado.PerformLayout();
        ((System.ComponentModel.ISupportInitialize)ugDetalle).EndInit();
        gpbFiltroDeclaracion.ResumeLayout(false);
        gpbFiltroDeclaracion.PerformLayout();
        tspBarra.ResumeLayout(false);
        tspBarra.PerformLayout();
        ResumeLayout(false);
        PerformLayout();
    }
}
