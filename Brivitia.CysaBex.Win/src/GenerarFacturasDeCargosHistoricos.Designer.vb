<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerarFacturasDeCargosHistoricos
    Inherits Brivitia.[Win].BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCliente")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCliente")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoria")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmbarcacion")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoriaEmbarcacion")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteExpensas")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteVarios")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteAlquiler")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotal")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdSucursal")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoComprobanteExpensa")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LetraExpensa")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CentroEmisorExpensa")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroComprobanteExpensa")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotalExpensas")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoComprobanteAlquiler")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LetraAlquiler")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CentroEmisorAlquiler")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroComprobanteAlquiler")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotalAlquiler")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoComprobanteInversionista")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LetraInversionista")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CentroEmisorInversionista")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroComprobanteInversionista")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotalInversionista")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerarFacturasDeCargosHistoricos))
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.toolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbEliminarFacturas = New System.Windows.Forms.ToolStripButton()
        Me.tss4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbGenerarFacturas = New System.Windows.Forms.ToolStripButton()
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tss3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.tss5 = New System.Windows.Forms.ToolStripSeparator()
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.txtTotalGastosOperativos = New Brivitia.Controles.TextBox()
        Me.lblTotalGastosOperativos = New Brivitia.Controles.Label()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.dtpPeriodo = New Brivitia.Controles.DateTimePicker()
        Me.lblPeriodo = New Brivitia.Controles.Label()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblNeto2 = New Brivitia.Controles.Label()
        Me.lblNeto1 = New Brivitia.Controles.Label()
        Me.lblIVA2 = New Brivitia.Controles.Label()
        Me.lblIVA1 = New Brivitia.Controles.Label()
        Me.txtTotalGastosNeto105 = New Brivitia.Controles.TextBox()
        Me.lblTotalGastosIVA270 = New Brivitia.Controles.Label()
        Me.txtTotalGastosNeto270 = New Brivitia.Controles.TextBox()
        Me.txtTotalGastosNeto210 = New Brivitia.Controles.TextBox()
        Me.lblTotalGastosIVA210 = New Brivitia.Controles.Label()
        Me.lblEtiquetaPorcIVA270 = New Brivitia.Controles.Label()
        Me.lblEtiquetaPorcIVA210 = New Brivitia.Controles.Label()
        Me.lblEtiquetaPorcIVA105 = New Brivitia.Controles.Label()
        Me.lblEtiquetaPorcNoGravado = New Brivitia.Controles.Label()
        Me.lblPorcGastosIVA270 = New Brivitia.Controles.Label()
        Me.lblPorcGastosIVA210 = New Brivitia.Controles.Label()
        Me.lblPorcGastosIVA105 = New Brivitia.Controles.Label()
        Me.lblPorcGastosNoGravado = New Brivitia.Controles.Label()
        Me.txtTotalGastosIVA270 = New Brivitia.Controles.TextBox()
        Me.txtTotalGastosIVA210 = New Brivitia.Controles.TextBox()
        Me.txtTotalGastosIVA105 = New Brivitia.Controles.TextBox()
        Me.lblTotalGastosIVA105 = New Brivitia.Controles.Label()
        Me.txtTotalGastosNoGravados = New Brivitia.Controles.TextBox()
        Me.lblTotalGastosNoGravado = New Brivitia.Controles.Label()
        Me.stsStado.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.toolStripProgressBar1, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 540)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(984, 22)
        Me.stsStado.TabIndex = 2
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(905, 17)
        Me.tssInfo.Spring = True
        '
        'toolStripProgressBar1
        '
        Me.toolStripProgressBar1.Name = "toolStripProgressBar1"
        Me.toolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.toolStripProgressBar1.Visible = False
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistros.Text = "0 Registros"
        '
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.Caption = "Cliente"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 170
        UltraGridColumn3.Header.Caption = "Categoria Cliente"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 70
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.Caption = "Embarcacion"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 120
        UltraGridColumn6.Header.Caption = "Categ. Embarc."
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 60
        Appearance15.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance15
        UltraGridColumn7.Format = "N2"
        UltraGridColumn7.Header.Caption = "$ Expensas"
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 80
        Appearance16.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance16
        UltraGridColumn8.Format = "N2"
        UltraGridColumn8.Header.Caption = "$ Varios"
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Width = 80
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn9.CellAppearance = Appearance3
        UltraGridColumn9.Format = "N2"
        UltraGridColumn9.Header.Caption = "$ Alquiler"
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Width = 80
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn10.CellAppearance = Appearance4
        UltraGridColumn10.Format = "N2"
        UltraGridColumn10.Header.Caption = "Total"
        UltraGridColumn10.Header.VisiblePosition = 10
        UltraGridColumn10.Hidden = True
        UltraGridColumn10.Width = 70
        UltraGridColumn11.Header.VisiblePosition = 9
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.Caption = "Comp.Varios"
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.Width = 60
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn13.CellAppearance = Appearance5
        UltraGridColumn13.Header.Caption = "Let.V."
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn13.Width = 20
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn14.CellAppearance = Appearance6
        UltraGridColumn14.Header.Caption = "C.E.V."
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridColumn14.Width = 30
        Appearance7.TextHAlignAsString = "Right"
        UltraGridColumn15.CellAppearance = Appearance7
        UltraGridColumn15.Header.Caption = "Nro. V."
        UltraGridColumn15.Header.VisiblePosition = 14
        UltraGridColumn15.Width = 60
        Appearance8.TextHAlignAsString = "Right"
        UltraGridColumn16.CellAppearance = Appearance8
        UltraGridColumn16.Format = "N2"
        UltraGridColumn16.Header.Caption = "T.Expensas"
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridColumn16.Width = 80
        UltraGridColumn17.Header.Caption = "Comp.Alq."
        UltraGridColumn17.Header.VisiblePosition = 16
        UltraGridColumn17.Width = 70
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn18.CellAppearance = Appearance9
        UltraGridColumn18.Header.Caption = "L.Alq."
        UltraGridColumn18.Header.VisiblePosition = 17
        UltraGridColumn18.Width = 20
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn19.CellAppearance = Appearance10
        UltraGridColumn19.Header.Caption = "C.E.A."
        UltraGridColumn19.Header.VisiblePosition = 18
        UltraGridColumn19.Width = 30
        Appearance11.TextHAlignAsString = "Right"
        UltraGridColumn20.CellAppearance = Appearance11
        UltraGridColumn20.Header.Caption = "Nro Alq."
        UltraGridColumn20.Header.VisiblePosition = 19
        UltraGridColumn20.Width = 60
        Appearance12.TextHAlignAsString = "Right"
        UltraGridColumn21.CellAppearance = Appearance12
        UltraGridColumn21.Format = "N2"
        UltraGridColumn21.Header.Caption = "T.Alquiler"
        UltraGridColumn21.Header.VisiblePosition = 20
        UltraGridColumn21.Width = 80
        UltraGridColumn22.Header.Caption = "Comp.Inversionistas"
        UltraGridColumn22.Header.VisiblePosition = 21
        UltraGridColumn22.Width = 70
        Appearance13.TextHAlignAsString = "Center"
        UltraGridColumn23.CellAppearance = Appearance13
        UltraGridColumn23.Header.Caption = "L.Inv."
        UltraGridColumn23.Header.VisiblePosition = 22
        UltraGridColumn23.Width = 20
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn24.CellAppearance = Appearance14
        UltraGridColumn24.Header.Caption = "C.E.Inv."
        UltraGridColumn24.Header.VisiblePosition = 23
        UltraGridColumn24.Width = 30
        Appearance1.TextHAlignAsString = "Right"
        UltraGridColumn25.CellAppearance = Appearance1
        UltraGridColumn25.Header.Caption = "Nro Inv."
        UltraGridColumn25.Header.VisiblePosition = 24
        UltraGridColumn25.Width = 60
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn26.CellAppearance = Appearance2
        UltraGridColumn26.Format = "N2"
        UltraGridColumn26.Header.Caption = "T.Inversionistas"
        UltraGridColumn26.Header.VisiblePosition = 25
        UltraGridColumn26.Width = 80
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26})
        UltraGridBand1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un titulo de columna aquí para agrupar."
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[True]
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance17
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.FixedHeaderAppearance = Appearance18
        Appearance19.ForeColor = System.Drawing.Color.ForestGreen
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.HotTrackHeaderAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance21
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance22
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(8, 123)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(968, 414)
        Me.ugDetalle.TabIndex = 1
        Me.ugDetalle.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'tss1
        '
        Me.tss1.Name = "tss1"
        Me.tss1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbEliminarFacturas
        '
        Me.tsbEliminarFacturas.Enabled = False
        Me.tsbEliminarFacturas.Image = My.Resources.Resources.delete_32
        Me.tsbEliminarFacturas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarFacturas.Name = "tsbEliminarFacturas"
        Me.tsbEliminarFacturas.Size = New System.Drawing.Size(123, 26)
        Me.tsbEliminarFacturas.Text = "&Eliminar Facturas"
        '
        'tss4
        '
        Me.tss4.Name = "tss4"
        Me.tss4.Size = New System.Drawing.Size(6, 29)
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Enabled = False
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(63, 26)
        Me.tsddExportar.Text = "Exportar"
        '
        'tsmiAExcel
        '
        Me.tsmiAExcel.Image = My.Resources.Resources.Excel
        Me.tsmiAExcel.Name = "tsmiAExcel"
        Me.tsmiAExcel.Size = New System.Drawing.Size(109, 22)
        Me.tsmiAExcel.Text = "a Excel"
        '
        'tsmiAPDF
        '
        Me.tsmiAPDF.Image = My.Resources.Resources.Adobe_PDF_256
        Me.tsmiAPDF.Name = "tsmiAPDF"
        Me.tsmiAPDF.Size = New System.Drawing.Size(109, 22)
        Me.tsmiAPDF.Text = "a PDF"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbGenerarFacturas, Me.tss2, Me.tsbEliminarFacturas, Me.tss3, Me.tsbImprimir, Me.tss4, Me.tsddExportar, Me.tss5, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(984, 29)
        Me.tstBarra.TabIndex = 3
        '
        'tsbGenerarFacturas
        '
        Me.tsbGenerarFacturas.Enabled = False
        Me.tsbGenerarFacturas.Image = My.Resources.Resources.form_green
        Me.tsbGenerarFacturas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGenerarFacturas.Name = "tsbGenerarFacturas"
        Me.tsbGenerarFacturas.Size = New System.Drawing.Size(121, 26)
        Me.tsbGenerarFacturas.Text = "Generar &Facturas"
        '
        'tss2
        '
        Me.tss2.Name = "tss2"
        Me.tss2.Size = New System.Drawing.Size(6, 29)
        '
        'tss3
        '
        Me.tss3.Name = "tss3"
        Me.tss3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Enabled = False
        Me.tsbImprimir.Image = My.Resources.Resources.printer_32
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.ToolTipText = "Imprimir"
        '
        'tss5
        '
        Me.tss5.Name = "tss5"
        Me.tss5.Size = New System.Drawing.Size(6, 29)
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.DocumentName = "Informe"
        Me.UltraGridPrintDocument1.Footer.TextCenter = ""
        Me.UltraGridPrintDocument1.Grid = Me.ugDetalle
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance23
        Me.UltraGridPrintDocument1.Header.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        Me.UltraGridPrintDocument1.Header.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.Header.TextCenter = ""
        Me.UltraGridPrintDocument1.Page.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.Page.Margins.Bottom = 2
        Me.UltraGridPrintDocument1.Page.Margins.Left = 2
        Me.UltraGridPrintDocument1.Page.Margins.Right = 2
        Me.UltraGridPrintDocument1.Page.Margins.Top = 2
        Me.UltraGridPrintDocument1.PageBody.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.PageBody.Margins.Bottom = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Left = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Right = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Top = 2
        '
        'grbFiltros
        '
        Me.grbFiltros.Controls.Add(Me.txtTotalGastosOperativos)
        Me.grbFiltros.Controls.Add(Me.lblTotalGastosOperativos)
        Me.grbFiltros.Controls.Add(Me.chkExpandAll)
        Me.grbFiltros.Controls.Add(Me.dtpPeriodo)
        Me.grbFiltros.Controls.Add(Me.lblPeriodo)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Location = New System.Drawing.Point(8, 32)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(363, 85)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
        '
        'txtTotalGastosOperativos
        '
        Me.txtTotalGastosOperativos.BindearPropiedadControl = ""
        Me.txtTotalGastosOperativos.BindearPropiedadEntidad = ""
        Me.txtTotalGastosOperativos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalGastosOperativos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalGastosOperativos.Formato = "N2"
        Me.txtTotalGastosOperativos.IsDecimal = True
        Me.txtTotalGastosOperativos.IsNumber = True
        Me.txtTotalGastosOperativos.IsPK = False
        Me.txtTotalGastosOperativos.IsRequired = False
        Me.txtTotalGastosOperativos.Key = ""
        Me.txtTotalGastosOperativos.LabelAsoc = Me.lblTotalGastosOperativos
        Me.txtTotalGastosOperativos.Location = New System.Drawing.Point(146, 40)
        Me.txtTotalGastosOperativos.MaxLength = 12
        Me.txtTotalGastosOperativos.Name = "txtTotalGastosOperativos"
        Me.txtTotalGastosOperativos.ReadOnly = True
        Me.txtTotalGastosOperativos.Size = New System.Drawing.Size(65, 20)
        Me.txtTotalGastosOperativos.TabIndex = 3
        Me.txtTotalGastosOperativos.Text = "0.00"
        Me.txtTotalGastosOperativos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalGastosOperativos
        '
        Me.lblTotalGastosOperativos.AutoSize = True
        Me.lblTotalGastosOperativos.Location = New System.Drawing.Point(23, 44)
        Me.lblTotalGastosOperativos.Name = "lblTotalGastosOperativos"
        Me.lblTotalGastosOperativos.Size = New System.Drawing.Size(94, 13)
        Me.lblTotalGastosOperativos.TabIndex = 2
        Me.lblTotalGastosOperativos.Text = "Gastos Operativos"
        '
        'chkExpandAll
        '
        Me.chkExpandAll.AutoSize = True
        Me.chkExpandAll.Enabled = False
        Me.chkExpandAll.Location = New System.Drawing.Point(251, 61)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(104, 17)
        Me.chkExpandAll.TabIndex = 21
        Me.chkExpandAll.Text = "Expandir Grupos"
        '
        'dtpPeriodo
        '
        Me.dtpPeriodo.BindearPropiedadControl = Nothing
        Me.dtpPeriodo.BindearPropiedadEntidad = Nothing
        Me.dtpPeriodo.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodo.CustomFormat = "MM/yyyy"
        Me.dtpPeriodo.Enabled = False
        Me.dtpPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodo.IsPK = False
        Me.dtpPeriodo.IsRequired = False
        Me.dtpPeriodo.Key = ""
        Me.dtpPeriodo.LabelAsoc = Me.lblPeriodo
        Me.dtpPeriodo.Location = New System.Drawing.Point(146, 16)
        Me.dtpPeriodo.Name = "dtpPeriodo"
        Me.dtpPeriodo.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodo.TabIndex = 1
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.Location = New System.Drawing.Point(23, 20)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(117, 13)
        Me.lblPeriodo.TabIndex = 0
        Me.lblPeriodo.Text = "Período de Liquidación"
        '
        'btnConsultar
        '
        Me.btnConsultar.BackgroundImage = My.Resources.Resources.view
        Me.btnConsultar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(251, 14)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(94, 45)
        Me.btnConsultar.TabIndex = 20
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblNeto2)
        Me.GroupBox1.Controls.Add(Me.lblNeto1)
        Me.GroupBox1.Controls.Add(Me.lblIVA2)
        Me.GroupBox1.Controls.Add(Me.lblIVA1)
        Me.GroupBox1.Controls.Add(Me.txtTotalGastosNeto105)
        Me.GroupBox1.Controls.Add(Me.txtTotalGastosNeto270)
        Me.GroupBox1.Controls.Add(Me.txtTotalGastosNeto210)
        Me.GroupBox1.Controls.Add(Me.lblEtiquetaPorcIVA270)
        Me.GroupBox1.Controls.Add(Me.lblEtiquetaPorcIVA210)
        Me.GroupBox1.Controls.Add(Me.lblEtiquetaPorcIVA105)
        Me.GroupBox1.Controls.Add(Me.lblEtiquetaPorcNoGravado)
        Me.GroupBox1.Controls.Add(Me.lblPorcGastosIVA270)
        Me.GroupBox1.Controls.Add(Me.lblPorcGastosIVA210)
        Me.GroupBox1.Controls.Add(Me.lblPorcGastosIVA105)
        Me.GroupBox1.Controls.Add(Me.lblPorcGastosNoGravado)
        Me.GroupBox1.Controls.Add(Me.txtTotalGastosIVA270)
        Me.GroupBox1.Controls.Add(Me.lblTotalGastosIVA270)
        Me.GroupBox1.Controls.Add(Me.txtTotalGastosIVA210)
        Me.GroupBox1.Controls.Add(Me.lblTotalGastosIVA210)
        Me.GroupBox1.Controls.Add(Me.txtTotalGastosIVA105)
        Me.GroupBox1.Controls.Add(Me.lblTotalGastosIVA105)
        Me.GroupBox1.Controls.Add(Me.txtTotalGastosNoGravados)
        Me.GroupBox1.Controls.Add(Me.lblTotalGastosNoGravado)
        Me.GroupBox1.Location = New System.Drawing.Point(377, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(599, 85)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Recupero de Gastos"
        '
        'lblNeto2
        '
        Me.lblNeto2.AutoSize = True
        Me.lblNeto2.Location = New System.Drawing.Point(492, 14)
        Me.lblNeto2.Name = "lblNeto2"
        Me.lblNeto2.Size = New System.Drawing.Size(30, 13)
        Me.lblNeto2.TabIndex = 51
        Me.lblNeto2.Text = "Neto"
        '
        'lblNeto1
        '
        Me.lblNeto1.AutoSize = True
        Me.lblNeto1.Location = New System.Drawing.Point(199, 14)
        Me.lblNeto1.Name = "lblNeto1"
        Me.lblNeto1.Size = New System.Drawing.Size(30, 13)
        Me.lblNeto1.TabIndex = 50
        Me.lblNeto1.Text = "Neto"
        '
        'lblIVA2
        '
        Me.lblIVA2.AutoSize = True
        Me.lblIVA2.Location = New System.Drawing.Point(393, 14)
        Me.lblIVA2.Name = "lblIVA2"
        Me.lblIVA2.Size = New System.Drawing.Size(24, 13)
        Me.lblIVA2.TabIndex = 49
        Me.lblIVA2.Text = "IVA"
        '
        'lblIVA1
        '
        Me.lblIVA1.AutoSize = True
        Me.lblIVA1.Location = New System.Drawing.Point(99, 14)
        Me.lblIVA1.Name = "lblIVA1"
        Me.lblIVA1.Size = New System.Drawing.Size(24, 13)
        Me.lblIVA1.TabIndex = 48
        Me.lblIVA1.Text = "IVA"
        '
        'txtTotalGastosNeto105
        '
        Me.txtTotalGastosNeto105.BindearPropiedadControl = ""
        Me.txtTotalGastosNeto105.BindearPropiedadEntidad = ""
        Me.txtTotalGastosNeto105.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalGastosNeto105.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalGastosNeto105.Formato = "N2"
        Me.txtTotalGastosNeto105.IsDecimal = True
        Me.txtTotalGastosNeto105.IsNumber = True
        Me.txtTotalGastosNeto105.IsPK = False
        Me.txtTotalGastosNeto105.IsRequired = False
        Me.txtTotalGastosNeto105.Key = ""
        Me.txtTotalGastosNeto105.LabelAsoc = Me.lblTotalGastosIVA105
        Me.txtTotalGastosNeto105.Location = New System.Drawing.Point(451, 31)
        Me.txtTotalGastosNeto105.MaxLength = 12
        Me.txtTotalGastosNeto105.Name = "txtTotalGastosNeto105"
        Me.txtTotalGastosNeto105.ReadOnly = True
        Me.txtTotalGastosNeto105.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalGastosNeto105.TabIndex = 47
        Me.txtTotalGastosNeto105.Text = "0.00"
        Me.txtTotalGastosNeto105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalGastosIVA270
        '
        Me.lblTotalGastosIVA270.AutoSize = True
        Me.lblTotalGastosIVA270.Location = New System.Drawing.Point(329, 59)
        Me.lblTotalGastosIVA270.Name = "lblTotalGastosIVA270"
        Me.lblTotalGastosIVA270.Size = New System.Drawing.Size(39, 13)
        Me.lblTotalGastosIVA270.TabIndex = 41
        Me.lblTotalGastosIVA270.Text = "Al 27%"
        '
        'txtTotalGastosNeto270
        '
        Me.txtTotalGastosNeto270.BindearPropiedadControl = ""
        Me.txtTotalGastosNeto270.BindearPropiedadEntidad = ""
        Me.txtTotalGastosNeto270.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalGastosNeto270.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalGastosNeto270.Formato = "N2"
        Me.txtTotalGastosNeto270.IsDecimal = True
        Me.txtTotalGastosNeto270.IsNumber = True
        Me.txtTotalGastosNeto270.IsPK = False
        Me.txtTotalGastosNeto270.IsRequired = False
        Me.txtTotalGastosNeto270.Key = ""
        Me.txtTotalGastosNeto270.LabelAsoc = Me.lblTotalGastosIVA270
        Me.txtTotalGastosNeto270.Location = New System.Drawing.Point(451, 55)
        Me.txtTotalGastosNeto270.MaxLength = 12
        Me.txtTotalGastosNeto270.Name = "txtTotalGastosNeto270"
        Me.txtTotalGastosNeto270.ReadOnly = True
        Me.txtTotalGastosNeto270.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalGastosNeto270.TabIndex = 46
        Me.txtTotalGastosNeto270.Text = "0.00"
        Me.txtTotalGastosNeto270.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalGastosNeto210
        '
        Me.txtTotalGastosNeto210.BindearPropiedadControl = ""
        Me.txtTotalGastosNeto210.BindearPropiedadEntidad = ""
        Me.txtTotalGastosNeto210.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalGastosNeto210.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalGastosNeto210.Formato = "N2"
        Me.txtTotalGastosNeto210.IsDecimal = True
        Me.txtTotalGastosNeto210.IsNumber = True
        Me.txtTotalGastosNeto210.IsPK = False
        Me.txtTotalGastosNeto210.IsRequired = False
        Me.txtTotalGastosNeto210.Key = ""
        Me.txtTotalGastosNeto210.LabelAsoc = Me.lblTotalGastosIVA210
        Me.txtTotalGastosNeto210.Location = New System.Drawing.Point(159, 55)
        Me.txtTotalGastosNeto210.MaxLength = 12
        Me.txtTotalGastosNeto210.Name = "txtTotalGastosNeto210"
        Me.txtTotalGastosNeto210.ReadOnly = True
        Me.txtTotalGastosNeto210.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalGastosNeto210.TabIndex = 45
        Me.txtTotalGastosNeto210.Text = "0.00"
        Me.txtTotalGastosNeto210.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalGastosIVA210
        '
        Me.lblTotalGastosIVA210.AutoSize = True
        Me.lblTotalGastosIVA210.Location = New System.Drawing.Point(35, 59)
        Me.lblTotalGastosIVA210.Name = "lblTotalGastosIVA210"
        Me.lblTotalGastosIVA210.Size = New System.Drawing.Size(39, 13)
        Me.lblTotalGastosIVA210.TabIndex = 37
        Me.lblTotalGastosIVA210.Text = "Al 21%"
        '
        'lblEtiquetaPorcIVA270
        '
        Me.lblEtiquetaPorcIVA270.AutoSize = True
        Me.lblEtiquetaPorcIVA270.Location = New System.Drawing.Point(574, 59)
        Me.lblEtiquetaPorcIVA270.Name = "lblEtiquetaPorcIVA270"
        Me.lblEtiquetaPorcIVA270.Size = New System.Drawing.Size(15, 13)
        Me.lblEtiquetaPorcIVA270.TabIndex = 44
        Me.lblEtiquetaPorcIVA270.Text = "%"
        '
        'lblEtiquetaPorcIVA210
        '
        Me.lblEtiquetaPorcIVA210.AutoSize = True
        Me.lblEtiquetaPorcIVA210.Location = New System.Drawing.Point(286, 59)
        Me.lblEtiquetaPorcIVA210.Name = "lblEtiquetaPorcIVA210"
        Me.lblEtiquetaPorcIVA210.Size = New System.Drawing.Size(15, 13)
        Me.lblEtiquetaPorcIVA210.TabIndex = 40
        Me.lblEtiquetaPorcIVA210.Text = "%"
        '
        'lblEtiquetaPorcIVA105
        '
        Me.lblEtiquetaPorcIVA105.AutoSize = True
        Me.lblEtiquetaPorcIVA105.Location = New System.Drawing.Point(574, 35)
        Me.lblEtiquetaPorcIVA105.Name = "lblEtiquetaPorcIVA105"
        Me.lblEtiquetaPorcIVA105.Size = New System.Drawing.Size(15, 13)
        Me.lblEtiquetaPorcIVA105.TabIndex = 36
        Me.lblEtiquetaPorcIVA105.Text = "%"
        '
        'lblEtiquetaPorcNoGravado
        '
        Me.lblEtiquetaPorcNoGravado.AutoSize = True
        Me.lblEtiquetaPorcNoGravado.Location = New System.Drawing.Point(286, 35)
        Me.lblEtiquetaPorcNoGravado.Name = "lblEtiquetaPorcNoGravado"
        Me.lblEtiquetaPorcNoGravado.Size = New System.Drawing.Size(15, 13)
        Me.lblEtiquetaPorcNoGravado.TabIndex = 32
        Me.lblEtiquetaPorcNoGravado.Text = "%"
        '
        'lblPorcGastosIVA270
        '
        Me.lblPorcGastosIVA270.Location = New System.Drawing.Point(534, 59)
        Me.lblPorcGastosIVA270.Name = "lblPorcGastosIVA270"
        Me.lblPorcGastosIVA270.Size = New System.Drawing.Size(40, 13)
        Me.lblPorcGastosIVA270.TabIndex = 43
        Me.lblPorcGastosIVA270.Text = "0.00"
        Me.lblPorcGastosIVA270.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPorcGastosIVA210
        '
        Me.lblPorcGastosIVA210.Location = New System.Drawing.Point(246, 59)
        Me.lblPorcGastosIVA210.Name = "lblPorcGastosIVA210"
        Me.lblPorcGastosIVA210.Size = New System.Drawing.Size(40, 13)
        Me.lblPorcGastosIVA210.TabIndex = 39
        Me.lblPorcGastosIVA210.Text = "0.00"
        Me.lblPorcGastosIVA210.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPorcGastosIVA105
        '
        Me.lblPorcGastosIVA105.Location = New System.Drawing.Point(534, 35)
        Me.lblPorcGastosIVA105.Name = "lblPorcGastosIVA105"
        Me.lblPorcGastosIVA105.Size = New System.Drawing.Size(40, 13)
        Me.lblPorcGastosIVA105.TabIndex = 35
        Me.lblPorcGastosIVA105.Text = "0.00"
        Me.lblPorcGastosIVA105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPorcGastosNoGravado
        '
        Me.lblPorcGastosNoGravado.Location = New System.Drawing.Point(246, 35)
        Me.lblPorcGastosNoGravado.Name = "lblPorcGastosNoGravado"
        Me.lblPorcGastosNoGravado.Size = New System.Drawing.Size(40, 13)
        Me.lblPorcGastosNoGravado.TabIndex = 31
        Me.lblPorcGastosNoGravado.Text = "0.00"
        Me.lblPorcGastosNoGravado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalGastosIVA270
        '
        Me.txtTotalGastosIVA270.BindearPropiedadControl = ""
        Me.txtTotalGastosIVA270.BindearPropiedadEntidad = ""
        Me.txtTotalGastosIVA270.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalGastosIVA270.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalGastosIVA270.Formato = "N2"
        Me.txtTotalGastosIVA270.IsDecimal = True
        Me.txtTotalGastosIVA270.IsNumber = True
        Me.txtTotalGastosIVA270.IsPK = False
        Me.txtTotalGastosIVA270.IsRequired = False
        Me.txtTotalGastosIVA270.Key = ""
        Me.txtTotalGastosIVA270.LabelAsoc = Me.lblTotalGastosIVA270
        Me.txtTotalGastosIVA270.Location = New System.Drawing.Point(375, 55)
        Me.txtTotalGastosIVA270.MaxLength = 12
        Me.txtTotalGastosIVA270.Name = "txtTotalGastosIVA270"
        Me.txtTotalGastosIVA270.Size = New System.Drawing.Size(70, 20)
        Me.txtTotalGastosIVA270.TabIndex = 42
        Me.txtTotalGastosIVA270.Text = "0.00"
        Me.txtTotalGastosIVA270.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalGastosIVA210
        '
        Me.txtTotalGastosIVA210.BindearPropiedadControl = ""
        Me.txtTotalGastosIVA210.BindearPropiedadEntidad = ""
        Me.txtTotalGastosIVA210.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalGastosIVA210.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalGastosIVA210.Formato = "N2"
        Me.txtTotalGastosIVA210.IsDecimal = True
        Me.txtTotalGastosIVA210.IsNumber = True
        Me.txtTotalGastosIVA210.IsPK = False
        Me.txtTotalGastosIVA210.IsRequired = False
        Me.txtTotalGastosIVA210.Key = ""
        Me.txtTotalGastosIVA210.LabelAsoc = Me.lblTotalGastosIVA210
        Me.txtTotalGastosIVA210.Location = New System.Drawing.Point(80, 55)
        Me.txtTotalGastosIVA210.MaxLength = 12
        Me.txtTotalGastosIVA210.Name = "txtTotalGastosIVA210"
        Me.txtTotalGastosIVA210.Size = New System.Drawing.Size(70, 20)
        Me.txtTotalGastosIVA210.TabIndex = 38
        Me.txtTotalGastosIVA210.Text = "0.00"
        Me.txtTotalGastosIVA210.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalGastosIVA105
        '
        Me.txtTotalGastosIVA105.BindearPropiedadControl = ""
        Me.txtTotalGastosIVA105.BindearPropiedadEntidad = ""
        Me.txtTotalGastosIVA105.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalGastosIVA105.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalGastosIVA105.Formato = "N2"
        Me.txtTotalGastosIVA105.IsDecimal = True
        Me.txtTotalGastosIVA105.IsNumber = True
        Me.txtTotalGastosIVA105.IsPK = False
        Me.txtTotalGastosIVA105.IsRequired = False
        Me.txtTotalGastosIVA105.Key = ""
        Me.txtTotalGastosIVA105.LabelAsoc = Me.lblTotalGastosIVA105
        Me.txtTotalGastosIVA105.Location = New System.Drawing.Point(375, 31)
        Me.txtTotalGastosIVA105.MaxLength = 12
        Me.txtTotalGastosIVA105.Name = "txtTotalGastosIVA105"
        Me.txtTotalGastosIVA105.Size = New System.Drawing.Size(70, 20)
        Me.txtTotalGastosIVA105.TabIndex = 34
        Me.txtTotalGastosIVA105.Text = "0.00"
        Me.txtTotalGastosIVA105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalGastosIVA105
        '
        Me.lblTotalGastosIVA105.AutoSize = True
        Me.lblTotalGastosIVA105.Location = New System.Drawing.Point(320, 35)
        Me.lblTotalGastosIVA105.Name = "lblTotalGastosIVA105"
        Me.lblTotalGastosIVA105.Size = New System.Drawing.Size(48, 13)
        Me.lblTotalGastosIVA105.TabIndex = 33
        Me.lblTotalGastosIVA105.Text = "Al 10.5%"
        '
        'txtTotalGastosNoGravados
        '
        Me.txtTotalGastosNoGravados.BindearPropiedadControl = ""
        Me.txtTotalGastosNoGravados.BindearPropiedadEntidad = ""
        Me.txtTotalGastosNoGravados.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalGastosNoGravados.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalGastosNoGravados.Formato = "N2"
        Me.txtTotalGastosNoGravados.IsDecimal = True
        Me.txtTotalGastosNoGravados.IsNumber = True
        Me.txtTotalGastosNoGravados.IsPK = False
        Me.txtTotalGastosNoGravados.IsRequired = False
        Me.txtTotalGastosNoGravados.Key = ""
        Me.txtTotalGastosNoGravados.LabelAsoc = Me.lblTotalGastosNoGravado
        Me.txtTotalGastosNoGravados.Location = New System.Drawing.Point(158, 31)
        Me.txtTotalGastosNoGravados.MaxLength = 12
        Me.txtTotalGastosNoGravados.Name = "txtTotalGastosNoGravados"
        Me.txtTotalGastosNoGravados.ReadOnly = True
        Me.txtTotalGastosNoGravados.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalGastosNoGravados.TabIndex = 30
        Me.txtTotalGastosNoGravados.Text = "0.00"
        Me.txtTotalGastosNoGravados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalGastosNoGravado
        '
        Me.lblTotalGastosNoGravado.AutoSize = True
        Me.lblTotalGastosNoGravado.Location = New System.Drawing.Point(9, 35)
        Me.lblTotalGastosNoGravado.Name = "lblTotalGastosNoGravado"
        Me.lblTotalGastosNoGravado.Size = New System.Drawing.Size(65, 13)
        Me.lblTotalGastosNoGravado.TabIndex = 29
        Me.lblTotalGastosNoGravado.Text = "No Gravado"
        '
        'GenerarFacturasDeCargos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 562)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "GenerarFacturasDeCargos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generar Facturas de Cargos"
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents toolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbEliminarFacturas As System.Windows.Forms.ToolStripButton
    Private WithEvents tss4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Private WithEvents tss3 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tss2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Private WithEvents tss5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbGenerarFacturas As System.Windows.Forms.ToolStripButton
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents dtpPeriodo As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblPeriodo As Brivitia.Controles.Label
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents txtTotalGastosOperativos As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalGastosOperativos As Brivitia.Controles.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNeto2 As Brivitia.Controles.Label
    Friend WithEvents lblNeto1 As Brivitia.Controles.Label
    Friend WithEvents lblIVA2 As Brivitia.Controles.Label
    Friend WithEvents lblIVA1 As Brivitia.Controles.Label
    Friend WithEvents txtTotalGastosNeto105 As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalGastosIVA270 As Brivitia.Controles.Label
    Friend WithEvents txtTotalGastosNeto270 As Brivitia.Controles.TextBox
    Friend WithEvents txtTotalGastosNeto210 As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalGastosIVA210 As Brivitia.Controles.Label
    Friend WithEvents lblEtiquetaPorcIVA270 As Brivitia.Controles.Label
    Friend WithEvents lblEtiquetaPorcIVA210 As Brivitia.Controles.Label
    Friend WithEvents lblEtiquetaPorcIVA105 As Brivitia.Controles.Label
    Friend WithEvents lblEtiquetaPorcNoGravado As Brivitia.Controles.Label
    Friend WithEvents lblPorcGastosIVA270 As Brivitia.Controles.Label
    Friend WithEvents lblPorcGastosIVA210 As Brivitia.Controles.Label
    Friend WithEvents lblPorcGastosIVA105 As Brivitia.Controles.Label
    Friend WithEvents lblPorcGastosNoGravado As Brivitia.Controles.Label
    Friend WithEvents txtTotalGastosIVA270 As Brivitia.Controles.TextBox
    Friend WithEvents txtTotalGastosIVA210 As Brivitia.Controles.TextBox
    Friend WithEvents txtTotalGastosIVA105 As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalGastosIVA105 As Brivitia.Controles.Label
    Friend WithEvents txtTotalGastosNoGravados As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalGastosNoGravado As Brivitia.Controles.Label
End Class
