<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerarPagosAInversionistas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerarPagosAInversionistas))
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.tss3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbGenerar = New System.Windows.Forms.ToolStripButton()
        Me.tss4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.chbTomaFoto = New Brivitia.Controles.CheckBox()
        Me.dtpPeriodo = New Brivitia.Controles.DateTimePicker()
        Me.lblPeriodo = New Brivitia.Controles.Label()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.UltraDataSource5 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.tbcDetalle = New System.Windows.Forms.TabControl()
        Me.tbpPagos = New System.Windows.Forms.TabPage()
        Me.grbPagos = New System.Windows.Forms.GroupBox()
        Me.chbTodosPagos = New Brivitia.Controles.CheckBox()
        Me.ugdOrdenesPago = New Brivitia.Win.UltraGridEditable()
        Me.tbpClientes = New System.Windows.Forms.TabPage()
        Me.grbClientes = New System.Windows.Forms.GroupBox()
        Me.ugdClientes = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.chbTodosClientes = New Brivitia.Controles.CheckBox()
        Me.grbDatosModificables = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbSaldoCtaCte = New System.Windows.Forms.RadioButton()
        Me.rbSaldo = New System.Windows.Forms.RadioButton()
        Me.txtFirmante = New Brivitia.Controles.TextBox()
        Me.lblFirmante = New Brivitia.Controles.Label()
        Me.lblFechaAcreditacionDiasOtros = New Brivitia.Controles.Label()
        Me.dtpFechaAcreditacionOtros = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaAcreditacionOtros = New Brivitia.Controles.Label()
        Me.lblFechaAcreditacionDiasMacro = New Brivitia.Controles.Label()
        Me.dtpFechaAcreditacionMacro = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaAcreditacionMacro = New Brivitia.Controles.Label()
        Me.tstBarra.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        Me.stsStado.SuspendLayout()
        CType(Me.UltraDataSource5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcDetalle.SuspendLayout()
        Me.tbpPagos.SuspendLayout()
        Me.grbPagos.SuspendLayout()
        CType(Me.ugdOrdenesPago, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpClientes.SuspendLayout()
        Me.grbClientes.SuspendLayout()
        CType(Me.ugdClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbDatosModificables.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbImprimir, Me.tss2, Me.tsddExportar, Me.tss3, Me.tsbGenerar, Me.tss4, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(988, 29)
        Me.tstBarra.TabIndex = 4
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
        'tss1
        '
        Me.tss1.Name = "tss1"
        Me.tss1.Size = New System.Drawing.Size(6, 29)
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
        'tss2
        '
        Me.tss2.Name = "tss2"
        Me.tss2.Size = New System.Drawing.Size(6, 29)
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(63, 26)
        Me.tsddExportar.Text = "&Exportar"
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
        'tss3
        '
        Me.tss3.Name = "tss3"
        Me.tss3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbGenerar
        '
        Me.tsbGenerar.Image = My.Resources.Resources.folder_32
        Me.tsbGenerar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGenerar.Name = "tsbGenerar"
        Me.tsbGenerar.Size = New System.Drawing.Size(74, 26)
        Me.tsbGenerar.Text = "&Generar"
        Me.tsbGenerar.ToolTipText = "Imprimir y Grabar (F4)"
        '
        'tss4
        '
        Me.tss4.Name = "tss4"
        Me.tss4.Size = New System.Drawing.Size(6, 29)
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
        'grbFiltros
        '
        Me.grbFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbFiltros.Controls.Add(Me.chbTomaFoto)
        Me.grbFiltros.Controls.Add(Me.dtpPeriodo)
        Me.grbFiltros.Controls.Add(Me.lblPeriodo)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Location = New System.Drawing.Point(12, 38)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(433, 89)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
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
        Me.chbTomaFoto.Location = New System.Drawing.Point(48, 66)
        Me.chbTomaFoto.Name = "chbTomaFoto"
        Me.chbTomaFoto.Size = New System.Drawing.Size(121, 17)
        Me.chbTomaFoto.TabIndex = 3
        Me.chbTomaFoto.Text = "Tomar datos de foto"
        Me.chbTomaFoto.UseVisualStyleBackColor = True
        '
        'dtpPeriodo
        '
        Me.dtpPeriodo.BindearPropiedadControl = Nothing
        Me.dtpPeriodo.BindearPropiedadEntidad = Nothing
        Me.dtpPeriodo.CustomFormat = "MM/yyyy"
        Me.dtpPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodo.IsPK = False
        Me.dtpPeriodo.IsRequired = False
        Me.dtpPeriodo.Key = ""
        Me.dtpPeriodo.LabelAsoc = Nothing
        Me.dtpPeriodo.Location = New System.Drawing.Point(94, 33)
        Me.dtpPeriodo.Name = "dtpPeriodo"
        Me.dtpPeriodo.Size = New System.Drawing.Size(68, 20)
        Me.dtpPeriodo.TabIndex = 1
        Me.dtpPeriodo.Value = New Date(2010, 7, 1, 7, 44, 0, 0)
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.Location = New System.Drawing.Point(45, 37)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(43, 13)
        Me.lblPeriodo.TabIndex = 0
        Me.lblPeriodo.Text = "Periodo"
        '
        'btnConsultar
        '
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(228, 21)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 2
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 540)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(988, 22)
        Me.stsStado.TabIndex = 3
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(909, 17)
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
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.DocumentName = "Informe"
        Me.UltraGridPrintDocument1.Footer.TextCenter = ""
        Appearance69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance69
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
        'tbcDetalle
        '
        Me.tbcDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcDetalle.Controls.Add(Me.tbpPagos)
        Me.tbcDetalle.Controls.Add(Me.tbpClientes)
        Me.tbcDetalle.Location = New System.Drawing.Point(12, 133)
        Me.tbcDetalle.Name = "tbcDetalle"
        Me.tbcDetalle.SelectedIndex = 0
        Me.tbcDetalle.Size = New System.Drawing.Size(976, 404)
        Me.tbcDetalle.TabIndex = 2
        '
        'tbpPagos
        '
        Me.tbpPagos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpPagos.Controls.Add(Me.grbPagos)
        Me.tbpPagos.Location = New System.Drawing.Point(4, 22)
        Me.tbpPagos.Name = "tbpPagos"
        Me.tbpPagos.Size = New System.Drawing.Size(968, 378)
        Me.tbpPagos.TabIndex = 7
        Me.tbpPagos.Text = "Ordenes de Pagos"
        '
        'grbPagos
        '
        Me.grbPagos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPagos.Controls.Add(Me.chbTodosPagos)
        Me.grbPagos.Controls.Add(Me.ugdOrdenesPago)
        Me.grbPagos.Location = New System.Drawing.Point(6, 8)
        Me.grbPagos.Name = "grbPagos"
        Me.grbPagos.Size = New System.Drawing.Size(959, 367)
        Me.grbPagos.TabIndex = 0
        Me.grbPagos.TabStop = False
        '
        'chbTodosPagos
        '
        Me.chbTodosPagos.BindearPropiedadControl = Nothing
        Me.chbTodosPagos.BindearPropiedadEntidad = Nothing
        Me.chbTodosPagos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTodosPagos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTodosPagos.Image = My.Resources.Resources.ok_24
        Me.chbTodosPagos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbTodosPagos.IsPK = False
        Me.chbTodosPagos.IsRequired = False
        Me.chbTodosPagos.Key = Nothing
        Me.chbTodosPagos.LabelAsoc = Nothing
        Me.chbTodosPagos.Location = New System.Drawing.Point(6, 9)
        Me.chbTodosPagos.Name = "chbTodosPagos"
        Me.chbTodosPagos.Size = New System.Drawing.Size(130, 28)
        Me.chbTodosPagos.TabIndex = 0
        Me.chbTodosPagos.Text = "Chequear Todos"
        Me.chbTodosPagos.UseVisualStyleBackColor = True
        '
        'ugdOrdenesPago
        '
        Me.ugdOrdenesPago.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugdOrdenesPago.DataSource = Me.UltraDataSource5
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugdOrdenesPago.DisplayLayout.Appearance = Appearance15
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.Gray
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.TextHAlignAsString = "Left"
        UltraGridBand1.Header.Appearance = Appearance52
        UltraGridBand1.Header.Caption = "Ordenes de Pago"
        UltraGridBand1.HeaderVisible = True
        Me.ugdOrdenesPago.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugdOrdenesPago.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugdOrdenesPago.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ugdOrdenesPago.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugdOrdenesPago.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.ugdOrdenesPago.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugdOrdenesPago.DisplayLayout.GroupByBox.Prompt = "Arrastre una columna aquí para agrupar"
        Appearance75.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance75.BackColor2 = System.Drawing.SystemColors.Control
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance75.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugdOrdenesPago.DisplayLayout.GroupByBox.PromptAppearance = Appearance75
        Me.ugdOrdenesPago.DisplayLayout.MaxColScrollRegions = 1
        Me.ugdOrdenesPago.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugdOrdenesPago.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Highlight
        Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugdOrdenesPago.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.ugdOrdenesPago.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugdOrdenesPago.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ugdOrdenesPago.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Appearance55.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugdOrdenesPago.DisplayLayout.Override.CellAppearance = Appearance55
        Me.ugdOrdenesPago.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugdOrdenesPago.DisplayLayout.Override.CellPadding = 0
        Appearance54.BackColor = System.Drawing.SystemColors.Control
        Appearance54.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance54.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.BorderColor = System.Drawing.SystemColors.Window
        Me.ugdOrdenesPago.DisplayLayout.Override.GroupByRowAppearance = Appearance54
        Appearance3.TextHAlignAsString = "Left"
        Me.ugdOrdenesPago.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.ugdOrdenesPago.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugdOrdenesPago.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.ugdOrdenesPago.DisplayLayout.Override.RowAppearance = Appearance56
        Me.ugdOrdenesPago.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.ugdOrdenesPago.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Appearance1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugdOrdenesPago.DisplayLayout.Override.TemplateAddRowAppearance = Appearance1
        Me.ugdOrdenesPago.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugdOrdenesPago.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugdOrdenesPago.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugdOrdenesPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugdOrdenesPago.Location = New System.Drawing.Point(6, 43)
        Me.ugdOrdenesPago.Name = "ugdOrdenesPago"
        Me.ugdOrdenesPago.Size = New System.Drawing.Size(947, 318)
        Me.ugdOrdenesPago.TabIndex = 1
        Me.ugdOrdenesPago.Text = "Ordenes de Pago"
        '
        'tbpClientes
        '
        Me.tbpClientes.BackColor = System.Drawing.SystemColors.Control
        Me.tbpClientes.Controls.Add(Me.grbClientes)
        Me.tbpClientes.Location = New System.Drawing.Point(4, 22)
        Me.tbpClientes.Name = "tbpClientes"
        Me.tbpClientes.Size = New System.Drawing.Size(968, 378)
        Me.tbpClientes.TabIndex = 8
        Me.tbpClientes.Text = "Clientes"
        '
        'grbClientes
        '
        Me.grbClientes.Controls.Add(Me.ugdClientes)
        Me.grbClientes.Controls.Add(Me.chbTodosClientes)
        Me.grbClientes.Location = New System.Drawing.Point(6, 8)
        Me.grbClientes.Name = "grbClientes"
        Me.grbClientes.Size = New System.Drawing.Size(943, 380)
        Me.grbClientes.TabIndex = 3
        Me.grbClientes.TabStop = False
        '
        'ugdClientes
        '
        Me.ugdClientes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugdClientes.DisplayLayout.Appearance = Appearance39
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance57.BackColor2 = System.Drawing.Color.DarkGray
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.TextHAlignAsString = "Left"
        UltraGridBand2.Header.Appearance = Appearance57
        UltraGridBand2.Header.Caption = "Beneficiarios"
        UltraGridBand2.HeaderVisible = True
        Me.ugdClientes.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugdClientes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugdClientes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance58.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance58.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.BorderColor = System.Drawing.SystemColors.Window
        Me.ugdClientes.DisplayLayout.GroupByBox.Appearance = Appearance58
        Appearance61.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugdClientes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance61
        Me.ugdClientes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugdClientes.DisplayLayout.GroupByBox.Prompt = "Arrastre una columna aquí para agrupar"
        Appearance62.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance62.BackColor2 = System.Drawing.SystemColors.Control
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance62.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugdClientes.DisplayLayout.GroupByBox.PromptAppearance = Appearance62
        Me.ugdClientes.DisplayLayout.MaxColScrollRegions = 1
        Me.ugdClientes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugdClientes.DisplayLayout.Override.ActiveCellAppearance = Appearance64
        Appearance63.BackColor = System.Drawing.SystemColors.Highlight
        Appearance63.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugdClientes.DisplayLayout.Override.ActiveRowAppearance = Appearance63
        Me.ugdClientes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugdClientes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Me.ugdClientes.DisplayLayout.Override.CardAreaAppearance = Appearance37
        Appearance65.BorderColor = System.Drawing.Color.Silver
        Appearance65.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugdClientes.DisplayLayout.Override.CellAppearance = Appearance65
        Me.ugdClientes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugdClientes.DisplayLayout.Override.CellPadding = 0
        Appearance31.BackColor = System.Drawing.SystemColors.Control
        Appearance31.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance31.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.BorderColor = System.Drawing.SystemColors.Window
        Me.ugdClientes.DisplayLayout.Override.GroupByRowAppearance = Appearance31
        Appearance22.TextHAlignAsString = "Center"
        Me.ugdClientes.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.ugdClientes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugdClientes.DisplayLayout.Override.HeaderPlacement = Infragistics.Win.UltraWinGrid.HeaderPlacement.FixedOnTop
        Me.ugdClientes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.ugdClientes.DisplayLayout.Override.RowAppearance = Appearance18
        Me.ugdClientes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.ugdClientes.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugdClientes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
        Me.ugdClientes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugdClientes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugdClientes.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugdClientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugdClientes.Location = New System.Drawing.Point(6, 43)
        Me.ugdClientes.Name = "ugdClientes"
        Me.ugdClientes.Size = New System.Drawing.Size(931, 331)
        Me.ugdClientes.TabIndex = 18
        Me.ugdClientes.Text = "Beneficiarios"
        '
        'chbTodosClientes
        '
        Me.chbTodosClientes.BindearPropiedadControl = Nothing
        Me.chbTodosClientes.BindearPropiedadEntidad = Nothing
        Me.chbTodosClientes.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTodosClientes.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTodosClientes.Image = My.Resources.Resources.ok_24
        Me.chbTodosClientes.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbTodosClientes.IsPK = False
        Me.chbTodosClientes.IsRequired = False
        Me.chbTodosClientes.Key = Nothing
        Me.chbTodosClientes.LabelAsoc = Nothing
        Me.chbTodosClientes.Location = New System.Drawing.Point(6, 9)
        Me.chbTodosClientes.Name = "chbTodosClientes"
        Me.chbTodosClientes.Size = New System.Drawing.Size(130, 28)
        Me.chbTodosClientes.TabIndex = 17
        Me.chbTodosClientes.Text = "Chequear Todos"
        Me.chbTodosClientes.UseVisualStyleBackColor = True
        '
        'grbDatosModificables
        '
        Me.grbDatosModificables.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbDatosModificables.Controls.Add(Me.GroupBox1)
        Me.grbDatosModificables.Controls.Add(Me.txtFirmante)
        Me.grbDatosModificables.Controls.Add(Me.lblFechaAcreditacionDiasOtros)
        Me.grbDatosModificables.Controls.Add(Me.dtpFechaAcreditacionOtros)
        Me.grbDatosModificables.Controls.Add(Me.lblFechaAcreditacionOtros)
        Me.grbDatosModificables.Controls.Add(Me.lblFirmante)
        Me.grbDatosModificables.Controls.Add(Me.lblFechaAcreditacionDiasMacro)
        Me.grbDatosModificables.Controls.Add(Me.dtpFechaAcreditacionMacro)
        Me.grbDatosModificables.Controls.Add(Me.lblFechaAcreditacionMacro)
        Me.grbDatosModificables.Location = New System.Drawing.Point(447, 38)
        Me.grbDatosModificables.Name = "grbDatosModificables"
        Me.grbDatosModificables.Size = New System.Drawing.Size(537, 89)
        Me.grbDatosModificables.TabIndex = 1
        Me.grbDatosModificables.TabStop = False
        Me.grbDatosModificables.Text = "Datos Modificables"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbSaldoCtaCte)
        Me.GroupBox1.Controls.Add(Me.rbSaldo)
        Me.GroupBox1.Location = New System.Drawing.Point(277, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(233, 36)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Saldo"
        '
        'rbSaldoCtaCte
        '
        Me.rbSaldoCtaCte.AutoSize = True
        Me.rbSaldoCtaCte.Checked = True
        Me.rbSaldoCtaCte.Location = New System.Drawing.Point(110, 14)
        Me.rbSaldoCtaCte.Name = "rbSaldoCtaCte"
        Me.rbSaldoCtaCte.Size = New System.Drawing.Size(117, 17)
        Me.rbSaldoCtaCte.TabIndex = 0
        Me.rbSaldoCtaCte.TabStop = True
        Me.rbSaldoCtaCte.Text = "Pendiente Cta. Cte."
        Me.rbSaldoCtaCte.UseVisualStyleBackColor = True
        '
        'rbSaldo
        '
        Me.rbSaldo.AutoSize = True
        Me.rbSaldo.Location = New System.Drawing.Point(6, 14)
        Me.rbSaldo.Name = "rbSaldo"
        Me.rbSaldo.Size = New System.Drawing.Size(88, 17)
        Me.rbSaldo.TabIndex = 0
        Me.rbSaldo.Text = "Comprobante"
        Me.rbSaldo.UseVisualStyleBackColor = True
        '
        'txtFirmante
        '
        Me.txtFirmante.BindearPropiedadControl = ""
        Me.txtFirmante.BindearPropiedadEntidad = ""
        Me.txtFirmante.ForeColorFocus = System.Drawing.Color.Red
        Me.txtFirmante.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtFirmante.Formato = "N2"
        Me.txtFirmante.IsDecimal = False
        Me.txtFirmante.IsNumber = False
        Me.txtFirmante.IsPK = False
        Me.txtFirmante.IsRequired = False
        Me.txtFirmante.Key = ""
        Me.txtFirmante.LabelAsoc = Me.lblFirmante
        Me.txtFirmante.Location = New System.Drawing.Point(149, 52)
        Me.txtFirmante.MaxLength = 12
        Me.txtFirmante.Name = "txtFirmante"
        Me.txtFirmante.Size = New System.Drawing.Size(95, 20)
        Me.txtFirmante.TabIndex = 8
        '
        'lblFirmante
        '
        Me.lblFirmante.AutoSize = True
        Me.lblFirmante.Location = New System.Drawing.Point(94, 56)
        Me.lblFirmante.Name = "lblFirmante"
        Me.lblFirmante.Size = New System.Drawing.Size(47, 13)
        Me.lblFirmante.TabIndex = 6
        Me.lblFirmante.Text = "Firmante"
        '
        'lblFechaAcreditacionDiasOtros
        '
        Me.lblFechaAcreditacionDiasOtros.AutoSize = True
        Me.lblFechaAcreditacionDiasOtros.Location = New System.Drawing.Point(392, 11)
        Me.lblFechaAcreditacionDiasOtros.Name = "lblFechaAcreditacionDiasOtros"
        Me.lblFechaAcreditacionDiasOtros.Size = New System.Drawing.Size(77, 13)
        Me.lblFechaAcreditacionDiasOtros.TabIndex = 5
        Me.lblFechaAcreditacionDiasOtros.Text = "(3 dias habiles)"
        '
        'dtpFechaAcreditacionOtros
        '
        Me.dtpFechaAcreditacionOtros.BindearPropiedadControl = Nothing
        Me.dtpFechaAcreditacionOtros.BindearPropiedadEntidad = Nothing
        Me.dtpFechaAcreditacionOtros.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaAcreditacionOtros.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaAcreditacionOtros.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaAcreditacionOtros.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaAcreditacionOtros.IsPK = False
        Me.dtpFechaAcreditacionOtros.IsRequired = False
        Me.dtpFechaAcreditacionOtros.Key = ""
        Me.dtpFechaAcreditacionOtros.LabelAsoc = Me.lblFechaAcreditacionOtros
        Me.dtpFechaAcreditacionOtros.Location = New System.Drawing.Point(392, 27)
        Me.dtpFechaAcreditacionOtros.Name = "dtpFechaAcreditacionOtros"
        Me.dtpFechaAcreditacionOtros.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaAcreditacionOtros.TabIndex = 4
        '
        'lblFechaAcreditacionOtros
        '
        Me.lblFechaAcreditacionOtros.AutoSize = True
        Me.lblFechaAcreditacionOtros.Location = New System.Drawing.Point(279, 31)
        Me.lblFechaAcreditacionOtros.Name = "lblFechaAcreditacionOtros"
        Me.lblFechaAcreditacionOtros.Size = New System.Drawing.Size(110, 13)
        Me.lblFechaAcreditacionOtros.TabIndex = 3
        Me.lblFechaAcreditacionOtros.Text = "Acredit. Otros Bancos"
        '
        'lblFechaAcreditacionDiasMacro
        '
        Me.lblFechaAcreditacionDiasMacro.AutoSize = True
        Me.lblFechaAcreditacionDiasMacro.Location = New System.Drawing.Point(146, 11)
        Me.lblFechaAcreditacionDiasMacro.Name = "lblFechaAcreditacionDiasMacro"
        Me.lblFechaAcreditacionDiasMacro.Size = New System.Drawing.Size(77, 13)
        Me.lblFechaAcreditacionDiasMacro.TabIndex = 2
        Me.lblFechaAcreditacionDiasMacro.Text = "(2 dias habiles)"
        '
        'dtpFechaAcreditacionMacro
        '
        Me.dtpFechaAcreditacionMacro.BindearPropiedadControl = Nothing
        Me.dtpFechaAcreditacionMacro.BindearPropiedadEntidad = Nothing
        Me.dtpFechaAcreditacionMacro.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaAcreditacionMacro.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaAcreditacionMacro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaAcreditacionMacro.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaAcreditacionMacro.IsPK = False
        Me.dtpFechaAcreditacionMacro.IsRequired = False
        Me.dtpFechaAcreditacionMacro.Key = ""
        Me.dtpFechaAcreditacionMacro.LabelAsoc = Me.lblFechaAcreditacionMacro
        Me.dtpFechaAcreditacionMacro.Location = New System.Drawing.Point(149, 27)
        Me.dtpFechaAcreditacionMacro.Name = "dtpFechaAcreditacionMacro"
        Me.dtpFechaAcreditacionMacro.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaAcreditacionMacro.TabIndex = 1
        '
        'lblFechaAcreditacionMacro
        '
        Me.lblFechaAcreditacionMacro.AutoSize = True
        Me.lblFechaAcreditacionMacro.Location = New System.Drawing.Point(33, 31)
        Me.lblFechaAcreditacionMacro.Name = "lblFechaAcreditacionMacro"
        Me.lblFechaAcreditacionMacro.Size = New System.Drawing.Size(110, 13)
        Me.lblFechaAcreditacionMacro.TabIndex = 0
        Me.lblFechaAcreditacionMacro.Text = "Acredit. Banco Macro"
        '
        'GenerarPagosAInversionistas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(988, 562)
        Me.Controls.Add(Me.grbDatosModificables)
        Me.Controls.Add(Me.tbcDetalle)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "GenerarPagosAInversionistas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generar Archivos de Pagos a Inversionistas"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        CType(Me.UltraDataSource5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcDetalle.ResumeLayout(False)
        Me.tbpPagos.ResumeLayout(False)
        Me.grbPagos.ResumeLayout(False)
        CType(Me.ugdOrdenesPago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpClientes.ResumeLayout(False)
        Me.grbClientes.ResumeLayout(False)
        CType(Me.ugdClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbDatosModificables.ResumeLayout(False)
        Me.grbDatosModificables.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents tss3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbGenerar As System.Windows.Forms.ToolStripButton
    Private WithEvents tss4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents dtpPeriodo As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblPeriodo As Brivitia.Controles.Label
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents UltraDataSource5 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Private WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tss2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents tbcDetalle As System.Windows.Forms.TabControl
    Friend WithEvents tbpPagos As System.Windows.Forms.TabPage
    Friend WithEvents grbPagos As System.Windows.Forms.GroupBox
    Friend WithEvents chbTodosPagos As Brivitia.Controles.CheckBox
    Friend WithEvents ugdOrdenesPago As Brivitia.Win.UltraGridEditable
    Friend WithEvents tbpClientes As System.Windows.Forms.TabPage
    Friend WithEvents grbClientes As System.Windows.Forms.GroupBox
    Friend WithEvents ugdClientes As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents chbTodosClientes As Brivitia.Controles.CheckBox
    Friend WithEvents grbDatosModificables As System.Windows.Forms.GroupBox
    Friend WithEvents dtpFechaAcreditacionMacro As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaAcreditacionMacro As Brivitia.Controles.Label
    Friend WithEvents lblFechaAcreditacionDiasMacro As Brivitia.Controles.Label
    Friend WithEvents lblFirmante As Brivitia.Controles.Label
    Friend WithEvents dtpFechaAcreditacionOtros As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaAcreditacionOtros As Brivitia.Controles.Label
    Friend WithEvents lblFechaAcreditacionDiasOtros As Brivitia.Controles.Label
    Friend WithEvents txtFirmante As Brivitia.Controles.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSaldoCtaCte As System.Windows.Forms.RadioButton
    Friend WithEvents rbSaldo As System.Windows.Forms.RadioButton
    Friend WithEvents chbTomaFoto As Brivitia.Controles.CheckBox

End Class
