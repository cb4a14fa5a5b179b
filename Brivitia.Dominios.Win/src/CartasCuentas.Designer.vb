Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CartasCuentas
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Check", 0)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CartasCuentas))
        Me.lblCarta = New Brivitia.Controles.Label()
        Me.cmbTipoCarta = New Brivitia.Controles.ComboBox()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tsbEmitirCartas = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tslInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.chbTodos = New Brivitia.Controles.CheckBox()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grbInmobiliario = New System.Windows.Forms.GroupBox()
        Me.txtDeuda = New System.Windows.Forms.TextBox()
        Me.cmbFiltrosPeriodos = New Brivitia.Controles.ComboBox()
        Me.chbDeuda = New System.Windows.Forms.CheckBox()
        Me.txtLocalidad = New System.Windows.Forms.TextBox()
        Me.chbLocalidad = New System.Windows.Forms.CheckBox()
        Me.txtCUIT = New System.Windows.Forms.TextBox()
        Me.chbCUIT = New System.Windows.Forms.CheckBox()
        Me.cmbEnvio = New Brivitia.Controles.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbLocalidades = New Brivitia.Controles.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbTipoCuenta = New Brivitia.Controles.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.txtTitular = New System.Windows.Forms.TextBox()
        Me.chbInfractor = New System.Windows.Forms.CheckBox()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.chbFecha = New System.Windows.Forms.CheckBox()
        Me.txtCuenta = New System.Windows.Forms.TextBox()
        Me.chbRebeldia = New System.Windows.Forms.CheckBox()
        Me.dtpFechaHasta = New Brivitia.Controles.DateTimePicker()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker()
        Me.tstBarra.SuspendLayout
        Me.StatusStrip1.SuspendLayout
        CType(Me.ugDetalle,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupBox1.SuspendLayout
        Me.grbInmobiliario.SuspendLayout
        Me.SuspendLayout
        '
        'lblCarta
        '
        Me.lblCarta.AutoSize = true
        Me.lblCarta.Location = New System.Drawing.Point(491, 22)
        Me.lblCarta.Name = "lblCarta"
        Me.lblCarta.Size = New System.Drawing.Size(32, 13)
        Me.lblCarta.TabIndex = 15
        Me.lblCarta.Text = "Carta"
        '
        'cmbTipoCarta
        '
        Me.cmbTipoCarta.BindearPropiedadControl = Nothing
        Me.cmbTipoCarta.BindearPropiedadEntidad = Nothing
        Me.cmbTipoCarta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCarta.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoCarta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoCarta.FormattingEnabled = true
        Me.cmbTipoCarta.IsPK = false
        Me.cmbTipoCarta.IsRequired = false
        Me.cmbTipoCarta.Key = Nothing
        Me.cmbTipoCarta.LabelAsoc = Nothing
        Me.cmbTipoCarta.Location = New System.Drawing.Point(529, 19)
        Me.cmbTipoCarta.Name = "cmbTipoCarta"
        Me.cmbTipoCarta.Size = New System.Drawing.Size(155, 21)
        Me.cmbTipoCarta.TabIndex = 2
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = true
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tsbEmitirCartas, Me.toolStripSeparator3, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(982, 29)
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
        'tsbEmitirCartas
        '
        Me.tsbEmitirCartas.Image = My.Resources.Resources.document_new
        Me.tsbEmitirCartas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEmitirCartas.Name = "tsbEmitirCartas"
        Me.tsbEmitirCartas.Size = New System.Drawing.Size(100, 26)
        Me.tsbEmitirCartas.Text = "Emitir Cartas"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 575)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(982, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tslInfo
        '
        Me.tslInfo.Name = "tslInfo"
        Me.tslInfo.Size = New System.Drawing.Size(967, 17)
        Me.tslInfo.Spring = true
        Me.tslInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chbTodos
        '
        Me.chbTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.chbTodos.BindearPropiedadControl = Nothing
        Me.chbTodos.BindearPropiedadEntidad = Nothing
        Me.chbTodos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTodos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTodos.Image = My.Resources.Resources.ok_24
        Me.chbTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbTodos.IsPK = false
        Me.chbTodos.IsRequired = false
        Me.chbTodos.Key = Nothing
        Me.chbTodos.LabelAsoc = Nothing
        Me.chbTodos.Location = New System.Drawing.Point(12, 554)
        Me.chbTodos.Name = "chbTodos"
        Me.chbTodos.Size = New System.Drawing.Size(119, 26)
        Me.chbTodos.TabIndex = 2
        Me.chbTodos.Text = "Chequear todos"
        Me.chbTodos.UseVisualStyleBackColor = true
        '
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.ColHeaderLines = 2
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn1.Width = 27
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1})
        UltraGridBand1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand1.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aquí para agrupar."
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Me.ugDetalle.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.ugDetalle.DisplayLayout.Override.FilterUIType = CType(2, Infragistics.Win.UltraWinGrid.FilterUIType)
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = CType(2, Infragistics.Win.HeaderStyle)
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance11
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(12, 185)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(952, 373)
        Me.ugDetalle.TabIndex = 1
        Me.ugDetalle.Text = "UltraGrid1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.grbInmobiliario)
        Me.GroupBox1.Controls.Add(Me.cmbEnvio)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbLocalidades)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cmbTipoCuenta)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.btnConsultar)
        Me.GroupBox1.Controls.Add(Me.lblCarta)
        Me.GroupBox1.Controls.Add(Me.txtTitular)
        Me.GroupBox1.Controls.Add(Me.chbInfractor)
        Me.GroupBox1.Controls.Add(Me.cmbTipoCarta)
        Me.GroupBox1.Controls.Add(Me.chkExpandAll)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chbFecha)
        Me.GroupBox1.Controls.Add(Me.txtCuenta)
        Me.GroupBox1.Controls.Add(Me.chbRebeldia)
        Me.GroupBox1.Controls.Add(Me.dtpFechaHasta)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpFechaDesde)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(959, 147)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Filtros"
        '
        'grbInmobiliario
        '
        Me.grbInmobiliario.Controls.Add(Me.txtDeuda)
        Me.grbInmobiliario.Controls.Add(Me.cmbFiltrosPeriodos)
        Me.grbInmobiliario.Controls.Add(Me.chbDeuda)
        Me.grbInmobiliario.Controls.Add(Me.txtLocalidad)
        Me.grbInmobiliario.Controls.Add(Me.chbLocalidad)
        Me.grbInmobiliario.Controls.Add(Me.txtCUIT)
        Me.grbInmobiliario.Controls.Add(Me.chbCUIT)
        Me.grbInmobiliario.Location = New System.Drawing.Point(21, 89)
        Me.grbInmobiliario.Name = "grbInmobiliario"
        Me.grbInmobiliario.Size = New System.Drawing.Size(918, 52)
        Me.grbInmobiliario.TabIndex = 56
        Me.grbInmobiliario.TabStop = false
        Me.grbInmobiliario.Text = "Inmobiliario"
        '
        'txtDeuda
        '
        Me.txtDeuda.Enabled = false
        Me.txtDeuda.Location = New System.Drawing.Point(147, 21)
        Me.txtDeuda.Name = "txtDeuda"
        Me.txtDeuda.Size = New System.Drawing.Size(85, 20)
        Me.txtDeuda.TabIndex = 65
        Me.txtDeuda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbFiltrosPeriodos
        '
        Me.cmbFiltrosPeriodos.BindearPropiedadControl = Nothing
        Me.cmbFiltrosPeriodos.BindearPropiedadEntidad = Nothing
        Me.cmbFiltrosPeriodos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiltrosPeriodos.Enabled = false
        Me.cmbFiltrosPeriodos.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbFiltrosPeriodos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbFiltrosPeriodos.FormattingEnabled = true
        Me.cmbFiltrosPeriodos.IsPK = false
        Me.cmbFiltrosPeriodos.IsRequired = false
        Me.cmbFiltrosPeriodos.Key = Nothing
        Me.cmbFiltrosPeriodos.LabelAsoc = Nothing
        Me.cmbFiltrosPeriodos.Location = New System.Drawing.Point(92, 20)
        Me.cmbFiltrosPeriodos.Name = "cmbFiltrosPeriodos"
        Me.cmbFiltrosPeriodos.Size = New System.Drawing.Size(44, 21)
        Me.cmbFiltrosPeriodos.TabIndex = 64
        '
        'chbDeuda
        '
        Me.chbDeuda.AutoSize = true
        Me.chbDeuda.Location = New System.Drawing.Point(28, 24)
        Me.chbDeuda.Name = "chbDeuda"
        Me.chbDeuda.Size = New System.Drawing.Size(58, 17)
        Me.chbDeuda.TabIndex = 63
        Me.chbDeuda.Text = "Deuda"
        Me.chbDeuda.UseVisualStyleBackColor = true
        '
        'txtLocalidad
        '
        Me.txtLocalidad.Enabled = false
        Me.txtLocalidad.Location = New System.Drawing.Point(393, 21)
        Me.txtLocalidad.Name = "txtLocalidad"
        Me.txtLocalidad.Size = New System.Drawing.Size(129, 20)
        Me.txtLocalidad.TabIndex = 58
        '
        'chbLocalidad
        '
        Me.chbLocalidad.AutoSize = true
        Me.chbLocalidad.Location = New System.Drawing.Point(290, 24)
        Me.chbLocalidad.Name = "chbLocalidad"
        Me.chbLocalidad.Size = New System.Drawing.Size(104, 17)
        Me.chbLocalidad.TabIndex = 57
        Me.chbLocalidad.Text = "Localidad Postal"
        Me.chbLocalidad.UseVisualStyleBackColor = true
        '
        'txtCUIT
        '
        Me.txtCUIT.Enabled = false
        Me.txtCUIT.Location = New System.Drawing.Point(645, 21)
        Me.txtCUIT.Name = "txtCUIT"
        Me.txtCUIT.Size = New System.Drawing.Size(129, 20)
        Me.txtCUIT.TabIndex = 62
        '
        'chbCUIT
        '
        Me.chbCUIT.AutoSize = true
        Me.chbCUIT.Location = New System.Drawing.Point(588, 22)
        Me.chbCUIT.Name = "chbCUIT"
        Me.chbCUIT.Size = New System.Drawing.Size(51, 17)
        Me.chbCUIT.TabIndex = 61
        Me.chbCUIT.Text = "CUIT"
        Me.chbCUIT.UseVisualStyleBackColor = true
        '
        'cmbEnvio
        '
        Me.cmbEnvio.BindearPropiedadControl = ""
        Me.cmbEnvio.BindearPropiedadEntidad = ""
        Me.cmbEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEnvio.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbEnvio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbEnvio.FormattingEnabled = true
        Me.cmbEnvio.IsPK = false
        Me.cmbEnvio.IsRequired = false
        Me.cmbEnvio.Key = Nothing
        Me.cmbEnvio.LabelAsoc = Nothing
        Me.cmbEnvio.Location = New System.Drawing.Point(728, 19)
        Me.cmbEnvio.Name = "cmbEnvio"
        Me.cmbEnvio.Size = New System.Drawing.Size(96, 21)
        Me.cmbEnvio.TabIndex = 53
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(690, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Envío"
        '
        'cmbLocalidades
        '
        Me.cmbLocalidades.BindearPropiedadControl = Nothing
        Me.cmbLocalidades.BindearPropiedadEntidad = Nothing
        Me.cmbLocalidades.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocalidades.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbLocalidades.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbLocalidades.FormattingEnabled = true
        Me.cmbLocalidades.IsPK = false
        Me.cmbLocalidades.IsRequired = false
        Me.cmbLocalidades.Key = Nothing
        Me.cmbLocalidades.LabelAsoc = Nothing
        Me.cmbLocalidades.Location = New System.Drawing.Point(76, 19)
        Me.cmbLocalidades.Name = "cmbLocalidades"
        Me.cmbLocalidades.Size = New System.Drawing.Size(155, 21)
        Me.cmbLocalidades.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Location = New System.Drawing.Point(18, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Municipio"
        '
        'cmbTipoCuenta
        '
        Me.cmbTipoCuenta.BindearPropiedadControl = Nothing
        Me.cmbTipoCuenta.BindearPropiedadEntidad = Nothing
        Me.cmbTipoCuenta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCuenta.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoCuenta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoCuenta.FormattingEnabled = true
        Me.cmbTipoCuenta.IsPK = false
        Me.cmbTipoCuenta.IsRequired = false
        Me.cmbTipoCuenta.Key = Nothing
        Me.cmbTipoCuenta.LabelAsoc = Nothing
        Me.cmbTipoCuenta.Location = New System.Drawing.Point(320, 19)
        Me.cmbTipoCuenta.Name = "cmbTipoCuenta"
        Me.cmbTipoCuenta.Size = New System.Drawing.Size(153, 21)
        Me.cmbTipoCuenta.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Location = New System.Drawing.Point(242, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Tipo Cuenta"
        '
        'btnConsultar
        '
        Me.btnConsultar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(845, 15)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(94, 45)
        Me.btnConsultar.TabIndex = 6
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = true
        '
        'txtTitular
        '
        Me.txtTitular.Enabled = false
        Me.txtTitular.Location = New System.Drawing.Point(693, 55)
        Me.txtTitular.Name = "txtTitular"
        Me.txtTitular.Size = New System.Drawing.Size(135, 20)
        Me.txtTitular.TabIndex = 16
        '
        'chbInfractor
        '
        Me.chbInfractor.AutoSize = true
        Me.chbInfractor.Location = New System.Drawing.Point(593, 57)
        Me.chbInfractor.Name = "chbInfractor"
        Me.chbInfractor.Size = New System.Drawing.Size(55, 17)
        Me.chbInfractor.TabIndex = 5
        Me.chbInfractor.Text = "Titular"
        Me.chbInfractor.UseVisualStyleBackColor = true
        '
        'chkExpandAll
        '
        Me.chkExpandAll.AutoSize = true
        Me.chkExpandAll.Enabled = false
        Me.chkExpandAll.Location = New System.Drawing.Point(845, 66)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(104, 17)
        Me.chkExpandAll.TabIndex = 7
        Me.chkExpandAll.Text = "Expandir Grupos"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(103, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Desde"
        '
        'chbFecha
        '
        Me.chbFecha.AutoSize = true
        Me.chbFecha.Location = New System.Drawing.Point(5, 55)
        Me.chbFecha.Name = "chbFecha"
        Me.chbFecha.Size = New System.Drawing.Size(98, 17)
        Me.chbFecha.TabIndex = 3
        Me.chbFecha.Text = "Fecha Emisión "
        Me.chbFecha.UseVisualStyleBackColor = true
        '
        'txtCuenta
        '
        Me.txtCuenta.Enabled = false
        Me.txtCuenta.Location = New System.Drawing.Point(458, 54)
        Me.txtCuenta.Name = "txtCuenta"
        Me.txtCuenta.Size = New System.Drawing.Size(129, 20)
        Me.txtCuenta.TabIndex = 14
        '
        'chbRebeldia
        '
        Me.chbRebeldia.AutoSize = true
        Me.chbRebeldia.Location = New System.Drawing.Point(392, 56)
        Me.chbRebeldia.Name = "chbRebeldia"
        Me.chbRebeldia.Size = New System.Drawing.Size(60, 17)
        Me.chbRebeldia.TabIndex = 4
        Me.chbRebeldia.Text = "Cuenta"
        Me.chbRebeldia.UseVisualStyleBackColor = true
        '
        'dtpFechaHasta
        '
        Me.dtpFechaHasta.BindearPropiedadControl = Nothing
        Me.dtpFechaHasta.BindearPropiedadEntidad = Nothing
        Me.dtpFechaHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaHasta.Enabled = false
        Me.dtpFechaHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHasta.IsPK = false
        Me.dtpFechaHasta.IsRequired = false
        Me.dtpFechaHasta.Key = ""
        Me.dtpFechaHasta.LabelAsoc = Nothing
        Me.dtpFechaHasta.Location = New System.Drawing.Point(287, 53)
        Me.dtpFechaHasta.Name = "dtpFechaHasta"
        Me.dtpFechaHasta.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaHasta.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(246, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Hasta"
        '
        'dtpFechaDesde
        '
        Me.dtpFechaDesde.BindearPropiedadControl = Nothing
        Me.dtpFechaDesde.BindearPropiedadEntidad = Nothing
        Me.dtpFechaDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaDesde.Enabled = false
        Me.dtpFechaDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaDesde.IsPK = false
        Me.dtpFechaDesde.IsRequired = false
        Me.dtpFechaDesde.Key = ""
        Me.dtpFechaDesde.LabelAsoc = Nothing
        Me.dtpFechaDesde.Location = New System.Drawing.Point(144, 53)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaDesde.TabIndex = 10
        '
        'CartasCuentas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 597)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.chbTodos)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.Name = "CartasCuentas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emitir Cartas de Cuentas"
        Me.tstBarra.ResumeLayout(false)
        Me.tstBarra.PerformLayout
        Me.StatusStrip1.ResumeLayout(false)
        Me.StatusStrip1.PerformLayout
        CType(Me.ugDetalle,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.grbInmobiliario.ResumeLayout(false)
        Me.grbInmobiliario.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents cmbTipoCarta As Brivitia.Controles.ComboBox
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbTodos As Brivitia.Controles.CheckBox
    Friend WithEvents lblCarta As Brivitia.Controles.Label
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tslInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbEmitirCartas As System.Windows.Forms.ToolStripButton
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTitular As System.Windows.Forms.TextBox
    Friend WithEvents chbInfractor As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents chbFecha As System.Windows.Forms.CheckBox
    Friend WithEvents txtCuenta As System.Windows.Forms.TextBox
    Friend WithEvents chbRebeldia As System.Windows.Forms.CheckBox
    Friend WithEvents dtpFechaHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents dtpFechaDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents cmbLocalidades As Brivitia.Controles.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoCuenta As Brivitia.Controles.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbEnvio As Brivitia.Controles.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grbInmobiliario As System.Windows.Forms.GroupBox
    Friend WithEvents txtLocalidad As System.Windows.Forms.TextBox
    Friend WithEvents chbLocalidad As System.Windows.Forms.CheckBox
    Friend WithEvents txtCUIT As System.Windows.Forms.TextBox
    Friend WithEvents chbCUIT As System.Windows.Forms.CheckBox
    Friend WithEvents chbDeuda As System.Windows.Forms.CheckBox
    Friend WithEvents txtDeuda As System.Windows.Forms.TextBox
    Friend WithEvents cmbFiltrosPeriodos As Brivitia.Controles.ComboBox
End Class
End Namespace
