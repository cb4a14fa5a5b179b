Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfPromesasDePagos
    Inherits Brivitia.Win.BaseForm

    'Descartar invalidaciones de formulario reemplazando el método Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfPromesasDePagos))
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn70 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdPromesaDePago")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn71 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaCreacion")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UsuarioAltaPromesa")
        Dim UltraGridColumn260 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PatenteVehiculo")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Estado")
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreMotivoQuiebre")
        Dim UltraGridColumn78 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadCuotas")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotal")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn181 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Titular")
        Dim UltraGridColumn182 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MarcaVehiculo")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AnioVehiculo")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn83 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tenedor")
        Dim UltraGridColumn84 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaPrimerVto")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ver", 0, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.cmbUsuarios = New Brivitia.Controles.ComboBox()
        Me.chbNombreUsuario = New Brivitia.Controles.CheckBox()
        Me.bscCodigoLocalidad = New Brivitia.Controles.Buscador()
        Me.bscNombreLocalidad = New Brivitia.Controles.Buscador()
        Me.chbLocalidad = New Brivitia.Controles.CheckBox()
        Me.lblFechaDe = New Brivitia.Controles.Label()
        Me.rbPromesa = New System.Windows.Forms.RadioButton()
        Me.rbCuota = New System.Windows.Forms.RadioButton()
        Me.chkMesCompleto = New Brivitia.Controles.CheckBox()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.bscNombreTitular = New Brivitia.Controles.Buscador()
        Me.bscDocTitular = New Brivitia.Controles.Buscador()
        Me.bscNombreTenedor = New Brivitia.Controles.Buscador()
        Me.chbEstado = New Brivitia.Controles.CheckBox()
        Me.cmbEstados = New Brivitia.Controles.ComboBox()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.chbTenedor = New Brivitia.Controles.CheckBox()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.chbTitular = New Brivitia.Controles.CheckBox()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tstBarra.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFiltros.SuspendLayout()
        Me.stsStado.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.toolStripSeparator3, Me.tsddExportar, Me.ToolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(984, 29)
        Me.tstBarra.TabIndex = 3
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = CType(resources.GetObject("tsbRefrescar.Image"), System.Drawing.Image)
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Image = CType(resources.GetObject("tsbImprimir.Image"), System.Drawing.Image)
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.ToolTipText = "Imprimir"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(63, 26)
        Me.tsddExportar.Text = "Exportar"
        '
        'tsmiAExcel
        '
        Me.tsmiAExcel.Image = CType(resources.GetObject("tsmiAExcel.Image"), System.Drawing.Image)
        Me.tsmiAExcel.Name = "tsmiAExcel"
        Me.tsmiAExcel.Size = New System.Drawing.Size(109, 22)
        Me.tsmiAExcel.Text = "a Excel"
        '
        'tsmiAPDF
        '
        Me.tsmiAPDF.Image = CType(resources.GetObject("tsmiAPDF.Image"), System.Drawing.Image)
        Me.tsmiAPDF.Name = "tsmiAPDF"
        Me.tsmiAPDF.Size = New System.Drawing.Size(109, 22)
        Me.tsmiAPDF.Text = "a PDF"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = CType(resources.GetObject("tsbSalir.Image"), System.Drawing.Image)
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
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
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance18
        Appearance35.TextHAlignAsString = "Right"
        UltraGridColumn70.CellAppearance = Appearance35
        UltraGridColumn70.Header.Caption = "Promesa"
        UltraGridColumn70.Header.VisiblePosition = 1
        UltraGridColumn70.Width = 60
        Appearance54.TextHAlignAsString = "Center"
        UltraGridColumn71.CellAppearance = Appearance54
        UltraGridColumn71.Format = "dd/MM/yyyy"
        UltraGridColumn71.Header.Caption = "Creacion"
        UltraGridColumn71.Header.VisiblePosition = 2
        UltraGridColumn71.Width = 70
        UltraGridColumn74.Header.Caption = "Alta Promesa"
        UltraGridColumn74.Header.VisiblePosition = 3
        UltraGridColumn74.Width = 80
        UltraGridColumn260.Header.Caption = "Patente"
        UltraGridColumn260.Header.VisiblePosition = 4
        UltraGridColumn260.Width = 60
        UltraGridColumn75.Header.VisiblePosition = 5
        UltraGridColumn75.Width = 80
        UltraGridColumn76.Header.Caption = "Motivo Quiebre"
        UltraGridColumn76.Header.VisiblePosition = 6
        UltraGridColumn76.Width = 150
        Appearance65.TextHAlignAsString = "Right"
        UltraGridColumn78.CellAppearance = Appearance65
        UltraGridColumn78.Header.Caption = "Cuotas"
        UltraGridColumn78.Header.VisiblePosition = 7
        UltraGridColumn78.Width = 50
        Appearance69.TextHAlignAsString = "Right"
        UltraGridColumn80.CellAppearance = Appearance69
        UltraGridColumn80.Format = "N2"
        UltraGridColumn80.Header.Caption = "Importe"
        UltraGridColumn80.Header.VisiblePosition = 8
        UltraGridColumn80.Width = 70
        UltraGridColumn181.Header.VisiblePosition = 9
        UltraGridColumn181.Width = 200
        UltraGridColumn182.Header.Caption = "Marca"
        UltraGridColumn182.Header.VisiblePosition = 10
        UltraGridColumn182.Width = 100
        Appearance97.TextHAlignAsString = "Center"
        UltraGridColumn21.CellAppearance = Appearance97
        UltraGridColumn21.Header.Caption = "Año"
        UltraGridColumn21.Header.VisiblePosition = 11
        UltraGridColumn21.Width = 40
        UltraGridColumn83.Header.VisiblePosition = 12
        UltraGridColumn83.Width = 192
        UltraGridColumn84.Header.Caption = "PrimerVto"
        UltraGridColumn84.Header.VisiblePosition = 13
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Appearance62.BorderColor2 = System.Drawing.Color.Silver
        Appearance62.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance62.TextHAlignAsString = "Center"
        UltraGridColumn22.CellAppearance = Appearance62
        Appearance66.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance66.ForeColor = System.Drawing.SystemColors.GrayText
        UltraGridColumn22.CellButtonAppearance = Appearance66
        UltraGridColumn22.DataType = GetType(Object)
        UltraGridColumn22.Header.VisiblePosition = 0
        UltraGridColumn22.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn22.Width = 30
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn70, UltraGridColumn71, UltraGridColumn74, UltraGridColumn260, UltraGridColumn75, UltraGridColumn76, UltraGridColumn78, UltraGridColumn80, UltraGridColumn181, UltraGridColumn182, UltraGridColumn21, UltraGridColumn83, UltraGridColumn84, UltraGridColumn22})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance70.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance70.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance70.BorderColor = System.Drawing.SystemColors.Window
        Appearance70.BorderColor2 = System.Drawing.Color.Silver
        Appearance70.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance70.TextHAlignAsString = "Center"
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance70
        Appearance59.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance59.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance59
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aquí para agrupar."
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance78.BackColor2 = System.Drawing.SystemColors.Control
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance78.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance78
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance75.BackColor = System.Drawing.SystemColors.Window
        Appearance75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance75
        Appearance82.BackColor = System.Drawing.SystemColors.Highlight
        Appearance82.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance82
        Me.ugDetalle.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance77
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Appearance52.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance52
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance51.BackColor = System.Drawing.SystemColors.Control
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance51
        Appearance79.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance79
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance38
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance68.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance68
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(16, 192)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(952, 317)
        Me.ugDetalle.TabIndex = 1
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'grbFiltros
        '
        Me.grbFiltros.Controls.Add(Me.cmbUsuarios)
        Me.grbFiltros.Controls.Add(Me.chbNombreUsuario)
        Me.grbFiltros.Controls.Add(Me.bscCodigoLocalidad)
        Me.grbFiltros.Controls.Add(Me.bscNombreLocalidad)
        Me.grbFiltros.Controls.Add(Me.chbLocalidad)
        Me.grbFiltros.Controls.Add(Me.lblFechaDe)
        Me.grbFiltros.Controls.Add(Me.rbPromesa)
        Me.grbFiltros.Controls.Add(Me.rbCuota)
        Me.grbFiltros.Controls.Add(Me.chkMesCompleto)
        Me.grbFiltros.Controls.Add(Me.dtpHasta)
        Me.grbFiltros.Controls.Add(Me.dtpDesde)
        Me.grbFiltros.Controls.Add(Me.lblHasta)
        Me.grbFiltros.Controls.Add(Me.lblDesde)
        Me.grbFiltros.Controls.Add(Me.bscNombreTitular)
        Me.grbFiltros.Controls.Add(Me.bscDocTitular)
        Me.grbFiltros.Controls.Add(Me.bscNombreTenedor)
        Me.grbFiltros.Controls.Add(Me.chbEstado)
        Me.grbFiltros.Controls.Add(Me.cmbEstados)
        Me.grbFiltros.Controls.Add(Me.chkExpandAll)
        Me.grbFiltros.Controls.Add(Me.chbTenedor)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Controls.Add(Me.chbTitular)
        Me.grbFiltros.Location = New System.Drawing.Point(12, 32)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(956, 154)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
        '
        'cmbUsuarios
        '
        Me.cmbUsuarios.BindearPropiedadControl = Nothing
        Me.cmbUsuarios.BindearPropiedadEntidad = Nothing
        Me.cmbUsuarios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUsuarios.Enabled = False
        Me.cmbUsuarios.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbUsuarios.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbUsuarios.FormattingEnabled = True
        Me.cmbUsuarios.IsPK = False
        Me.cmbUsuarios.IsRequired = False
        Me.cmbUsuarios.Key = Nothing
        Me.cmbUsuarios.LabelAsoc = Nothing
        Me.cmbUsuarios.Location = New System.Drawing.Point(589, 83)
        Me.cmbUsuarios.Name = "cmbUsuarios"
        Me.cmbUsuarios.Size = New System.Drawing.Size(120, 21)
        Me.cmbUsuarios.TabIndex = 24
        '
        'chbNombreUsuario
        '
        Me.chbNombreUsuario.AutoSize = True
        Me.chbNombreUsuario.BindearPropiedadControl = Nothing
        Me.chbNombreUsuario.BindearPropiedadEntidad = Nothing
        Me.chbNombreUsuario.ForeColorFocus = System.Drawing.Color.Red
        Me.chbNombreUsuario.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbNombreUsuario.IsPK = False
        Me.chbNombreUsuario.IsRequired = False
        Me.chbNombreUsuario.Key = Nothing
        Me.chbNombreUsuario.LabelAsoc = Nothing
        Me.chbNombreUsuario.Location = New System.Drawing.Point(506, 85)
        Me.chbNombreUsuario.Name = "chbNombreUsuario"
        Me.chbNombreUsuario.Size = New System.Drawing.Size(62, 17)
        Me.chbNombreUsuario.TabIndex = 23
        Me.chbNombreUsuario.Text = "Usuario"
        Me.chbNombreUsuario.UseVisualStyleBackColor = True
        '
        'bscCodigoLocalidad
        '
        Me.bscCodigoLocalidad.AyudaAncho = 608
        Me.bscCodigoLocalidad.BindearPropiedadControl = "Text"
        Me.bscCodigoLocalidad.BindearPropiedadEntidad = "Localidad.IdLocalidad"
        Me.bscCodigoLocalidad.ColumnasAlineacion = Nothing
        Me.bscCodigoLocalidad.ColumnasAncho = Nothing
        Me.bscCodigoLocalidad.ColumnasFormato = Nothing
        Me.bscCodigoLocalidad.ColumnasOcultas = Nothing
        Me.bscCodigoLocalidad.ColumnasTitulos = Nothing
        Me.bscCodigoLocalidad.Datos = Nothing
        Me.bscCodigoLocalidad.Enabled = False
        Me.bscCodigoLocalidad.FilaDevuelta = Nothing
        Me.bscCodigoLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoLocalidad.IsDecimal = False
        Me.bscCodigoLocalidad.IsNumber = False
        Me.bscCodigoLocalidad.IsPK = False
        Me.bscCodigoLocalidad.IsRequired = False
        Me.bscCodigoLocalidad.Key = ""
        Me.bscCodigoLocalidad.LabelAsoc = Nothing
        Me.bscCodigoLocalidad.Location = New System.Drawing.Point(88, 51)
        Me.bscCodigoLocalidad.MaxLengh = "32767"
        Me.bscCodigoLocalidad.Name = "bscCodigoLocalidad"
        Me.bscCodigoLocalidad.Permitido = True
        Me.bscCodigoLocalidad.Selecciono = False
        Me.bscCodigoLocalidad.Size = New System.Drawing.Size(85, 20)
        Me.bscCodigoLocalidad.TabIndex = 21
        Me.bscCodigoLocalidad.Titulo = Nothing
        '
        'bscNombreLocalidad
        '
        Me.bscNombreLocalidad.AyudaAncho = 608
        Me.bscNombreLocalidad.BindearPropiedadControl = ""
        Me.bscNombreLocalidad.BindearPropiedadEntidad = Nothing
        Me.bscNombreLocalidad.ColumnasAlineacion = Nothing
        Me.bscNombreLocalidad.ColumnasAncho = Nothing
        Me.bscNombreLocalidad.ColumnasFormato = Nothing
        Me.bscNombreLocalidad.ColumnasOcultas = Nothing
        Me.bscNombreLocalidad.ColumnasTitulos = Nothing
        Me.bscNombreLocalidad.Datos = Nothing
        Me.bscNombreLocalidad.Enabled = False
        Me.bscNombreLocalidad.FilaDevuelta = Nothing
        Me.bscNombreLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreLocalidad.IsDecimal = False
        Me.bscNombreLocalidad.IsNumber = False
        Me.bscNombreLocalidad.IsPK = False
        Me.bscNombreLocalidad.IsRequired = False
        Me.bscNombreLocalidad.Key = ""
        Me.bscNombreLocalidad.LabelAsoc = Nothing
        Me.bscNombreLocalidad.Location = New System.Drawing.Point(177, 51)
        Me.bscNombreLocalidad.MaxLengh = "32767"
        Me.bscNombreLocalidad.Name = "bscNombreLocalidad"
        Me.bscNombreLocalidad.Permitido = True
        Me.bscNombreLocalidad.Selecciono = False
        Me.bscNombreLocalidad.Size = New System.Drawing.Size(300, 20)
        Me.bscNombreLocalidad.TabIndex = 22
        Me.bscNombreLocalidad.Titulo = Nothing
        '
        'chbLocalidad
        '
        Me.chbLocalidad.AutoSize = True
        Me.chbLocalidad.BindearPropiedadControl = Nothing
        Me.chbLocalidad.BindearPropiedadEntidad = Nothing
        Me.chbLocalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.chbLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbLocalidad.IsPK = False
        Me.chbLocalidad.IsRequired = False
        Me.chbLocalidad.Key = Nothing
        Me.chbLocalidad.LabelAsoc = Nothing
        Me.chbLocalidad.Location = New System.Drawing.Point(12, 53)
        Me.chbLocalidad.Name = "chbLocalidad"
        Me.chbLocalidad.Size = New System.Drawing.Size(72, 17)
        Me.chbLocalidad.TabIndex = 8
        Me.chbLocalidad.Text = "Localidad"
        Me.chbLocalidad.UseVisualStyleBackColor = True
        '
        'lblFechaDe
        '
        Me.lblFechaDe.AutoSize = True
        Me.lblFechaDe.Location = New System.Drawing.Point(490, 24)
        Me.lblFechaDe.Name = "lblFechaDe"
        Me.lblFechaDe.Size = New System.Drawing.Size(52, 13)
        Me.lblFechaDe.TabIndex = 5
        Me.lblFechaDe.Text = "Fecha de"
        '
        'rbPromesa
        '
        Me.rbPromesa.AutoSize = True
        Me.rbPromesa.Checked = True
        Me.rbPromesa.Location = New System.Drawing.Point(551, 22)
        Me.rbPromesa.Name = "rbPromesa"
        Me.rbPromesa.Size = New System.Drawing.Size(67, 17)
        Me.rbPromesa.TabIndex = 7
        Me.rbPromesa.TabStop = True
        Me.rbPromesa.Text = "Creacion"
        Me.rbPromesa.UseVisualStyleBackColor = True
        '
        'rbCuota
        '
        Me.rbCuota.AutoSize = True
        Me.rbCuota.Location = New System.Drawing.Point(626, 22)
        Me.rbCuota.Name = "rbCuota"
        Me.rbCuota.Size = New System.Drawing.Size(70, 17)
        Me.rbCuota.TabIndex = 6
        Me.rbCuota.Text = "PrimerVto"
        Me.rbCuota.UseVisualStyleBackColor = True
        '
        'chkMesCompleto
        '
        Me.chkMesCompleto.AutoSize = True
        Me.chkMesCompleto.BindearPropiedadControl = Nothing
        Me.chkMesCompleto.BindearPropiedadEntidad = Nothing
        Me.chkMesCompleto.ForeColorFocus = System.Drawing.Color.Red
        Me.chkMesCompleto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkMesCompleto.IsPK = False
        Me.chkMesCompleto.IsRequired = False
        Me.chkMesCompleto.Key = Nothing
        Me.chkMesCompleto.LabelAsoc = Nothing
        Me.chkMesCompleto.Location = New System.Drawing.Point(12, 22)
        Me.chkMesCompleto.Name = "chkMesCompleto"
        Me.chkMesCompleto.Size = New System.Drawing.Size(93, 17)
        Me.chkMesCompleto.TabIndex = 0
        Me.chkMesCompleto.Text = "Mes Completo"
        Me.chkMesCompleto.UseVisualStyleBackColor = True
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = Nothing
        Me.dtpHasta.BindearPropiedadEntidad = Nothing
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(337, 20)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(125, 20)
        Me.dtpHasta.TabIndex = 4
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Location = New System.Drawing.Point(300, 24)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 3
        Me.lblHasta.Text = "Hasta"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = Nothing
        Me.dtpDesde.BindearPropiedadEntidad = Nothing
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(157, 20)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(125, 20)
        Me.dtpDesde.TabIndex = 2
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.Location = New System.Drawing.Point(113, 24)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 1
        Me.lblDesde.Text = "Desde"
        '
        'bscNombreTitular
        '
        Me.bscNombreTitular.AyudaAncho = 608
        Me.bscNombreTitular.BindearPropiedadControl = Nothing
        Me.bscNombreTitular.BindearPropiedadEntidad = Nothing
        Me.bscNombreTitular.ColumnasAlineacion = Nothing
        Me.bscNombreTitular.ColumnasAncho = Nothing
        Me.bscNombreTitular.ColumnasFormato = Nothing
        Me.bscNombreTitular.ColumnasOcultas = Nothing
        Me.bscNombreTitular.ColumnasTitulos = Nothing
        Me.bscNombreTitular.Datos = Nothing
        Me.bscNombreTitular.Enabled = False
        Me.bscNombreTitular.FilaDevuelta = Nothing
        Me.bscNombreTitular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreTitular.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreTitular.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreTitular.IsDecimal = False
        Me.bscNombreTitular.IsNumber = False
        Me.bscNombreTitular.IsPK = False
        Me.bscNombreTitular.IsRequired = False
        Me.bscNombreTitular.Key = ""
        Me.bscNombreTitular.LabelAsoc = Nothing
        Me.bscNombreTitular.Location = New System.Drawing.Point(227, 81)
        Me.bscNombreTitular.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreTitular.MaxLengh = "32767"
        Me.bscNombreTitular.Name = "bscNombreTitular"
        Me.bscNombreTitular.Permitido = True
        Me.bscNombreTitular.Selecciono = False
        Me.bscNombreTitular.Size = New System.Drawing.Size(250, 23)
        Me.bscNombreTitular.TabIndex = 12
        Me.bscNombreTitular.Titulo = Nothing
        '
        'bscDocTitular
        '
        Me.bscDocTitular.AyudaAncho = 608
        Me.bscDocTitular.BindearPropiedadControl = Nothing
        Me.bscDocTitular.BindearPropiedadEntidad = Nothing
        Me.bscDocTitular.ColumnasAlineacion = Nothing
        Me.bscDocTitular.ColumnasAncho = Nothing
        Me.bscDocTitular.ColumnasFormato = Nothing
        Me.bscDocTitular.ColumnasOcultas = Nothing
        Me.bscDocTitular.ColumnasTitulos = Nothing
        Me.bscDocTitular.Datos = Nothing
        Me.bscDocTitular.Enabled = False
        Me.bscDocTitular.FilaDevuelta = Nothing
        Me.bscDocTitular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscDocTitular.ForeColorFocus = System.Drawing.Color.Red
        Me.bscDocTitular.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscDocTitular.IsDecimal = False
        Me.bscDocTitular.IsNumber = False
        Me.bscDocTitular.IsPK = False
        Me.bscDocTitular.IsRequired = False
        Me.bscDocTitular.Key = ""
        Me.bscDocTitular.LabelAsoc = Nothing
        Me.bscDocTitular.Location = New System.Drawing.Point(88, 81)
        Me.bscDocTitular.MaxLengh = "32767"
        Me.bscDocTitular.Name = "bscDocTitular"
        Me.bscDocTitular.Permitido = True
        Me.bscDocTitular.Selecciono = False
        Me.bscDocTitular.Size = New System.Drawing.Size(133, 23)
        Me.bscDocTitular.TabIndex = 11
        Me.bscDocTitular.Titulo = Nothing
        '
        'bscNombreTenedor
        '
        Me.bscNombreTenedor.AyudaAncho = 608
        Me.bscNombreTenedor.BindearPropiedadControl = Nothing
        Me.bscNombreTenedor.BindearPropiedadEntidad = Nothing
        Me.bscNombreTenedor.ColumnasAlineacion = Nothing
        Me.bscNombreTenedor.ColumnasAncho = Nothing
        Me.bscNombreTenedor.ColumnasFormato = Nothing
        Me.bscNombreTenedor.ColumnasOcultas = Nothing
        Me.bscNombreTenedor.ColumnasTitulos = Nothing
        Me.bscNombreTenedor.Datos = Nothing
        Me.bscNombreTenedor.Enabled = False
        Me.bscNombreTenedor.FilaDevuelta = Nothing
        Me.bscNombreTenedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreTenedor.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreTenedor.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreTenedor.IsDecimal = False
        Me.bscNombreTenedor.IsNumber = False
        Me.bscNombreTenedor.IsPK = False
        Me.bscNombreTenedor.IsRequired = False
        Me.bscNombreTenedor.Key = ""
        Me.bscNombreTenedor.LabelAsoc = Nothing
        Me.bscNombreTenedor.Location = New System.Drawing.Point(88, 112)
        Me.bscNombreTenedor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreTenedor.MaxLengh = "32767"
        Me.bscNombreTenedor.Name = "bscNombreTenedor"
        Me.bscNombreTenedor.Permitido = True
        Me.bscNombreTenedor.Selecciono = False
        Me.bscNombreTenedor.Size = New System.Drawing.Size(250, 23)
        Me.bscNombreTenedor.TabIndex = 14
        Me.bscNombreTenedor.Titulo = Nothing
        '
        'chbEstado
        '
        Me.chbEstado.AutoSize = True
        Me.chbEstado.BindearPropiedadControl = Nothing
        Me.chbEstado.BindearPropiedadEntidad = Nothing
        Me.chbEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEstado.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEstado.IsPK = False
        Me.chbEstado.IsRequired = False
        Me.chbEstado.Key = Nothing
        Me.chbEstado.LabelAsoc = Nothing
        Me.chbEstado.Location = New System.Drawing.Point(393, 117)
        Me.chbEstado.Name = "chbEstado"
        Me.chbEstado.Size = New System.Drawing.Size(120, 17)
        Me.chbEstado.TabIndex = 17
        Me.chbEstado.Text = "Estado De Promesa"
        Me.chbEstado.UseVisualStyleBackColor = True
        '
        'cmbEstados
        '
        Me.cmbEstados.BindearPropiedadControl = Nothing
        Me.cmbEstados.BindearPropiedadEntidad = Nothing
        Me.cmbEstados.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstados.Enabled = False
        Me.cmbEstados.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbEstados.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbEstados.FormattingEnabled = True
        Me.cmbEstados.IsPK = False
        Me.cmbEstados.IsRequired = False
        Me.cmbEstados.Key = Nothing
        Me.cmbEstados.LabelAsoc = Nothing
        Me.cmbEstados.Location = New System.Drawing.Point(518, 115)
        Me.cmbEstados.Name = "cmbEstados"
        Me.cmbEstados.Size = New System.Drawing.Size(100, 21)
        Me.cmbEstados.TabIndex = 18
        '
        'chkExpandAll
        '
        Me.chkExpandAll.Location = New System.Drawing.Point(835, 80)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(96, 20)
        Me.chkExpandAll.TabIndex = 20
        Me.chkExpandAll.Text = "Expandir todo"
        '
        'chbTenedor
        '
        Me.chbTenedor.AutoSize = True
        Me.chbTenedor.BindearPropiedadControl = Nothing
        Me.chbTenedor.BindearPropiedadEntidad = Nothing
        Me.chbTenedor.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTenedor.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTenedor.IsPK = False
        Me.chbTenedor.IsRequired = False
        Me.chbTenedor.Key = Nothing
        Me.chbTenedor.LabelAsoc = Nothing
        Me.chbTenedor.Location = New System.Drawing.Point(12, 115)
        Me.chbTenedor.Name = "chbTenedor"
        Me.chbTenedor.Size = New System.Drawing.Size(66, 17)
        Me.chbTenedor.TabIndex = 13
        Me.chbTenedor.Text = "Tenedor"
        Me.chbTenedor.UseVisualStyleBackColor = True
        '
        'btnConsultar
        '
        Me.btnConsultar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConsultar.Image = CType(resources.GetObject("btnConsultar.Image"), System.Drawing.Image)
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(835, 29)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 19
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'chbTitular
        '
        Me.chbTitular.AutoSize = True
        Me.chbTitular.BindearPropiedadControl = Nothing
        Me.chbTitular.BindearPropiedadEntidad = Nothing
        Me.chbTitular.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTitular.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTitular.IsPK = False
        Me.chbTitular.IsRequired = False
        Me.chbTitular.Key = Nothing
        Me.chbTitular.LabelAsoc = Nothing
        Me.chbTitular.Location = New System.Drawing.Point(12, 84)
        Me.chbTitular.Name = "chbTitular"
        Me.chbTitular.Size = New System.Drawing.Size(55, 17)
        Me.chbTitular.TabIndex = 10
        Me.chbTitular.Text = "Titular"
        Me.chbTitular.UseVisualStyleBackColor = True
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 517)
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
        'tspBarra
        '
        Me.tspBarra.Name = "tspBarra"
        Me.tspBarra.Size = New System.Drawing.Size(100, 16)
        Me.tspBarra.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarra.Visible = False
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistros.Text = "0 Registros"
        '
        'InfPromesasDePagos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 539)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "InfPromesasDePagos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Promesas De Pagos"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents chbTenedor As Brivitia.Controles.CheckBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents chbTitular As Brivitia.Controles.CheckBox
    Friend WithEvents chbEstado As Brivitia.Controles.CheckBox
    Friend WithEvents cmbEstados As Brivitia.Controles.ComboBox
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents bscNombreTenedor As Brivitia.Controles.Buscador
    Friend WithEvents bscNombreTitular As Brivitia.Controles.Buscador
    Friend WithEvents bscDocTitular As Brivitia.Controles.Buscador
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chkMesCompleto As Brivitia.Controles.CheckBox
    Friend WithEvents lblFechaDe As Brivitia.Controles.Label
    Friend WithEvents rbPromesa As System.Windows.Forms.RadioButton
    Friend WithEvents rbCuota As System.Windows.Forms.RadioButton
    Friend WithEvents chbLocalidad As Brivitia.Controles.CheckBox
    Friend WithEvents bscCodigoLocalidad As Brivitia.Controles.Buscador
    Friend WithEvents bscNombreLocalidad As Brivitia.Controles.Buscador
    Friend WithEvents cmbUsuarios As Brivitia.Controles.ComboBox
    Friend WithEvents chbNombreUsuario As Brivitia.Controles.CheckBox
End Class
End Namespace
