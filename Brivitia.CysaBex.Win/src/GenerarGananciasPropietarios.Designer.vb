<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GenerarGananciasPropietarios
    Inherits BaseForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerarGananciasPropietarios))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdGrupoCama")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreGrupoCama")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalAlquiler")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalALiquidar")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalDistribuir")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteDistribuir")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadCamas")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.cmbVer = New Brivitia.Controles.ComboBox()
        Me.lblVer = New Brivitia.Controles.Label()
        Me.ugTotales = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.txtTotalAlquileresPeriodo = New Brivitia.Controles.TextBox()
        Me.lblTotalAlquileresPeriodo = New Brivitia.Controles.Label()
        Me.txtTotalCargosPendientes = New Brivitia.Controles.TextBox()
        Me.lblTotalCargosPendientes = New Brivitia.Controles.Label()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.dtpPeriodo = New Brivitia.Controles.DateTimePicker()
        Me.lblPeriodo = New Brivitia.Controles.Label()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.stsStado.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        CType(Me.ugTotales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.toolStripProgressBar1, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 477)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(983, 22)
        Me.stsStado.TabIndex = 3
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
        Me.ugDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UltraGridBand1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un titulo de columna aquí para agrupar."
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance2
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.FixedHeaderAppearance = Appearance3
        Appearance4.ForeColor = System.Drawing.Color.ForestGreen
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.HotTrackHeaderAppearance = Appearance5
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance6
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance7
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(8, 170)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(964, 304)
        Me.ugDetalle.TabIndex = 1
        Me.ugDetalle.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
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
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbGenerarGanancias, Me.tss2, Me.tsbEliminarGanancias, Me.tss3, Me.tsbImprimir, Me.tss4, Me.tsddExportar, Me.tss5, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(983, 29)
        Me.tstBarra.TabIndex = 2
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
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance9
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
        Me.grbFiltros.Controls.Add(Me.cmbVer)
        Me.grbFiltros.Controls.Add(Me.ugTotales)
        Me.grbFiltros.Controls.Add(Me.txtTotalAlquileresPeriodo)
        Me.grbFiltros.Controls.Add(Me.lblVer)
        Me.grbFiltros.Controls.Add(Me.lblTotalAlquileresPeriodo)
        Me.grbFiltros.Controls.Add(Me.txtTotalCargosPendientes)
        Me.grbFiltros.Controls.Add(Me.lblTotalCargosPendientes)
        Me.grbFiltros.Controls.Add(Me.chkExpandAll)
        Me.grbFiltros.Controls.Add(Me.dtpPeriodo)
        Me.grbFiltros.Controls.Add(Me.lblPeriodo)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Location = New System.Drawing.Point(8, 32)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(963, 132)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
        '
        'cmbVer
        '
        Me.cmbVer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbVer.BindearPropiedadControl = "SelectedValue"
        Me.cmbVer.BindearPropiedadEntidad = "CategoriaCama.idCategoriaCama"
        Me.cmbVer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVer.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbVer.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbVer.FormattingEnabled = True
        Me.cmbVer.IsPK = False
        Me.cmbVer.IsRequired = True
        Me.cmbVer.Items.AddRange(New Object() {"PROPIETARIO", "INQUILINO"})
        Me.cmbVer.Key = Nothing
        Me.cmbVer.LabelAsoc = Me.lblVer
        Me.cmbVer.Location = New System.Drawing.Point(180, 97)
        Me.cmbVer.Name = "cmbVer"
        Me.cmbVer.Size = New System.Drawing.Size(99, 21)
        Me.cmbVer.TabIndex = 7
        '
        'lblVer
        '
        Me.lblVer.AutoSize = True
        Me.lblVer.Location = New System.Drawing.Point(151, 100)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(23, 13)
        Me.lblVer.TabIndex = 6
        Me.lblVer.Text = "Ver"
        '
        'ugTotales
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugTotales.DisplayLayout.Appearance = Appearance1
        Me.ugTotales.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.Header.Caption = "Grupo"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 185
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn4.CellAppearance = Appearance10
        UltraGridColumn4.Format = "N2"
        UltraGridColumn4.Header.Caption = "Total Alquiler"
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridColumn4.MaskInput = "{double:-12.2}"
        UltraGridColumn4.MinWidth = 95
        UltraGridColumn4.Width = 99
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance11.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance11
        UltraGridColumn6.Format = "N2"
        UltraGridColumn6.Header.Caption = "Total A Liquidar"
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridColumn6.MaskInput = "{double:-12.2}"
        UltraGridColumn6.MinWidth = 95
        UltraGridColumn6.Width = 100
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance13.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance13
        UltraGridColumn7.Format = "N2"
        UltraGridColumn7.Header.Caption = "Total A Distribuir"
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridColumn7.MaskInput = "{double:-12.2}"
        UltraGridColumn7.MinWidth = 95
        UltraGridColumn7.Width = 111
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance14
        UltraGridColumn8.Format = "N2"
        UltraGridColumn8.Header.VisiblePosition = 5
        UltraGridColumn8.Hidden = True
        UltraGridColumn8.MaskInput = "{double:-12.2}"
        UltraGridColumn8.MinWidth = 95
        UltraGridColumn8.Width = 95
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance20.TextHAlignAsString = "Right"
        UltraGridColumn21.CellAppearance = Appearance20
        UltraGridColumn21.Format = "N0"
        UltraGridColumn21.Header.Caption = "Camas"
        UltraGridColumn21.Header.VisiblePosition = 6
        UltraGridColumn21.MaskInput = "{double:-12.0}"
        UltraGridColumn21.MaxWidth = 50
        UltraGridColumn21.MinWidth = 50
        UltraGridColumn21.Width = 50
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn4, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn21})
        Me.ugTotales.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugTotales.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugTotales.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.ugTotales.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugTotales.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance23
        Me.ugTotales.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugTotales.DisplayLayout.GroupByBox.Hidden = True
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance24.BackColor2 = System.Drawing.SystemColors.Control
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugTotales.DisplayLayout.GroupByBox.PromptAppearance = Appearance24
        Me.ugTotales.DisplayLayout.MaxColScrollRegions = 1
        Me.ugTotales.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugTotales.DisplayLayout.Override.ActiveCellAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Appearance26.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugTotales.DisplayLayout.Override.ActiveRowAppearance = Appearance26
        Me.ugTotales.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugTotales.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.ugTotales.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugTotales.DisplayLayout.Override.CellAppearance = Appearance28
        Me.ugTotales.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugTotales.DisplayLayout.Override.CellPadding = 0
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.ugTotales.DisplayLayout.Override.GroupByRowAppearance = Appearance29
        Appearance30.TextHAlignAsString = "Left"
        Me.ugTotales.DisplayLayout.Override.HeaderAppearance = Appearance30
        Me.ugTotales.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugTotales.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.ugTotales.DisplayLayout.Override.RowAppearance = Appearance32
        Me.ugTotales.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugTotales.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        Me.ugTotales.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugTotales.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugTotales.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugTotales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugTotales.Location = New System.Drawing.Point(293, 19)
        Me.ugTotales.Name = "ugTotales"
        Me.ugTotales.Size = New System.Drawing.Size(547, 107)
        Me.ugTotales.TabIndex = 8
        Me.ugTotales.TabStop = False
        Me.ugTotales.Text = "UltraGrid1"
        '
        'txtTotalAlquileresPeriodo
        '
        Me.txtTotalAlquileresPeriodo.BindearPropiedadControl = ""
        Me.txtTotalAlquileresPeriodo.BindearPropiedadEntidad = ""
        Me.txtTotalAlquileresPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalAlquileresPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalAlquileresPeriodo.Formato = "N2"
        Me.txtTotalAlquileresPeriodo.IsDecimal = True
        Me.txtTotalAlquileresPeriodo.IsNumber = True
        Me.txtTotalAlquileresPeriodo.IsPK = False
        Me.txtTotalAlquileresPeriodo.IsRequired = True
        Me.txtTotalAlquileresPeriodo.Key = ""
        Me.txtTotalAlquileresPeriodo.LabelAsoc = Me.lblTotalAlquileresPeriodo
        Me.txtTotalAlquileresPeriodo.Location = New System.Drawing.Point(180, 71)
        Me.txtTotalAlquileresPeriodo.MaxLength = 5
        Me.txtTotalAlquileresPeriodo.Name = "txtTotalAlquileresPeriodo"
        Me.txtTotalAlquileresPeriodo.ReadOnly = True
        Me.txtTotalAlquileresPeriodo.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalAlquileresPeriodo.TabIndex = 5
        Me.txtTotalAlquileresPeriodo.TabStop = False
        Me.txtTotalAlquileresPeriodo.Text = "0.00"
        Me.txtTotalAlquileresPeriodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalAlquileresPeriodo
        '
        Me.lblTotalAlquileresPeriodo.AutoSize = True
        Me.lblTotalAlquileresPeriodo.Location = New System.Drawing.Point(39, 74)
        Me.lblTotalAlquileresPeriodo.Name = "lblTotalAlquileresPeriodo"
        Me.lblTotalAlquileresPeriodo.Size = New System.Drawing.Size(135, 13)
        Me.lblTotalAlquileresPeriodo.TabIndex = 4
        Me.lblTotalAlquileresPeriodo.Text = "Total Alquileres del Periodo"
        '
        'txtTotalCargosPendientes
        '
        Me.txtTotalCargosPendientes.BindearPropiedadControl = ""
        Me.txtTotalCargosPendientes.BindearPropiedadEntidad = ""
        Me.txtTotalCargosPendientes.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalCargosPendientes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalCargosPendientes.Formato = "N2"
        Me.txtTotalCargosPendientes.IsDecimal = True
        Me.txtTotalCargosPendientes.IsNumber = True
        Me.txtTotalCargosPendientes.IsPK = False
        Me.txtTotalCargosPendientes.IsRequired = True
        Me.txtTotalCargosPendientes.Key = ""
        Me.txtTotalCargosPendientes.LabelAsoc = Me.lblTotalCargosPendientes
        Me.txtTotalCargosPendientes.Location = New System.Drawing.Point(180, 45)
        Me.txtTotalCargosPendientes.MaxLength = 12
        Me.txtTotalCargosPendientes.Name = "txtTotalCargosPendientes"
        Me.txtTotalCargosPendientes.ReadOnly = True
        Me.txtTotalCargosPendientes.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalCargosPendientes.TabIndex = 3
        Me.txtTotalCargosPendientes.TabStop = False
        Me.txtTotalCargosPendientes.Text = "0.00"
        Me.txtTotalCargosPendientes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalCargosPendientes
        '
        Me.lblTotalCargosPendientes.AutoSize = True
        Me.lblTotalCargosPendientes.Location = New System.Drawing.Point(11, 48)
        Me.lblTotalCargosPendientes.Name = "lblTotalCargosPendientes"
        Me.lblTotalCargosPendientes.Size = New System.Drawing.Size(163, 13)
        Me.lblTotalCargosPendientes.TabIndex = 2
        Me.lblTotalCargosPendientes.Text = "Total Cargos Pendientes Liquidar"
        '
        'chkExpandAll
        '
        Me.chkExpandAll.AutoSize = True
        Me.chkExpandAll.Enabled = False
        Me.chkExpandAll.Location = New System.Drawing.Point(846, 109)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(104, 17)
        Me.chkExpandAll.TabIndex = 10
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
        Me.dtpPeriodo.Location = New System.Drawing.Point(180, 19)
        Me.dtpPeriodo.Name = "dtpPeriodo"
        Me.dtpPeriodo.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodo.TabIndex = 1
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.Location = New System.Drawing.Point(57, 23)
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
        Me.btnConsultar.Location = New System.Drawing.Point(846, 56)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(94, 45)
        Me.btnConsultar.TabIndex = 9
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'GenerarGananciasPropietarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(983, 499)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "GenerarGananciasPropietarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generar Ganancias a Inversionistas"
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        CType(Me.ugTotales, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtTotalCargosPendientes As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalCargosPendientes As Brivitia.Controles.Label
    Friend WithEvents txtTotalAlquileresPeriodo As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalAlquileresPeriodo As Brivitia.Controles.Label
    Friend WithEvents ugTotales As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmbVer As Brivitia.Controles.ComboBox
    Friend WithEvents lblVer As Brivitia.Controles.Label

End Class
