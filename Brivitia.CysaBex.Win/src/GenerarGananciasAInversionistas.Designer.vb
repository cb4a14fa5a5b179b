<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerarGananciasAInversionistas
    Inherits BaseForm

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
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCliente")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCliente")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoria")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantAcciones")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaFirmaMandato")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdSucursal")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoComprobanteExpensa")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LetraExpensa")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CentroEmisorExpensa")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroComprobanteExpensa")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotalExpensas")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoComprobanteInversionista")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LetraInversionista")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CentroEmisorInversionista")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroComprobanteInversionista")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotalInversionista")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerarGananciasAInversionistas))
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PeriodoLiquidacion")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pies")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CoeficienteDistribucionExpensas")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadAcciones")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ExpensasPorAccion")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LiquidoPorAccion")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NetoPorAccion")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LiquidoPorAccionCalculado")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LiquidoTotalPorPies")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("CantidadAcciones", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "CantidadAcciones", 3, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "CantidadAcciones", 3, True)
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("LiquidoTotalPorPies", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "LiquidoTotalPorPies", 8, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "LiquidoTotalPorPies", 8, True)
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.toolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbEliminarGanancias = New System.Windows.Forms.ToolStripButton()
        Me.tss4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbGenerarGanancias = New System.Windows.Forms.ToolStripButton()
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
        Me.ugPagoPorAccion = New Brivitia.Win.UltraGridEditable()
        Me.chbTomaFoto = New Brivitia.Controles.CheckBox()
        Me.txtCantAccionesInversionistas = New Brivitia.Controles.TextBox()
        Me.lblCantAccionesInversionistas = New Brivitia.Controles.Label()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.dtpPeriodo = New Brivitia.Controles.DateTimePicker()
        Me.lblPeriodo = New Brivitia.Controles.Label()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.stsStado.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        CType(Me.ugPagoPorAccion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.toolStripProgressBar1, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 477)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(983, 22)
        Me.stsStado.TabIndex = 4
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(904, 17)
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
        Me.ugDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.Header.Caption = "Cliente"
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridColumn4.Width = 180
        UltraGridColumn5.Header.Caption = "Categoria"
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridColumn5.Width = 100
        Appearance1.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance1
        UltraGridColumn6.Header.Caption = "Acciones"
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridColumn6.Width = 40
        Appearance2.TextHAlignAsString = "Center"
        UltraGridColumn7.CellAppearance = Appearance2
        UltraGridColumn7.Format = "dd/MM/yyyy"
        UltraGridColumn7.Header.Caption = "F.Mandato"
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridColumn7.Width = 80
        UltraGridColumn8.Header.VisiblePosition = 5
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.Caption = "Comp.Exp."
        UltraGridColumn9.Header.VisiblePosition = 6
        UltraGridColumn9.Width = 70
        Appearance3.TextHAlignAsString = "Center"
        UltraGridColumn10.CellAppearance = Appearance3
        UltraGridColumn10.Header.Caption = "Let.E."
        UltraGridColumn10.Header.VisiblePosition = 7
        UltraGridColumn10.Width = 20
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn11.CellAppearance = Appearance4
        UltraGridColumn11.Header.Caption = "C.E.E."
        UltraGridColumn11.Header.VisiblePosition = 8
        UltraGridColumn11.Width = 30
        Appearance5.TextHAlignAsString = "Right"
        UltraGridColumn12.CellAppearance = Appearance5
        UltraGridColumn12.Header.Caption = "Nro. Exp."
        UltraGridColumn12.Header.VisiblePosition = 9
        UltraGridColumn12.Width = 60
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn13.CellAppearance = Appearance6
        UltraGridColumn13.Format = "N2"
        UltraGridColumn13.Header.Caption = "T. Expensas"
        UltraGridColumn13.Header.VisiblePosition = 10
        UltraGridColumn13.Width = 80
        UltraGridColumn14.Header.Caption = "Comp.Inv."
        UltraGridColumn14.Header.VisiblePosition = 11
        UltraGridColumn14.Width = 70
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn15.CellAppearance = Appearance7
        UltraGridColumn15.Header.Caption = "Let.I."
        UltraGridColumn15.Header.VisiblePosition = 12
        UltraGridColumn15.Width = 20
        Appearance8.TextHAlignAsString = "Right"
        UltraGridColumn21.CellAppearance = Appearance8
        UltraGridColumn21.Header.Caption = "C.E.I."
        UltraGridColumn21.Header.VisiblePosition = 13
        UltraGridColumn21.Width = 30
        Appearance9.TextHAlignAsString = "Right"
        UltraGridColumn18.CellAppearance = Appearance9
        UltraGridColumn18.Header.Caption = "Nro. Inv."
        UltraGridColumn18.Header.VisiblePosition = 14
        UltraGridColumn18.Width = 60
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn20.CellAppearance = Appearance10
        UltraGridColumn20.Format = "N2"
        UltraGridColumn20.Header.Caption = "T. Inversionista"
        UltraGridColumn20.Header.VisiblePosition = 15
        UltraGridColumn20.Width = 80
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn21, UltraGridColumn18, UltraGridColumn20})
        UltraGridBand1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un titulo de columna aquí para agrupar."
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance11
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.FixedHeaderAppearance = Appearance12
        Appearance13.ForeColor = System.Drawing.Color.ForestGreen
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.HotTrackHeaderAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance15
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance16
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(8, 140)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(964, 334)
        Me.ugDetalle.TabIndex = 1
        Me.ugDetalle.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(81, 26)
        Me.tsbRefrescar.Text = "&Refrescar"
        '
        'tss1
        '
        Me.tss1.Name = "tss1"
        Me.tss1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbEliminarGanancias
        '
        Me.tsbEliminarGanancias.Enabled = False
        Me.tsbEliminarGanancias.Image = My.Resources.Resources.delete_32
        Me.tsbEliminarGanancias.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarGanancias.Name = "tsbEliminarGanancias"
        Me.tsbEliminarGanancias.Size = New System.Drawing.Size(133, 26)
        Me.tsbEliminarGanancias.Text = "&Eliminar Ganancias"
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
        Me.tsddExportar.Size = New System.Drawing.Size(64, 26)
        Me.tsddExportar.Text = "Exportar"
        '
        'tsmiAExcel
        '
        Me.tsmiAExcel.Image = My.Resources.Resources.Excel
        Me.tsmiAExcel.Name = "tsmiAExcel"
        Me.tsmiAExcel.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAExcel.Text = "a Excel"
        '
        'tsmiAPDF
        '
        Me.tsmiAPDF.Image = My.Resources.Resources.Adobe_PDF_256
        Me.tsmiAPDF.Name = "tsmiAPDF"
        Me.tsmiAPDF.Size = New System.Drawing.Size(110, 22)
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
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbGenerarGanancias, Me.tss2, Me.tsbEliminarGanancias, Me.tss3, Me.tsbImprimir, Me.tss4, Me.tsddExportar, Me.tss5, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(983, 29)
        Me.tstBarra.TabIndex = 3
        '
        'tsbGenerarGanancias
        '
        Me.tsbGenerarGanancias.Enabled = False
        Me.tsbGenerarGanancias.Image = My.Resources.Resources.form_green
        Me.tsbGenerarGanancias.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGenerarGanancias.Name = "tsbGenerarGanancias"
        Me.tsbGenerarGanancias.Size = New System.Drawing.Size(131, 26)
        Me.tsbGenerarGanancias.Text = "&Generar Ganancias"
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
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance17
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
        Me.grbFiltros.Controls.Add(Me.ugPagoPorAccion)
        Me.grbFiltros.Controls.Add(Me.chbTomaFoto)
        Me.grbFiltros.Controls.Add(Me.txtCantAccionesInversionistas)
        Me.grbFiltros.Controls.Add(Me.lblCantAccionesInversionistas)
        Me.grbFiltros.Controls.Add(Me.chkExpandAll)
        Me.grbFiltros.Controls.Add(Me.dtpPeriodo)
        Me.grbFiltros.Controls.Add(Me.lblPeriodo)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Location = New System.Drawing.Point(8, 32)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(963, 102)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
        '
        'ugPagoPorAccion
        '
        Me.ugPagoPorAccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugPagoPorAccion.DisplayLayout.Appearance = Appearance18
        Me.ugPagoPorAccion.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 91
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance19.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance19
        UltraGridColumn2.Format = "N0"
        Appearance20.TextHAlignAsString = "Center"
        UltraGridColumn2.Header.Appearance = Appearance20
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaskInput = "{double:9.0}"
        UltraGridColumn2.MaxWidth = 35
        UltraGridColumn2.MinWidth = 35
        UltraGridColumn2.Width = 35
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance21.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance21
        UltraGridColumn17.Format = "N2"
        UltraGridColumn17.Header.Caption = "Coef."
        UltraGridColumn17.Header.VisiblePosition = 2
        UltraGridColumn17.MaskInput = "{double:9.2}"
        UltraGridColumn17.MaxWidth = 40
        UltraGridColumn17.MinWidth = 40
        UltraGridColumn17.Width = 40
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance22.TextHAlignAsString = "Right"
        UltraGridColumn19.CellAppearance = Appearance22
        UltraGridColumn19.Format = "N2"
        Appearance23.TextHAlignAsString = "Center"
        UltraGridColumn19.Header.Appearance = Appearance23
        UltraGridColumn19.Header.Caption = "Cantidad"
        UltraGridColumn19.Header.VisiblePosition = 3
        UltraGridColumn19.MaskInput = "{double:9.0}"
        UltraGridColumn19.Width = 109
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance24.TextHAlignAsString = "Right"
        UltraGridColumn16.CellAppearance = Appearance24
        UltraGridColumn16.Format = "N2"
        Appearance25.TextHAlignAsString = "Center"
        UltraGridColumn16.Header.Appearance = Appearance25
        UltraGridColumn16.Header.Caption = "Expensas Unit."
        UltraGridColumn16.Header.VisiblePosition = 4
        UltraGridColumn16.MaskInput = "{double:9.2}"
        UltraGridColumn16.Width = 111
        Appearance26.TextHAlignAsString = "Right"
        UltraGridColumn22.CellAppearance = Appearance26
        UltraGridColumn22.Format = "N2"
        Appearance27.TextHAlignAsString = "Center"
        UltraGridColumn22.Header.Appearance = Appearance27
        UltraGridColumn22.Header.Caption = "Líquido Unit."
        UltraGridColumn22.Header.VisiblePosition = 5
        UltraGridColumn22.MaskInput = "{double:9.2}"
        UltraGridColumn22.Width = 108
        UltraGridColumn23.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance28.TextHAlignAsString = "Right"
        UltraGridColumn23.CellAppearance = Appearance28
        UltraGridColumn23.Format = "N2"
        Appearance29.TextHAlignAsString = "Center"
        UltraGridColumn23.Header.Appearance = Appearance29
        UltraGridColumn23.Header.Caption = "Neto Unit."
        UltraGridColumn23.Header.VisiblePosition = 7
        UltraGridColumn23.MaskInput = "{double:9.2}"
        UltraGridColumn23.Width = 102
        UltraGridColumn24.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance30.TextHAlignAsString = "Right"
        UltraGridColumn24.CellAppearance = Appearance30
        UltraGridColumn24.Format = "N2"
        Appearance31.TextHAlignAsString = "Center"
        UltraGridColumn24.Header.Appearance = Appearance31
        UltraGridColumn24.Header.Caption = "Líquido Unit. Calculado"
        UltraGridColumn24.Header.VisiblePosition = 6
        UltraGridColumn24.Hidden = True
        UltraGridColumn24.MaskInput = "{double:9.2}"
        UltraGridColumn24.Width = 90
        UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance32.TextHAlignAsString = "Right"
        UltraGridColumn25.CellAppearance = Appearance32
        UltraGridColumn25.Format = "N2"
        Appearance33.TextHAlignAsString = "Center"
        UltraGridColumn25.Header.Appearance = Appearance33
        UltraGridColumn25.Header.Caption = "Total"
        UltraGridColumn25.Header.VisiblePosition = 8
        UltraGridColumn25.MaskInput = "{double:9.2}"
        UltraGridColumn25.Width = 107
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn17, UltraGridColumn19, UltraGridColumn16, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25})
        Appearance34.TextHAlignAsString = "Right"
        SummarySettings1.Appearance = Appearance34
        SummarySettings1.DisplayFormat = "{0:N0}"
        SummarySettings1.GroupBySummaryValueAppearance = Appearance35
        Appearance36.TextHAlignAsString = "Right"
        SummarySettings2.Appearance = Appearance36
        SummarySettings2.DisplayFormat = "{0:N2}"
        SummarySettings2.GroupBySummaryValueAppearance = Appearance37
        UltraGridBand2.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings1, SummarySettings2})
        UltraGridBand2.SummaryFooterCaption = "Totales"
        Me.ugPagoPorAccion.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugPagoPorAccion.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugPagoPorAccion.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.ugPagoPorAccion.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugPagoPorAccion.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.ugPagoPorAccion.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugPagoPorAccion.DisplayLayout.GroupByBox.Hidden = True
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugPagoPorAccion.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.ugPagoPorAccion.DisplayLayout.MaxColScrollRegions = 1
        Me.ugPagoPorAccion.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugPagoPorAccion.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugPagoPorAccion.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.ugPagoPorAccion.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugPagoPorAccion.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugPagoPorAccion.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugPagoPorAccion.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugPagoPorAccion.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.ugPagoPorAccion.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugPagoPorAccion.DisplayLayout.Override.CellAppearance = Appearance44
        Me.ugPagoPorAccion.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugPagoPorAccion.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.ugPagoPorAccion.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.ugPagoPorAccion.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.ugPagoPorAccion.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugPagoPorAccion.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.ugPagoPorAccion.DisplayLayout.Override.RowAppearance = Appearance47
        Me.ugPagoPorAccion.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugPagoPorAccion.DisplayLayout.Override.SummaryDisplayArea = CType((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Me.ugPagoPorAccion.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugPagoPorAccion.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.ugPagoPorAccion.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugPagoPorAccion.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugPagoPorAccion.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugPagoPorAccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugPagoPorAccion.Location = New System.Drawing.Point(216, 11)
        Me.ugPagoPorAccion.Name = "ugPagoPorAccion"
        Me.ugPagoPorAccion.Size = New System.Drawing.Size(631, 85)
        Me.ugPagoPorAccion.TabIndex = 13
        Me.ugPagoPorAccion.Text = "UltraGrid1"
        '
        'chbTomaFoto
        '
        Me.chbTomaFoto.AutoSize = True
        Me.chbTomaFoto.BindearPropiedadControl = Nothing
        Me.chbTomaFoto.BindearPropiedadEntidad = Nothing
        Me.chbTomaFoto.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTomaFoto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTomaFoto.IsPK = False
        Me.chbTomaFoto.IsRequired = False
        Me.chbTomaFoto.Key = Nothing
        Me.chbTomaFoto.LabelAsoc = Nothing
        Me.chbTomaFoto.Location = New System.Drawing.Point(22, 47)
        Me.chbTomaFoto.Name = "chbTomaFoto"
        Me.chbTomaFoto.Size = New System.Drawing.Size(121, 17)
        Me.chbTomaFoto.TabIndex = 2
        Me.chbTomaFoto.Text = "Tomar datos de foto"
        Me.chbTomaFoto.UseVisualStyleBackColor = True
        '
        'txtCantAccionesInversionistas
        '
        Me.txtCantAccionesInversionistas.BindearPropiedadControl = ""
        Me.txtCantAccionesInversionistas.BindearPropiedadEntidad = ""
        Me.txtCantAccionesInversionistas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCantAccionesInversionistas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCantAccionesInversionistas.Formato = "N0"
        Me.txtCantAccionesInversionistas.IsDecimal = True
        Me.txtCantAccionesInversionistas.IsNumber = True
        Me.txtCantAccionesInversionistas.IsPK = False
        Me.txtCantAccionesInversionistas.IsRequired = True
        Me.txtCantAccionesInversionistas.Key = ""
        Me.txtCantAccionesInversionistas.LabelAsoc = Me.lblCantAccionesInversionistas
        Me.txtCantAccionesInversionistas.Location = New System.Drawing.Point(142, 75)
        Me.txtCantAccionesInversionistas.MaxLength = 5
        Me.txtCantAccionesInversionistas.Name = "txtCantAccionesInversionistas"
        Me.txtCantAccionesInversionistas.ReadOnly = True
        Me.txtCantAccionesInversionistas.Size = New System.Drawing.Size(65, 20)
        Me.txtCantAccionesInversionistas.TabIndex = 8
        Me.txtCantAccionesInversionistas.TabStop = False
        Me.txtCantAccionesInversionistas.Text = "0"
        Me.txtCantAccionesInversionistas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCantAccionesInversionistas
        '
        Me.lblCantAccionesInversionistas.AutoSize = True
        Me.lblCantAccionesInversionistas.LabelAsoc = Nothing
        Me.lblCantAccionesInversionistas.Location = New System.Drawing.Point(58, 79)
        Me.lblCantAccionesInversionistas.Name = "lblCantAccionesInversionistas"
        Me.lblCantAccionesInversionistas.Size = New System.Drawing.Size(78, 13)
        Me.lblCantAccionesInversionistas.TabIndex = 7
        Me.lblCantAccionesInversionistas.Text = "Cant. Acc. Inv."
        '
        'chkExpandAll
        '
        Me.chkExpandAll.AutoSize = True
        Me.chkExpandAll.Enabled = False
        Me.chkExpandAll.Location = New System.Drawing.Point(853, 78)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(104, 17)
        Me.chkExpandAll.TabIndex = 12
        Me.chkExpandAll.Text = "Expandir Grupos"
        '
        'dtpPeriodo
        '
        Me.dtpPeriodo.BindearPropiedadControl = Nothing
        Me.dtpPeriodo.BindearPropiedadEntidad = Nothing
        Me.dtpPeriodo.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodo.CustomFormat = "MM/yyyy"
        Me.dtpPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodo.IsPK = False
        Me.dtpPeriodo.IsRequired = False
        Me.dtpPeriodo.Key = ""
        Me.dtpPeriodo.LabelAsoc = Me.lblPeriodo
        Me.dtpPeriodo.Location = New System.Drawing.Point(142, 18)
        Me.dtpPeriodo.Name = "dtpPeriodo"
        Me.dtpPeriodo.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodo.TabIndex = 1
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.LabelAsoc = Nothing
        Me.lblPeriodo.Location = New System.Drawing.Point(19, 22)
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
        Me.btnConsultar.Location = New System.Drawing.Point(853, 27)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(94, 45)
        Me.btnConsultar.TabIndex = 11
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'GenerarGananciasAInversionistas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(983, 499)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "GenerarGananciasAInversionistas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generar Ganancias a Inversionistas"
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        CType(Me.ugPagoPorAccion, System.ComponentModel.ISupportInitialize).EndInit()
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
    Public WithEvents tsbEliminarGanancias As System.Windows.Forms.ToolStripButton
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
    Public WithEvents tsbGenerarGanancias As System.Windows.Forms.ToolStripButton
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents dtpPeriodo As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblPeriodo As Brivitia.Controles.Label
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents txtCantAccionesInversionistas As Brivitia.Controles.TextBox
    Friend WithEvents lblCantAccionesInversionistas As Brivitia.Controles.Label
    Friend WithEvents chbTomaFoto As Brivitia.Controles.CheckBox
    Friend WithEvents ugPagoPorAccion As Brivitia.Win.UltraGridEditable
End Class
