Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfPromesasDePagosPeriodos
    Inherits BaseForm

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
        Me.components = New System.ComponentModel.Container
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand19 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim Localidad As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Localidad")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Patente")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Titular")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Periodos")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("idPromesaDePago")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("idDato")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ver", 0)
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfPromesasDePagosPeriodos))
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.stsStado = New System.Windows.Forms.StatusStrip
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.grbFiltros = New System.Windows.Forms.GroupBox
        Me.cmbTipoDePromesa = New Brivitia.Controles.ComboBox
        Me.chbTipoDePromesa = New Brivitia.Controles.CheckBox
        Me.chbLocalidad = New Brivitia.Controles.CheckBox
        Me.cmbLocalidad = New Brivitia.Controles.ComboBox
        Me.cmbUsuarios = New Brivitia.Controles.ComboBox
        Me.txtNroCuota = New Brivitia.Controles.TextBox
        Me.txtPeriodo = New Brivitia.Controles.TextBox
        Me.cmbEstadoCuota = New Brivitia.Controles.ComboBox
        Me.chbCuota = New Brivitia.Controles.CheckBox
        Me.chbPeriodo = New Brivitia.Controles.CheckBox
        Me.lblFechaDe = New Brivitia.Controles.Label
        Me.rbPromesa = New System.Windows.Forms.RadioButton
        Me.rbCuota = New System.Windows.Forms.RadioButton
        Me.chkMesCompleto = New Brivitia.Controles.CheckBox
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker
        Me.lblHasta = New Brivitia.Controles.Label
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker
        Me.lblDesde = New Brivitia.Controles.Label
        Me.chkExpandAll = New System.Windows.Forms.CheckBox
        Me.chbNombreUsuario = New Brivitia.Controles.CheckBox
        Me.btnConsultar = New Brivitia.Controles.Button
        Me.chbNroCuota = New Brivitia.Controles.CheckBox
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsStado.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.DocumentName = "Informe"
        Me.UltraGridPrintDocument1.Footer.TextCenter = ""
        Me.UltraGridPrintDocument1.Grid = Me.ugDetalle
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance25
        Me.UltraGridPrintDocument1.Header.BorderSides = CType(System.Windows.Forms.Border3DSide.Bottom, System.Windows.Forms.Border3DSide)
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
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance26
        Localidad.Header.VisiblePosition = 1
        Localidad.Width = 120
        UltraGridColumn1.Header.VisiblePosition = 2
        UltraGridColumn1.Width = 80
        UltraGridColumn2.Header.VisiblePosition = 3
        UltraGridColumn2.Width = 230
        UltraGridColumn3.Header.Caption = "Periodo(s)"
        UltraGridColumn3.Header.VisiblePosition = 4
        UltraGridColumn3.Width = 361
        UltraGridColumn4.Header.VisiblePosition = 5
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.VisiblePosition = 6
        UltraGridColumn5.Hidden = True
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor2 = System.Drawing.SystemColors.ScrollBar
        Appearance15.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance15.TextHAlignAsString = "Center"
        UltraGridColumn6.CellAppearance = Appearance15
        Appearance16.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        UltraGridColumn6.CellButtonAppearance = Appearance16
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn6.Width = 30
        UltraGridBand19.Columns.AddRange(New Object() {Localidad, UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand19)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor2 = System.Drawing.Color.Silver
        Appearance1.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance1.TextHAlignAsString = "Center"
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance2.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aquí para agrupar."
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.ugDetalle.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance7
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        Appearance9.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance10
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(12, 157)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(831, 356)
        Me.ugDetalle.TabIndex = 1
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 516)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(843, 22)
        Me.stsStado.TabIndex = 2
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(764, 17)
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
        'grbFiltros
        '
        Me.grbFiltros.Controls.Add(Me.cmbTipoDePromesa)
        Me.grbFiltros.Controls.Add(Me.chbTipoDePromesa)
        Me.grbFiltros.Controls.Add(Me.chbLocalidad)
        Me.grbFiltros.Controls.Add(Me.cmbLocalidad)
        Me.grbFiltros.Controls.Add(Me.cmbUsuarios)
        Me.grbFiltros.Controls.Add(Me.txtNroCuota)
        Me.grbFiltros.Controls.Add(Me.txtPeriodo)
        Me.grbFiltros.Controls.Add(Me.cmbEstadoCuota)
        Me.grbFiltros.Controls.Add(Me.chbCuota)
        Me.grbFiltros.Controls.Add(Me.chbPeriodo)
        Me.grbFiltros.Controls.Add(Me.lblFechaDe)
        Me.grbFiltros.Controls.Add(Me.rbPromesa)
        Me.grbFiltros.Controls.Add(Me.rbCuota)
        Me.grbFiltros.Controls.Add(Me.chkMesCompleto)
        Me.grbFiltros.Controls.Add(Me.dtpHasta)
        Me.grbFiltros.Controls.Add(Me.dtpDesde)
        Me.grbFiltros.Controls.Add(Me.lblHasta)
        Me.grbFiltros.Controls.Add(Me.lblDesde)
        Me.grbFiltros.Controls.Add(Me.chkExpandAll)
        Me.grbFiltros.Controls.Add(Me.chbNombreUsuario)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Controls.Add(Me.chbNroCuota)
        Me.grbFiltros.Location = New System.Drawing.Point(12, 32)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(820, 119)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
        '
        'cmbTipoDePromesa
        '
        Me.cmbTipoDePromesa.BindearPropiedadControl = Nothing
        Me.cmbTipoDePromesa.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDePromesa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDePromesa.Enabled = False
        Me.cmbTipoDePromesa.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDePromesa.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDePromesa.FormattingEnabled = True
        Me.cmbTipoDePromesa.IsPK = False
        Me.cmbTipoDePromesa.IsRequired = False
        Me.cmbTipoDePromesa.Key = Nothing
        Me.cmbTipoDePromesa.LabelAsoc = Nothing
        Me.cmbTipoDePromesa.Location = New System.Drawing.Point(566, 82)
        Me.cmbTipoDePromesa.Name = "cmbTipoDePromesa"
        Me.cmbTipoDePromesa.Size = New System.Drawing.Size(124, 21)
        Me.cmbTipoDePromesa.TabIndex = 26
        '
        'chbTipoDePromesa
        '
        Me.chbTipoDePromesa.AutoSize = True
        Me.chbTipoDePromesa.BindearPropiedadControl = Nothing
        Me.chbTipoDePromesa.BindearPropiedadEntidad = Nothing
        Me.chbTipoDePromesa.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTipoDePromesa.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTipoDePromesa.IsPK = False
        Me.chbTipoDePromesa.IsRequired = False
        Me.chbTipoDePromesa.Key = Nothing
        Me.chbTipoDePromesa.LabelAsoc = Nothing
        Me.chbTipoDePromesa.Location = New System.Drawing.Point(472, 85)
        Me.chbTipoDePromesa.Name = "chbTipoDePromesa"
        Me.chbTipoDePromesa.Size = New System.Drawing.Size(88, 17)
        Me.chbTipoDePromesa.TabIndex = 25
        Me.chbTipoDePromesa.Text = "TipoPromesa"
        Me.chbTipoDePromesa.UseVisualStyleBackColor = True
        '
        'chbLocalidad
        '
        Me.chbLocalidad.AutoSize = True
        Me.chbLocalidad.BindearPropiedadControl = Nothing
        Me.chbLocalidad.BindearPropiedadEntidad = Nothing
        Me.chbLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.chbLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbLocalidad.IsPK = False
        Me.chbLocalidad.IsRequired = False
        Me.chbLocalidad.Key = Nothing
        Me.chbLocalidad.LabelAsoc = Nothing
        Me.chbLocalidad.Location = New System.Drawing.Point(474, 22)
        Me.chbLocalidad.Name = "chbLocalidad"
        Me.chbLocalidad.Size = New System.Drawing.Size(72, 17)
        Me.chbLocalidad.TabIndex = 23
        Me.chbLocalidad.Text = "Localidad"
        Me.chbLocalidad.UseVisualStyleBackColor = True
        '
        'cmbLocalidad
        '
        Me.cmbLocalidad.BindearPropiedadControl = "SelectedValue"
        Me.cmbLocalidad.BindearPropiedadEntidad = "Localidad.IdLocalidad"
        Me.cmbLocalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocalidad.Enabled = False
        Me.cmbLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbLocalidad.FormattingEnabled = True
        Me.cmbLocalidad.IsPK = False
        Me.cmbLocalidad.IsRequired = True
        Me.cmbLocalidad.Key = Nothing
        Me.cmbLocalidad.LabelAsoc = Nothing
        Me.cmbLocalidad.Location = New System.Drawing.Point(546, 19)
        Me.cmbLocalidad.Name = "cmbLocalidad"
        Me.cmbLocalidad.Size = New System.Drawing.Size(144, 21)
        Me.cmbLocalidad.TabIndex = 18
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
        Me.cmbUsuarios.Location = New System.Drawing.Point(97, 81)
        Me.cmbUsuarios.Name = "cmbUsuarios"
        Me.cmbUsuarios.Size = New System.Drawing.Size(144, 21)
        Me.cmbUsuarios.TabIndex = 13
        '
        'txtNroCuota
        '
        Me.txtNroCuota.BindearPropiedadControl = ""
        Me.txtNroCuota.BindearPropiedadEntidad = ""
        Me.txtNroCuota.Enabled = False
        Me.txtNroCuota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNroCuota.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroCuota.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroCuota.Formato = ""
        Me.txtNroCuota.IsDecimal = False
        Me.txtNroCuota.IsNumber = True
        Me.txtNroCuota.IsPK = False
        Me.txtNroCuota.IsRequired = False
        Me.txtNroCuota.Key = ""
        Me.txtNroCuota.LabelAsoc = Nothing
        Me.txtNroCuota.Location = New System.Drawing.Point(367, 50)
        Me.txtNroCuota.MaxLength = 10
        Me.txtNroCuota.Name = "txtNroCuota"
        Me.txtNroCuota.Size = New System.Drawing.Size(84, 20)
        Me.txtNroCuota.TabIndex = 11
        '
        'txtPeriodo
        '
        Me.txtPeriodo.BindearPropiedadControl = ""
        Me.txtPeriodo.BindearPropiedadEntidad = ""
        Me.txtPeriodo.Enabled = False
        Me.txtPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPeriodo.Formato = ""
        Me.txtPeriodo.IsDecimal = False
        Me.txtPeriodo.IsNumber = False
        Me.txtPeriodo.IsPK = False
        Me.txtPeriodo.IsRequired = False
        Me.txtPeriodo.Key = ""
        Me.txtPeriodo.LabelAsoc = Nothing
        Me.txtPeriodo.Location = New System.Drawing.Point(367, 80)
        Me.txtPeriodo.MaxLength = 10
        Me.txtPeriodo.Name = "txtPeriodo"
        Me.txtPeriodo.Size = New System.Drawing.Size(84, 20)
        Me.txtPeriodo.TabIndex = 15
        '
        'cmbEstadoCuota
        '
        Me.cmbEstadoCuota.BindearPropiedadControl = Nothing
        Me.cmbEstadoCuota.BindearPropiedadEntidad = Nothing
        Me.cmbEstadoCuota.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstadoCuota.Enabled = False
        Me.cmbEstadoCuota.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbEstadoCuota.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbEstadoCuota.FormattingEnabled = True
        Me.cmbEstadoCuota.IsPK = False
        Me.cmbEstadoCuota.IsRequired = False
        Me.cmbEstadoCuota.Key = Nothing
        Me.cmbEstadoCuota.LabelAsoc = Nothing
        Me.cmbEstadoCuota.Location = New System.Drawing.Point(97, 51)
        Me.cmbEstadoCuota.Name = "cmbEstadoCuota"
        Me.cmbEstadoCuota.Size = New System.Drawing.Size(144, 21)
        Me.cmbEstadoCuota.TabIndex = 9
        '
        'chbCuota
        '
        Me.chbCuota.AutoSize = True
        Me.chbCuota.BindearPropiedadControl = Nothing
        Me.chbCuota.BindearPropiedadEntidad = Nothing
        Me.chbCuota.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCuota.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCuota.IsPK = False
        Me.chbCuota.IsRequired = False
        Me.chbCuota.Key = Nothing
        Me.chbCuota.LabelAsoc = Nothing
        Me.chbCuota.Location = New System.Drawing.Point(14, 53)
        Me.chbCuota.Name = "chbCuota"
        Me.chbCuota.Size = New System.Drawing.Size(54, 17)
        Me.chbCuota.TabIndex = 8
        Me.chbCuota.Text = "Cuota"
        Me.chbCuota.UseVisualStyleBackColor = True
        '
        'chbPeriodo
        '
        Me.chbPeriodo.AutoSize = True
        Me.chbPeriodo.BindearPropiedadControl = Nothing
        Me.chbPeriodo.BindearPropiedadEntidad = Nothing
        Me.chbPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPeriodo.IsPK = False
        Me.chbPeriodo.IsRequired = False
        Me.chbPeriodo.Key = Nothing
        Me.chbPeriodo.LabelAsoc = Nothing
        Me.chbPeriodo.Location = New System.Drawing.Point(284, 82)
        Me.chbPeriodo.Name = "chbPeriodo"
        Me.chbPeriodo.Size = New System.Drawing.Size(62, 17)
        Me.chbPeriodo.TabIndex = 14
        Me.chbPeriodo.Text = "Periodo"
        Me.chbPeriodo.UseVisualStyleBackColor = True
        '
        'lblFechaDe
        '
        Me.lblFechaDe.AutoSize = True
        Me.lblFechaDe.Location = New System.Drawing.Point(479, 57)
        Me.lblFechaDe.Name = "lblFechaDe"
        Me.lblFechaDe.Size = New System.Drawing.Size(83, 13)
        Me.lblFechaDe.TabIndex = 5
        Me.lblFechaDe.Text = "Fecha de Cuota"
        Me.lblFechaDe.Visible = False
        '
        'rbPromesa
        '
        Me.rbPromesa.AutoSize = True
        Me.rbPromesa.Checked = True
        Me.rbPromesa.Location = New System.Drawing.Point(568, 55)
        Me.rbPromesa.Name = "rbPromesa"
        Me.rbPromesa.Size = New System.Drawing.Size(72, 17)
        Me.rbPromesa.TabIndex = 6
        Me.rbPromesa.TabStop = True
        Me.rbPromesa.Text = "Prometida"
        Me.rbPromesa.UseVisualStyleBackColor = True
        Me.rbPromesa.Visible = False
        '
        'rbCuota
        '
        Me.rbCuota.AutoSize = True
        Me.rbCuota.Location = New System.Drawing.Point(646, 55)
        Me.rbCuota.Name = "rbCuota"
        Me.rbCuota.Size = New System.Drawing.Size(50, 17)
        Me.rbCuota.TabIndex = 7
        Me.rbCuota.Text = "Pago"
        Me.rbCuota.UseVisualStyleBackColor = True
        Me.rbCuota.Visible = False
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
        'chkExpandAll
        '
        Me.chkExpandAll.Location = New System.Drawing.Point(718, 74)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(96, 20)
        Me.chkExpandAll.TabIndex = 17
        Me.chkExpandAll.Text = "Expandir todo"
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
        Me.chbNombreUsuario.Location = New System.Drawing.Point(14, 83)
        Me.chbNombreUsuario.Name = "chbNombreUsuario"
        Me.chbNombreUsuario.Size = New System.Drawing.Size(62, 17)
        Me.chbNombreUsuario.TabIndex = 12
        Me.chbNombreUsuario.Text = "Usuario"
        Me.chbNombreUsuario.UseVisualStyleBackColor = True
        '
        'btnConsultar
        '
        Me.btnConsultar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConsultar.Image = CType(resources.GetObject("btnConsultar.Image"), System.Drawing.Image)
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(714, 19)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 16
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'chbNroCuota
        '
        Me.chbNroCuota.AutoSize = True
        Me.chbNroCuota.BindearPropiedadControl = Nothing
        Me.chbNroCuota.BindearPropiedadEntidad = Nothing
        Me.chbNroCuota.ForeColorFocus = System.Drawing.Color.Red
        Me.chbNroCuota.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbNroCuota.IsPK = False
        Me.chbNroCuota.IsRequired = False
        Me.chbNroCuota.Key = Nothing
        Me.chbNroCuota.LabelAsoc = Nothing
        Me.chbNroCuota.Location = New System.Drawing.Point(284, 53)
        Me.chbNroCuota.Name = "chbNroCuota"
        Me.chbNroCuota.Size = New System.Drawing.Size(74, 17)
        Me.chbNroCuota.TabIndex = 10
        Me.chbNroCuota.Text = "Nro Cuota"
        Me.chbNroCuota.UseVisualStyleBackColor = True
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.toolStripSeparator3, Me.tsddExportar, Me.ToolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(843, 29)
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
        'InfPromesasDePagosPeriodos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(843, 538)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "InfPromesasDePagosPeriodos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Promesas De Pagos Activas por Periodos"
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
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
    Friend WithEvents chbNombreUsuario As Brivitia.Controles.CheckBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents chbNroCuota As Brivitia.Controles.CheckBox
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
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
    Friend WithEvents chbPeriodo As Brivitia.Controles.CheckBox
    Friend WithEvents cmbEstadoCuota As Brivitia.Controles.ComboBox
    Friend WithEvents chbCuota As Brivitia.Controles.CheckBox
    Friend WithEvents txtPeriodo As Brivitia.Controles.TextBox
    Friend WithEvents txtNroCuota As Brivitia.Controles.TextBox
    Friend WithEvents cmbUsuarios As Brivitia.Controles.ComboBox
    Friend WithEvents cmbLocalidad As Brivitia.Controles.ComboBox
    Friend WithEvents chbLocalidad As Brivitia.Controles.CheckBox
    Friend WithEvents cmbTipoDePromesa As Brivitia.Controles.ComboBox
    Friend WithEvents chbTipoDePromesa As Brivitia.Controles.CheckBox
End Class
End Namespace
