<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfEmbarcacionesYClientes
    Inherits Brivitia.CysaBex.Win.BaseForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfEmbarcacionesYClientes))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoEmbarcacion")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ActivoEmbarcacion")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Situacion")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Matricula")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoriaEmbarcacion")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCliente")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ActivoCliente")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocCliente")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocCliente")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CUIT")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ResponsableCargos")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoria")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Celular")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CorreoElectronico")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Direccion")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdLocalidad")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreLocalidad")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Eslora")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaRecepcion")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPreferencias = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.lblRespDeCargos = New Brivitia.Controles.Label()
        Me.cmbRespDeCargos = New Brivitia.Controles.ComboBox()
        Me.chbSituacionEmbarcacion = New Brivitia.Controles.CheckBox()
        Me.cmbSituacionesEmbarcaciones = New Brivitia.Controles.ComboBox()
        Me.lblEmbarcacionActivo = New Brivitia.Controles.Label()
        Me.chbCategoriaEmbarcacion = New Brivitia.Controles.CheckBox()
        Me.chbCategoriaCliente = New Brivitia.Controles.CheckBox()
        Me.cmbEmbarcacionesActivas = New Brivitia.Controles.ComboBox()
        Me.cmbCategoriasEmbarcaciones = New Brivitia.Controles.ComboBox()
        Me.lblClienteActivo = New Brivitia.Controles.Label()
        Me.cmbClientesActivos = New Brivitia.Controles.ComboBox()
        Me.cmbCategoriasClientes = New Brivitia.Controles.ComboBox()
        Me.lblCodigoEmbarcacion = New Brivitia.Controles.Label()
        Me.lblNombreEmbarcacion = New Brivitia.Controles.Label()
        Me.lblCodigoCliente = New Brivitia.Controles.Label()
        Me.lblNombreCliente = New Brivitia.Controles.Label()
        Me.bscNombreCliente = New Brivitia.Controles.Buscador()
        Me.bscCodigoCliente = New Brivitia.Controles.Buscador()
        Me.bscNombreEmbarcacion = New Brivitia.Controles.Buscador()
        Me.bscCodigoEmbarcacion = New Brivitia.Controles.Buscador()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.chbEmbarcacion = New Brivitia.Controles.CheckBox()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.chbCliente = New Brivitia.Controles.CheckBox()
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
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.toolStripSeparator3, Me.tsddExportar, Me.ToolStripSeparator4, Me.tsbPreferencias, Me.ToolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(975, 29)
        Me.tstBarra.TabIndex = 3
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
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
        Me.tsbImprimir.Image = My.Resources.Resources.printer_32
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 29)
        '
        'tsbPreferencias
        '
        Me.tsbPreferencias.Image = My.Resources.Resources.window_ok_24
        Me.tsbPreferencias.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreferencias.Name = "tsbPreferencias"
        Me.tsbPreferencias.Size = New System.Drawing.Size(97, 26)
        Me.tsbPreferencias.Text = "&Preferencias"
        Me.tsbPreferencias.ToolTipText = "Selector de Columnas"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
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
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.DocumentName = "Informe"
        Me.UltraGridPrintDocument1.Footer.TextCenter = ""
        Me.UltraGridPrintDocument1.Grid = Me.ugDetalle
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance1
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
        Me.ugDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance2
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance3
        UltraGridColumn1.Header.Caption = "Código"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 80
        UltraGridColumn2.Header.Caption = "Embarcación"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 150
        Appearance4.TextHAlignAsString = "Center"
        UltraGridColumn3.CellAppearance = Appearance4
        UltraGridColumn3.Header.Caption = "Activo"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 45
        UltraGridColumn4.Header.Caption = "Situación"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.Header.Caption = "Matrícula"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 85
        UltraGridColumn6.Header.Caption = "Cat. Embarcacion"
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 120
        UltraGridColumn7.Header.Caption = "Cliente"
        UltraGridColumn7.Header.VisiblePosition = 8
        UltraGridColumn7.Width = 190
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn8.CellAppearance = Appearance5
        UltraGridColumn8.Header.Caption = "Activo"
        UltraGridColumn8.Header.VisiblePosition = 9
        UltraGridColumn8.Width = 45
        UltraGridColumn9.Header.Caption = "T.D."
        UltraGridColumn9.Header.VisiblePosition = 10
        UltraGridColumn9.Width = 40
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn10.CellAppearance = Appearance6
        UltraGridColumn10.Header.Caption = "N° Documento"
        UltraGridColumn10.Header.VisiblePosition = 11
        Appearance7.TextHAlignAsString = "Right"
        UltraGridColumn11.CellAppearance = Appearance7
        UltraGridColumn11.Header.VisiblePosition = 12
        Appearance8.TextHAlignAsString = "Center"
        UltraGridColumn12.CellAppearance = Appearance8
        UltraGridColumn12.Header.Caption = "RC"
        UltraGridColumn12.Header.VisiblePosition = 13
        UltraGridColumn12.Width = 30
        UltraGridColumn13.Header.Caption = "Cat. Cliente"
        UltraGridColumn13.Header.VisiblePosition = 14
        UltraGridColumn13.Width = 120
        UltraGridColumn14.Header.Caption = "Teléfono"
        UltraGridColumn14.Header.VisiblePosition = 18
        UltraGridColumn15.Header.VisiblePosition = 19
        UltraGridColumn16.Header.Caption = "Correo Electrónico"
        UltraGridColumn16.Header.VisiblePosition = 20
        UltraGridColumn17.Header.Caption = "Domicilio"
        UltraGridColumn17.Header.VisiblePosition = 15
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        UltraGridColumn18.CellAppearance = Appearance9
        UltraGridColumn18.Header.Caption = "Codigo Postal"
        UltraGridColumn18.Header.VisiblePosition = 16
        UltraGridColumn19.Header.Caption = "Localidad"
        UltraGridColumn19.Header.VisiblePosition = 17
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        UltraGridColumn20.CellAppearance = Appearance10
        UltraGridColumn20.Header.VisiblePosition = 6
        UltraGridColumn21.Header.Caption = "Fecha Recepcion"
        UltraGridColumn21.Header.VisiblePosition = 7
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance11
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance12
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aquí para agrupar."
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance13.BackColor2 = System.Drawing.SystemColors.Control
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance13
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Appearance15.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.ugDetalle.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance17
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance18
        Appearance19.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance20
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance21
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(6, 183)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(962, 324)
        Me.ugDetalle.TabIndex = 1
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'grbFiltros
        '
        Me.grbFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbFiltros.Controls.Add(Me.lblRespDeCargos)
        Me.grbFiltros.Controls.Add(Me.cmbRespDeCargos)
        Me.grbFiltros.Controls.Add(Me.chbSituacionEmbarcacion)
        Me.grbFiltros.Controls.Add(Me.cmbSituacionesEmbarcaciones)
        Me.grbFiltros.Controls.Add(Me.lblEmbarcacionActivo)
        Me.grbFiltros.Controls.Add(Me.chbCategoriaEmbarcacion)
        Me.grbFiltros.Controls.Add(Me.chbCategoriaCliente)
        Me.grbFiltros.Controls.Add(Me.cmbEmbarcacionesActivas)
        Me.grbFiltros.Controls.Add(Me.cmbCategoriasEmbarcaciones)
        Me.grbFiltros.Controls.Add(Me.lblClienteActivo)
        Me.grbFiltros.Controls.Add(Me.cmbClientesActivos)
        Me.grbFiltros.Controls.Add(Me.cmbCategoriasClientes)
        Me.grbFiltros.Controls.Add(Me.lblCodigoEmbarcacion)
        Me.grbFiltros.Controls.Add(Me.lblNombreEmbarcacion)
        Me.grbFiltros.Controls.Add(Me.lblCodigoCliente)
        Me.grbFiltros.Controls.Add(Me.lblNombreCliente)
        Me.grbFiltros.Controls.Add(Me.bscNombreCliente)
        Me.grbFiltros.Controls.Add(Me.bscCodigoCliente)
        Me.grbFiltros.Controls.Add(Me.bscNombreEmbarcacion)
        Me.grbFiltros.Controls.Add(Me.bscCodigoEmbarcacion)
        Me.grbFiltros.Controls.Add(Me.chkExpandAll)
        Me.grbFiltros.Controls.Add(Me.chbEmbarcacion)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Controls.Add(Me.chbCliente)
        Me.grbFiltros.Location = New System.Drawing.Point(6, 32)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(962, 145)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
        '
        'lblRespDeCargos
        '
        Me.lblRespDeCargos.AutoSize = True
        Me.lblRespDeCargos.LabelAsoc = Nothing
        Me.lblRespDeCargos.Location = New System.Drawing.Point(642, 114)
        Me.lblRespDeCargos.Name = "lblRespDeCargos"
        Me.lblRespDeCargos.Size = New System.Drawing.Size(71, 13)
        Me.lblRespDeCargos.TabIndex = 20
        Me.lblRespDeCargos.Text = "Resp. Cargos"
        '
        'cmbRespDeCargos
        '
        Me.cmbRespDeCargos.BindearPropiedadControl = Nothing
        Me.cmbRespDeCargos.BindearPropiedadEntidad = Nothing
        Me.cmbRespDeCargos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRespDeCargos.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbRespDeCargos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbRespDeCargos.FormattingEnabled = True
        Me.cmbRespDeCargos.IsPK = False
        Me.cmbRespDeCargos.IsRequired = False
        Me.cmbRespDeCargos.Key = Nothing
        Me.cmbRespDeCargos.LabelAsoc = Me.lblRespDeCargos
        Me.cmbRespDeCargos.Location = New System.Drawing.Point(719, 110)
        Me.cmbRespDeCargos.Name = "cmbRespDeCargos"
        Me.cmbRespDeCargos.Size = New System.Drawing.Size(70, 21)
        Me.cmbRespDeCargos.TabIndex = 21
        '
        'chbSituacionEmbarcacion
        '
        Me.chbSituacionEmbarcacion.AutoSize = True
        Me.chbSituacionEmbarcacion.BindearPropiedadControl = Nothing
        Me.chbSituacionEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.chbSituacionEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSituacionEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSituacionEmbarcacion.IsPK = False
        Me.chbSituacionEmbarcacion.IsRequired = False
        Me.chbSituacionEmbarcacion.Key = Nothing
        Me.chbSituacionEmbarcacion.LabelAsoc = Nothing
        Me.chbSituacionEmbarcacion.Location = New System.Drawing.Point(13, 112)
        Me.chbSituacionEmbarcacion.Name = "chbSituacionEmbarcacion"
        Me.chbSituacionEmbarcacion.Size = New System.Drawing.Size(70, 17)
        Me.chbSituacionEmbarcacion.TabIndex = 14
        Me.chbSituacionEmbarcacion.Text = "Situacion"
        Me.chbSituacionEmbarcacion.UseVisualStyleBackColor = True
        '
        'cmbSituacionesEmbarcaciones
        '
        Me.cmbSituacionesEmbarcaciones.BindearPropiedadControl = ""
        Me.cmbSituacionesEmbarcaciones.BindearPropiedadEntidad = ""
        Me.cmbSituacionesEmbarcaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSituacionesEmbarcaciones.Enabled = False
        Me.cmbSituacionesEmbarcaciones.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbSituacionesEmbarcaciones.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbSituacionesEmbarcaciones.FormattingEnabled = True
        Me.cmbSituacionesEmbarcaciones.IsPK = False
        Me.cmbSituacionesEmbarcaciones.IsRequired = True
        Me.cmbSituacionesEmbarcaciones.Key = Nothing
        Me.cmbSituacionesEmbarcaciones.LabelAsoc = Nothing
        Me.cmbSituacionesEmbarcaciones.Location = New System.Drawing.Point(106, 110)
        Me.cmbSituacionesEmbarcaciones.Name = "cmbSituacionesEmbarcaciones"
        Me.cmbSituacionesEmbarcaciones.Size = New System.Drawing.Size(133, 21)
        Me.cmbSituacionesEmbarcaciones.TabIndex = 15
        '
        'lblEmbarcacionActivo
        '
        Me.lblEmbarcacionActivo.AutoSize = True
        Me.lblEmbarcacionActivo.LabelAsoc = Nothing
        Me.lblEmbarcacionActivo.Location = New System.Drawing.Point(258, 114)
        Me.lblEmbarcacionActivo.Name = "lblEmbarcacionActivo"
        Me.lblEmbarcacionActivo.Size = New System.Drawing.Size(102, 13)
        Me.lblEmbarcacionActivo.TabIndex = 16
        Me.lblEmbarcacionActivo.Text = "Embarcación Activa"
        '
        'chbCategoriaEmbarcacion
        '
        Me.chbCategoriaEmbarcacion.AutoSize = True
        Me.chbCategoriaEmbarcacion.BindearPropiedadControl = Nothing
        Me.chbCategoriaEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.chbCategoriaEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCategoriaEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCategoriaEmbarcacion.IsPK = False
        Me.chbCategoriaEmbarcacion.IsRequired = False
        Me.chbCategoriaEmbarcacion.Key = Nothing
        Me.chbCategoriaEmbarcacion.LabelAsoc = Nothing
        Me.chbCategoriaEmbarcacion.Location = New System.Drawing.Point(498, 80)
        Me.chbCategoriaEmbarcacion.Name = "chbCategoriaEmbarcacion"
        Me.chbCategoriaEmbarcacion.Size = New System.Drawing.Size(136, 17)
        Me.chbCategoriaEmbarcacion.TabIndex = 12
        Me.chbCategoriaEmbarcacion.Text = "Categoria Embarcacion"
        Me.chbCategoriaEmbarcacion.UseVisualStyleBackColor = True
        '
        'chbCategoriaCliente
        '
        Me.chbCategoriaCliente.AutoSize = True
        Me.chbCategoriaCliente.BindearPropiedadControl = Nothing
        Me.chbCategoriaCliente.BindearPropiedadEntidad = Nothing
        Me.chbCategoriaCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCategoriaCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCategoriaCliente.IsPK = False
        Me.chbCategoriaCliente.IsRequired = False
        Me.chbCategoriaCliente.Key = Nothing
        Me.chbCategoriaCliente.LabelAsoc = Nothing
        Me.chbCategoriaCliente.Location = New System.Drawing.Point(498, 36)
        Me.chbCategoriaCliente.Name = "chbCategoriaCliente"
        Me.chbCategoriaCliente.Size = New System.Drawing.Size(106, 17)
        Me.chbCategoriaCliente.TabIndex = 5
        Me.chbCategoriaCliente.Text = "Categoria Cliente"
        Me.chbCategoriaCliente.UseVisualStyleBackColor = True
        '
        'cmbEmbarcacionesActivas
        '
        Me.cmbEmbarcacionesActivas.BindearPropiedadControl = Nothing
        Me.cmbEmbarcacionesActivas.BindearPropiedadEntidad = Nothing
        Me.cmbEmbarcacionesActivas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmbarcacionesActivas.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbEmbarcacionesActivas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbEmbarcacionesActivas.FormattingEnabled = True
        Me.cmbEmbarcacionesActivas.IsPK = False
        Me.cmbEmbarcacionesActivas.IsRequired = False
        Me.cmbEmbarcacionesActivas.Key = Nothing
        Me.cmbEmbarcacionesActivas.LabelAsoc = Me.lblEmbarcacionActivo
        Me.cmbEmbarcacionesActivas.Location = New System.Drawing.Point(366, 110)
        Me.cmbEmbarcacionesActivas.Name = "cmbEmbarcacionesActivas"
        Me.cmbEmbarcacionesActivas.Size = New System.Drawing.Size(70, 21)
        Me.cmbEmbarcacionesActivas.TabIndex = 17
        '
        'cmbCategoriasEmbarcaciones
        '
        Me.cmbCategoriasEmbarcaciones.BindearPropiedadControl = Nothing
        Me.cmbCategoriasEmbarcaciones.BindearPropiedadEntidad = Nothing
        Me.cmbCategoriasEmbarcaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriasEmbarcaciones.Enabled = False
        Me.cmbCategoriasEmbarcaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategoriasEmbarcaciones.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCategoriasEmbarcaciones.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCategoriasEmbarcaciones.FormattingEnabled = True
        Me.cmbCategoriasEmbarcaciones.IsPK = False
        Me.cmbCategoriasEmbarcaciones.IsRequired = False
        Me.cmbCategoriasEmbarcaciones.Key = Nothing
        Me.cmbCategoriasEmbarcaciones.LabelAsoc = Nothing
        Me.cmbCategoriasEmbarcaciones.Location = New System.Drawing.Point(639, 76)
        Me.cmbCategoriasEmbarcaciones.Name = "cmbCategoriasEmbarcaciones"
        Me.cmbCategoriasEmbarcaciones.Size = New System.Drawing.Size(150, 21)
        Me.cmbCategoriasEmbarcaciones.TabIndex = 13
        '
        'lblClienteActivo
        '
        Me.lblClienteActivo.AutoSize = True
        Me.lblClienteActivo.LabelAsoc = Nothing
        Me.lblClienteActivo.Location = New System.Drawing.Point(462, 114)
        Me.lblClienteActivo.Name = "lblClienteActivo"
        Me.lblClienteActivo.Size = New System.Drawing.Size(72, 13)
        Me.lblClienteActivo.TabIndex = 18
        Me.lblClienteActivo.Text = "Cliente Activo"
        '
        'cmbClientesActivos
        '
        Me.cmbClientesActivos.BindearPropiedadControl = Nothing
        Me.cmbClientesActivos.BindearPropiedadEntidad = Nothing
        Me.cmbClientesActivos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbClientesActivos.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbClientesActivos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbClientesActivos.FormattingEnabled = True
        Me.cmbClientesActivos.IsPK = False
        Me.cmbClientesActivos.IsRequired = False
        Me.cmbClientesActivos.Key = Nothing
        Me.cmbClientesActivos.LabelAsoc = Me.lblClienteActivo
        Me.cmbClientesActivos.Location = New System.Drawing.Point(539, 110)
        Me.cmbClientesActivos.Name = "cmbClientesActivos"
        Me.cmbClientesActivos.Size = New System.Drawing.Size(70, 21)
        Me.cmbClientesActivos.TabIndex = 19
        '
        'cmbCategoriasClientes
        '
        Me.cmbCategoriasClientes.BindearPropiedadControl = Nothing
        Me.cmbCategoriasClientes.BindearPropiedadEntidad = Nothing
        Me.cmbCategoriasClientes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriasClientes.Enabled = False
        Me.cmbCategoriasClientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategoriasClientes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCategoriasClientes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCategoriasClientes.FormattingEnabled = True
        Me.cmbCategoriasClientes.IsPK = False
        Me.cmbCategoriasClientes.IsRequired = False
        Me.cmbCategoriasClientes.Key = Nothing
        Me.cmbCategoriasClientes.LabelAsoc = Nothing
        Me.cmbCategoriasClientes.Location = New System.Drawing.Point(639, 32)
        Me.cmbCategoriasClientes.Name = "cmbCategoriasClientes"
        Me.cmbCategoriasClientes.Size = New System.Drawing.Size(150, 21)
        Me.cmbCategoriasClientes.TabIndex = 6
        '
        'lblCodigoEmbarcacion
        '
        Me.lblCodigoEmbarcacion.AutoSize = True
        Me.lblCodigoEmbarcacion.LabelAsoc = Nothing
        Me.lblCodigoEmbarcacion.Location = New System.Drawing.Point(106, 61)
        Me.lblCodigoEmbarcacion.Name = "lblCodigoEmbarcacion"
        Me.lblCodigoEmbarcacion.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoEmbarcacion.TabIndex = 9
        Me.lblCodigoEmbarcacion.Text = "Codigo"
        '
        'lblNombreEmbarcacion
        '
        Me.lblNombreEmbarcacion.AutoSize = True
        Me.lblNombreEmbarcacion.LabelAsoc = Nothing
        Me.lblNombreEmbarcacion.Location = New System.Drawing.Point(235, 60)
        Me.lblNombreEmbarcacion.Name = "lblNombreEmbarcacion"
        Me.lblNombreEmbarcacion.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreEmbarcacion.TabIndex = 11
        Me.lblNombreEmbarcacion.Text = "Nombre"
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.AutoSize = True
        Me.lblCodigoCliente.LabelAsoc = Nothing
        Me.lblCodigoCliente.Location = New System.Drawing.Point(106, 17)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoCliente.TabIndex = 2
        Me.lblCodigoCliente.Text = "Codigo"
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.AutoSize = True
        Me.lblNombreCliente.LabelAsoc = Nothing
        Me.lblNombreCliente.Location = New System.Drawing.Point(235, 17)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreCliente.TabIndex = 4
        Me.lblNombreCliente.Text = "Nombre"
        '
        'bscNombreCliente
        '
        Me.bscNombreCliente.AyudaAncho = 608
        Me.bscNombreCliente.BindearPropiedadControl = Nothing
        Me.bscNombreCliente.BindearPropiedadEntidad = Nothing
        Me.bscNombreCliente.ColumnasAlineacion = Nothing
        Me.bscNombreCliente.ColumnasAncho = Nothing
        Me.bscNombreCliente.ColumnasFormato = Nothing
        Me.bscNombreCliente.ColumnasOcultas = Nothing
        Me.bscNombreCliente.ColumnasTitulos = Nothing
        Me.bscNombreCliente.Datos = Nothing
        Me.bscNombreCliente.Enabled = False
        Me.bscNombreCliente.FilaDevuelta = Nothing
        Me.bscNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreCliente.IsDecimal = False
        Me.bscNombreCliente.IsNumber = False
        Me.bscNombreCliente.IsPK = False
        Me.bscNombreCliente.IsRequired = False
        Me.bscNombreCliente.Key = ""
        Me.bscNombreCliente.LabelAsoc = Me.lblNombreCliente
        Me.bscNombreCliente.Location = New System.Drawing.Point(235, 33)
        Me.bscNombreCliente.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreCliente.MaxLengh = "32767"
        Me.bscNombreCliente.Name = "bscNombreCliente"
        Me.bscNombreCliente.Permitido = True
        Me.bscNombreCliente.Selecciono = False
        Me.bscNombreCliente.Size = New System.Drawing.Size(250, 23)
        Me.bscNombreCliente.TabIndex = 3
        Me.bscNombreCliente.Titulo = Nothing
        '
        'bscCodigoCliente
        '
        Me.bscCodigoCliente.AyudaAncho = 608
        Me.bscCodigoCliente.BindearPropiedadControl = Nothing
        Me.bscCodigoCliente.BindearPropiedadEntidad = Nothing
        Me.bscCodigoCliente.ColumnasAlineacion = Nothing
        Me.bscCodigoCliente.ColumnasAncho = Nothing
        Me.bscCodigoCliente.ColumnasFormato = Nothing
        Me.bscCodigoCliente.ColumnasOcultas = Nothing
        Me.bscCodigoCliente.ColumnasTitulos = Nothing
        Me.bscCodigoCliente.Datos = Nothing
        Me.bscCodigoCliente.Enabled = False
        Me.bscCodigoCliente.FilaDevuelta = Nothing
        Me.bscCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscCodigoCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoCliente.IsDecimal = False
        Me.bscCodigoCliente.IsNumber = False
        Me.bscCodigoCliente.IsPK = False
        Me.bscCodigoCliente.IsRequired = False
        Me.bscCodigoCliente.Key = ""
        Me.bscCodigoCliente.LabelAsoc = Me.lblCodigoCliente
        Me.bscCodigoCliente.Location = New System.Drawing.Point(106, 33)
        Me.bscCodigoCliente.MaxLengh = "32767"
        Me.bscCodigoCliente.Name = "bscCodigoCliente"
        Me.bscCodigoCliente.Permitido = True
        Me.bscCodigoCliente.Selecciono = False
        Me.bscCodigoCliente.Size = New System.Drawing.Size(120, 23)
        Me.bscCodigoCliente.TabIndex = 1
        Me.bscCodigoCliente.Titulo = Nothing
        '
        'bscNombreEmbarcacion
        '
        Me.bscNombreEmbarcacion.AyudaAncho = 608
        Me.bscNombreEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscNombreEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscNombreEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscNombreEmbarcacion.ColumnasAncho = Nothing
        Me.bscNombreEmbarcacion.ColumnasFormato = Nothing
        Me.bscNombreEmbarcacion.ColumnasOcultas = Nothing
        Me.bscNombreEmbarcacion.ColumnasTitulos = Nothing
        Me.bscNombreEmbarcacion.Datos = Nothing
        Me.bscNombreEmbarcacion.Enabled = False
        Me.bscNombreEmbarcacion.FilaDevuelta = Nothing
        Me.bscNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreEmbarcacion.IsDecimal = False
        Me.bscNombreEmbarcacion.IsNumber = False
        Me.bscNombreEmbarcacion.IsPK = False
        Me.bscNombreEmbarcacion.IsRequired = False
        Me.bscNombreEmbarcacion.Key = ""
        Me.bscNombreEmbarcacion.LabelAsoc = Me.lblNombreEmbarcacion
        Me.bscNombreEmbarcacion.Location = New System.Drawing.Point(235, 77)
        Me.bscNombreEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreEmbarcacion.MaxLengh = "32767"
        Me.bscNombreEmbarcacion.Name = "bscNombreEmbarcacion"
        Me.bscNombreEmbarcacion.Permitido = True
        Me.bscNombreEmbarcacion.Selecciono = False
        Me.bscNombreEmbarcacion.Size = New System.Drawing.Size(250, 23)
        Me.bscNombreEmbarcacion.TabIndex = 10
        Me.bscNombreEmbarcacion.Titulo = Nothing
        '
        'bscCodigoEmbarcacion
        '
        Me.bscCodigoEmbarcacion.AyudaAncho = 608
        Me.bscCodigoEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscCodigoEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscCodigoEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscCodigoEmbarcacion.ColumnasAncho = Nothing
        Me.bscCodigoEmbarcacion.ColumnasFormato = Nothing
        Me.bscCodigoEmbarcacion.ColumnasOcultas = Nothing
        Me.bscCodigoEmbarcacion.ColumnasTitulos = Nothing
        Me.bscCodigoEmbarcacion.Datos = Nothing
        Me.bscCodigoEmbarcacion.Enabled = False
        Me.bscCodigoEmbarcacion.FilaDevuelta = Nothing
        Me.bscCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscCodigoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoEmbarcacion.IsDecimal = False
        Me.bscCodigoEmbarcacion.IsNumber = False
        Me.bscCodigoEmbarcacion.IsPK = False
        Me.bscCodigoEmbarcacion.IsRequired = False
        Me.bscCodigoEmbarcacion.Key = ""
        Me.bscCodigoEmbarcacion.LabelAsoc = Me.lblCodigoEmbarcacion
        Me.bscCodigoEmbarcacion.Location = New System.Drawing.Point(106, 77)
        Me.bscCodigoEmbarcacion.MaxLengh = "32767"
        Me.bscCodigoEmbarcacion.Name = "bscCodigoEmbarcacion"
        Me.bscCodigoEmbarcacion.Permitido = True
        Me.bscCodigoEmbarcacion.Selecciono = False
        Me.bscCodigoEmbarcacion.Size = New System.Drawing.Size(120, 23)
        Me.bscCodigoEmbarcacion.TabIndex = 8
        Me.bscCodigoEmbarcacion.Titulo = Nothing
        '
        'chkExpandAll
        '
        Me.chkExpandAll.Location = New System.Drawing.Point(854, 108)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(96, 20)
        Me.chkExpandAll.TabIndex = 23
        Me.chkExpandAll.Text = "Expandir todo"
        '
        'chbEmbarcacion
        '
        Me.chbEmbarcacion.AutoSize = True
        Me.chbEmbarcacion.BindearPropiedadControl = Nothing
        Me.chbEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.chbEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEmbarcacion.IsPK = False
        Me.chbEmbarcacion.IsRequired = False
        Me.chbEmbarcacion.Key = Nothing
        Me.chbEmbarcacion.LabelAsoc = Nothing
        Me.chbEmbarcacion.Location = New System.Drawing.Point(13, 80)
        Me.chbEmbarcacion.Name = "chbEmbarcacion"
        Me.chbEmbarcacion.Size = New System.Drawing.Size(88, 17)
        Me.chbEmbarcacion.TabIndex = 7
        Me.chbEmbarcacion.Text = "Embarcacion"
        Me.chbEmbarcacion.UseVisualStyleBackColor = True
        '
        'btnConsultar
        '
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(854, 52)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 22
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'chbCliente
        '
        Me.chbCliente.AutoSize = True
        Me.chbCliente.BindearPropiedadControl = Nothing
        Me.chbCliente.BindearPropiedadEntidad = Nothing
        Me.chbCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCliente.IsPK = False
        Me.chbCliente.IsRequired = False
        Me.chbCliente.Key = Nothing
        Me.chbCliente.LabelAsoc = Nothing
        Me.chbCliente.Location = New System.Drawing.Point(13, 36)
        Me.chbCliente.Name = "chbCliente"
        Me.chbCliente.Size = New System.Drawing.Size(58, 17)
        Me.chbCliente.TabIndex = 0
        Me.chbCliente.Text = "Cliente"
        Me.chbCliente.UseVisualStyleBackColor = True
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 510)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(975, 22)
        Me.stsStado.TabIndex = 2
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(896, 17)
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
        'InfEmbarcacionesYClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(975, 532)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "InfEmbarcacionesYClientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Embarcaciones y Clientes"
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
    Friend WithEvents chbEmbarcacion As Brivitia.Controles.CheckBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents chbCliente As Brivitia.Controles.CheckBox
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents bscNombreEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents bscCodigoEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents bscNombreCliente As Brivitia.Controles.Buscador
    Friend WithEvents bscCodigoCliente As Brivitia.Controles.Buscador
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblCodigoCliente As Brivitia.Controles.Label
    Friend WithEvents lblNombreCliente As Brivitia.Controles.Label
    Friend WithEvents lblCodigoEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents lblNombreEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents cmbCategoriasEmbarcaciones As Brivitia.Controles.ComboBox
    Friend WithEvents cmbCategoriasClientes As Brivitia.Controles.ComboBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbPreferencias As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbCategoriaCliente As Brivitia.Controles.CheckBox
    Friend WithEvents chbCategoriaEmbarcacion As Brivitia.Controles.CheckBox
    Friend WithEvents lblEmbarcacionActivo As Brivitia.Controles.Label
    Friend WithEvents cmbEmbarcacionesActivas As Brivitia.Controles.ComboBox
    Friend WithEvents lblClienteActivo As Brivitia.Controles.Label
    Friend WithEvents cmbClientesActivos As Brivitia.Controles.ComboBox
    Friend WithEvents chbSituacionEmbarcacion As Brivitia.Controles.CheckBox
    Friend WithEvents cmbSituacionesEmbarcaciones As Brivitia.Controles.ComboBox
    Friend WithEvents lblRespDeCargos As Brivitia.Controles.Label
    Friend WithEvents cmbRespDeCargos As Brivitia.Controles.ComboBox
End Class
