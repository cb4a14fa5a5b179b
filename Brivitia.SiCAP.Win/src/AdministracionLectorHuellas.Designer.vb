Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdministracionLectorHuellas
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Time")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pin")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CardNo")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DoorID")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EventType")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InOutState")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VerifyMode")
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbConectar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDesconectar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.ugdLogs = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tbpLogs = New System.Windows.Forms.TabPage()
        Me.tspLogs = New System.Windows.Forms.ToolStrip()
        Me.tsbStart = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbStop = New System.Windows.Forms.ToolStripButton()
        Me.tbpConfiguraciones = New System.Windows.Forms.TabPage()
        Me.txtAuxoutCount = New System.Windows.Forms.TextBox()
        Me.txtDoorCount = New System.Windows.Forms.TextBox()
        Me.labelStartOrOverValue = New System.Windows.Forms.Label()
        Me.labelStartOrOver = New System.Windows.Forms.Label()
        Me.cmbNorOpenOrNot = New System.Windows.Forms.ComboBox()
        Me.cmbAuxoutID = New System.Windows.Forms.ComboBox()
        Me.labelAuxoutID = New System.Windows.Forms.Label()
        Me.labelDoorActionValue = New System.Windows.Forms.Label()
        Me.txtDoorAction = New System.Windows.Forms.TextBox()
        Me.labelDoorAction = New System.Windows.Forms.Label()
        Me.labelAddrTypeValue = New System.Windows.Forms.Label()
        Me.labelOperIDValue = New System.Windows.Forms.Label()
        Me.cmbOutAddr = New System.Windows.Forms.ComboBox()
        Me.cmbDoorID = New System.Windows.Forms.ComboBox()
        Me.labelAddrType = New System.Windows.Forms.Label()
        Me.labelDoorID = New System.Windows.Forms.Label()
        Me.labelOperID = New System.Windows.Forms.Label()
        Me.cmbOperID = New System.Windows.Forms.ComboBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbSubmit = New System.Windows.Forms.ToolStripButton()
        Me.labelControlDevice = New System.Windows.Forms.Label()
        Me.tbpDispositivos = New System.Windows.Forms.TabPage()
        Me.label17 = New System.Windows.Forms.Label()
        Me.txtnewip = New System.Windows.Forms.TextBox()
        Me.label16 = New System.Windows.Forms.Label()
        Me.cmbseardev = New System.Windows.Forms.ComboBox()
        Me.lsvseardev = New System.Windows.Forms.ListView()
        Me.colmac = New System.Windows.Forms.ColumnHeader()
        Me.colip = New System.Windows.Forms.ColumnHeader()
        Me.colsn = New System.Windows.Forms.ColumnHeader()
        Me.coldev = New System.Windows.Forms.ColumnHeader()
        Me.colver = New System.Windows.Forms.ColumnHeader()
        Me.btnmodip = New System.Windows.Forms.Button()
        Me.btnseardev = New System.Windows.Forms.Button()
        Me.btnSincronizar = New System.Windows.Forms.Button()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tstBarra.SuspendLayout()
        CType(Me.ugdLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tbpLogs.SuspendLayout()
        Me.tspLogs.SuspendLayout()
        Me.tbpConfiguraciones.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.tbpDispositivos.SuspendLayout()
        Me.stsStado.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbConectar, Me.ToolStripSeparator1, Me.tsbDesconectar, Me.ToolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(794, 29)
        Me.tstBarra.TabIndex = 13
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbConectar
        '
        Me.tsbConectar.Image = My.Resources.Resources.gear_run
        Me.tsbConectar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbConectar.Name = "tsbConectar"
        Me.tsbConectar.Size = New System.Drawing.Size(81, 26)
        Me.tsbConectar.Text = "&Conectar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbDesconectar
        '
        Me.tsbDesconectar.Enabled = False
        Me.tsbDesconectar.Image = My.Resources.Resources.gear_run
        Me.tsbDesconectar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDesconectar.Name = "tsbDesconectar"
        Me.tsbDesconectar.Size = New System.Drawing.Size(98, 26)
        Me.tsbDesconectar.Text = "&Desconectar"
        Me.tsbDesconectar.ToolTipText = "Imprimir y Grabar (F4)"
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
        'ugdLogs
        '
        Me.ugdLogs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugdLogs.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Format = "dd/MM/yyyy HH:mm:ss"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 149
        UltraGridColumn2.Header.Caption = "Persona(Pin)"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.Header.Caption = "Puerta(DoorID)"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.Header.Caption = "Tipo de Evento(EventType)"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 107
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        Me.ugdLogs.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugdLogs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugdLogs.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.[Vertical]
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ugdLogs.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugdLogs.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugdLogs.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugdLogs.DisplayLayout.GroupByBox.Prompt = "Arrastre una título de columna para agrupar"
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugdLogs.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ugdLogs.DisplayLayout.MaxColScrollRegions = 1
        Me.ugdLogs.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugdLogs.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugdLogs.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ugdLogs.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugdLogs.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugdLogs.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ugdLogs.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugdLogs.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ugdLogs.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugdLogs.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugdLogs.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.ugdLogs.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ugdLogs.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugdLogs.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ugdLogs.DisplayLayout.Override.RowAppearance = Appearance11
        Me.ugdLogs.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugdLogs.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.ugdLogs.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugdLogs.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugdLogs.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugdLogs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugdLogs.Location = New System.Drawing.Point(0, 35)
        Me.ugdLogs.Name = "ugdLogs"
        Me.ugdLogs.Size = New System.Drawing.Size(756, 254)
        Me.ugdLogs.TabIndex = 14
        Me.ugdLogs.Text = "UltraGrid1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbpLogs)
        Me.TabControl1.Controls.Add(Me.tbpConfiguraciones)
        Me.TabControl1.Controls.Add(Me.tbpDispositivos)
        Me.TabControl1.Location = New System.Drawing.Point(12, 109)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(770, 321)
        Me.TabControl1.TabIndex = 15
        '
        'tbpLogs
        '
        Me.tbpLogs.BackColor = System.Drawing.SystemColors.Control
        Me.tbpLogs.Controls.Add(Me.tspLogs)
        Me.tbpLogs.Controls.Add(Me.ugdLogs)
        Me.tbpLogs.Location = New System.Drawing.Point(4, 22)
        Me.tbpLogs.Name = "tbpLogs"
        Me.tbpLogs.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpLogs.Size = New System.Drawing.Size(762, 295)
        Me.tbpLogs.TabIndex = 0
        Me.tbpLogs.Text = "Logs"
        '
        'tspLogs
        '
        Me.tspLogs.AllowItemReorder = True
        Me.tspLogs.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tspLogs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbStart, Me.ToolStripSeparator3, Me.tsbClear, Me.ToolStripSeparator4, Me.tsbStop})
        Me.tspLogs.Location = New System.Drawing.Point(3, 3)
        Me.tspLogs.Name = "tspLogs"
        Me.tspLogs.Size = New System.Drawing.Size(756, 29)
        Me.tspLogs.TabIndex = 15
        Me.tspLogs.Text = "toolStrip1"
        '
        'tsbStart
        '
        Me.tsbStart.Enabled = False
        Me.tsbStart.Image = My.Resources.Resources.play_32
        Me.tsbStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStart.Name = "tsbStart"
        Me.tsbStart.Size = New System.Drawing.Size(80, 26)
        Me.tsbStart.Text = "Start Log"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbClear
        '
        Me.tsbClear.Image = My.Resources.Resources.reload_3211
        Me.tsbClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClear.Name = "tsbClear"
        Me.tsbClear.Size = New System.Drawing.Size(60, 26)
        Me.tsbClear.Text = "Clear"
        Me.tsbClear.ToolTipText = "Imprimir y Grabar (F4)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 29)
        '
        'tsbStop
        '
        Me.tsbStop.Enabled = False
        Me.tsbStop.Image = My.Resources.Resources.stop_32
        Me.tsbStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStop.Name = "tsbStop"
        Me.tsbStop.Size = New System.Drawing.Size(80, 26)
        Me.tsbStop.Text = "Stop Log"
        Me.tsbStop.ToolTipText = "Imprimir y Grabar (F4)"
        '
        'tbpConfiguraciones
        '
        Me.tbpConfiguraciones.BackColor = System.Drawing.SystemColors.Control
        Me.tbpConfiguraciones.Controls.Add(Me.txtAuxoutCount)
        Me.tbpConfiguraciones.Controls.Add(Me.txtDoorCount)
        Me.tbpConfiguraciones.Controls.Add(Me.labelStartOrOverValue)
        Me.tbpConfiguraciones.Controls.Add(Me.labelStartOrOver)
        Me.tbpConfiguraciones.Controls.Add(Me.cmbNorOpenOrNot)
        Me.tbpConfiguraciones.Controls.Add(Me.cmbAuxoutID)
        Me.tbpConfiguraciones.Controls.Add(Me.labelAuxoutID)
        Me.tbpConfiguraciones.Controls.Add(Me.labelDoorActionValue)
        Me.tbpConfiguraciones.Controls.Add(Me.txtDoorAction)
        Me.tbpConfiguraciones.Controls.Add(Me.labelDoorAction)
        Me.tbpConfiguraciones.Controls.Add(Me.labelAddrTypeValue)
        Me.tbpConfiguraciones.Controls.Add(Me.labelOperIDValue)
        Me.tbpConfiguraciones.Controls.Add(Me.cmbOutAddr)
        Me.tbpConfiguraciones.Controls.Add(Me.cmbDoorID)
        Me.tbpConfiguraciones.Controls.Add(Me.labelAddrType)
        Me.tbpConfiguraciones.Controls.Add(Me.labelDoorID)
        Me.tbpConfiguraciones.Controls.Add(Me.labelOperID)
        Me.tbpConfiguraciones.Controls.Add(Me.cmbOperID)
        Me.tbpConfiguraciones.Controls.Add(Me.ToolStrip1)
        Me.tbpConfiguraciones.Controls.Add(Me.labelControlDevice)
        Me.tbpConfiguraciones.Location = New System.Drawing.Point(4, 22)
        Me.tbpConfiguraciones.Name = "tbpConfiguraciones"
        Me.tbpConfiguraciones.Size = New System.Drawing.Size(762, 295)
        Me.tbpConfiguraciones.TabIndex = 2
        Me.tbpConfiguraciones.Text = "Configuraciones"
        '
        'txtAuxoutCount
        '
        Me.txtAuxoutCount.Enabled = False
        Me.txtAuxoutCount.Location = New System.Drawing.Point(255, 181)
        Me.txtAuxoutCount.Name = "txtAuxoutCount"
        Me.txtAuxoutCount.Size = New System.Drawing.Size(36, 20)
        Me.txtAuxoutCount.TabIndex = 61
        Me.txtAuxoutCount.Text = "0"
        Me.txtAuxoutCount.Visible = False
        '
        'txtDoorCount
        '
        Me.txtDoorCount.Enabled = False
        Me.txtDoorCount.Location = New System.Drawing.Point(255, 155)
        Me.txtDoorCount.Name = "txtDoorCount"
        Me.txtDoorCount.Size = New System.Drawing.Size(36, 20)
        Me.txtDoorCount.TabIndex = 60
        Me.txtDoorCount.Text = "0"
        Me.txtDoorCount.Visible = False
        '
        'labelStartOrOverValue
        '
        Me.labelStartOrOverValue.AutoSize = True
        Me.labelStartOrOverValue.Location = New System.Drawing.Point(252, 131)
        Me.labelStartOrOverValue.Name = "labelStartOrOverValue"
        Me.labelStartOrOverValue.Size = New System.Drawing.Size(227, 13)
        Me.labelStartOrOverValue.TabIndex = 59
        Me.labelStartOrOverValue.Text = "(1:Enable normal open; 0:Disable normal open)"
        Me.labelStartOrOverValue.Visible = False
        '
        'labelStartOrOver
        '
        Me.labelStartOrOver.AutoSize = True
        Me.labelStartOrOver.Location = New System.Drawing.Point(6, 129)
        Me.labelStartOrOver.Name = "labelStartOrOver"
        Me.labelStartOrOver.Size = New System.Drawing.Size(93, 13)
        Me.labelStartOrOver.TabIndex = 58
        Me.labelStartOrOver.Text = "Enable or Disable:"
        Me.labelStartOrOver.Visible = False
        '
        'cmbNorOpenOrNot
        '
        Me.cmbNorOpenOrNot.Enabled = False
        Me.cmbNorOpenOrNot.FormattingEnabled = True
        Me.cmbNorOpenOrNot.Items.AddRange(New Object() {"0", "1"})
        Me.cmbNorOpenOrNot.Location = New System.Drawing.Point(128, 126)
        Me.cmbNorOpenOrNot.Name = "cmbNorOpenOrNot"
        Me.cmbNorOpenOrNot.Size = New System.Drawing.Size(121, 21)
        Me.cmbNorOpenOrNot.TabIndex = 57
        Me.cmbNorOpenOrNot.Visible = False
        '
        'cmbAuxoutID
        '
        Me.cmbAuxoutID.Enabled = False
        Me.cmbAuxoutID.FormattingEnabled = True
        Me.cmbAuxoutID.Location = New System.Drawing.Point(128, 182)
        Me.cmbAuxoutID.Name = "cmbAuxoutID"
        Me.cmbAuxoutID.Size = New System.Drawing.Size(121, 21)
        Me.cmbAuxoutID.TabIndex = 56
        Me.cmbAuxoutID.Visible = False
        '
        'labelAuxoutID
        '
        Me.labelAuxoutID.AutoSize = True
        Me.labelAuxoutID.Location = New System.Drawing.Point(55, 185)
        Me.labelAuxoutID.Name = "labelAuxoutID"
        Me.labelAuxoutID.Size = New System.Drawing.Size(57, 13)
        Me.labelAuxoutID.TabIndex = 55
        Me.labelAuxoutID.Text = "Auxout ID:"
        Me.labelAuxoutID.Visible = False
        '
        'labelDoorActionValue
        '
        Me.labelDoorActionValue.AutoSize = True
        Me.labelDoorActionValue.Location = New System.Drawing.Point(252, 220)
        Me.labelDoorActionValue.Name = "labelDoorActionValue"
        Me.labelDoorActionValue.Size = New System.Drawing.Size(274, 13)
        Me.labelDoorActionValue.TabIndex = 54
        Me.labelDoorActionValue.Text = "(0:Closed, 255:Normal-open, value range:1~60 seconds)"
        Me.labelDoorActionValue.Visible = False
        '
        'txtDoorAction
        '
        Me.txtDoorAction.Enabled = False
        Me.txtDoorAction.Location = New System.Drawing.Point(128, 210)
        Me.txtDoorAction.Name = "txtDoorAction"
        Me.txtDoorAction.Size = New System.Drawing.Size(121, 20)
        Me.txtDoorAction.TabIndex = 53
        Me.txtDoorAction.Visible = False
        '
        'labelDoorAction
        '
        Me.labelDoorAction.AutoSize = True
        Me.labelDoorAction.Location = New System.Drawing.Point(43, 213)
        Me.labelDoorAction.Name = "labelDoorAction"
        Me.labelDoorAction.Size = New System.Drawing.Size(66, 13)
        Me.labelDoorAction.TabIndex = 52
        Me.labelDoorAction.Text = "Door Action:"
        Me.labelDoorAction.Visible = False
        '
        'labelAddrTypeValue
        '
        Me.labelAddrTypeValue.AutoSize = True
        Me.labelAddrTypeValue.Location = New System.Drawing.Point(252, 109)
        Me.labelAddrTypeValue.Name = "labelAddrTypeValue"
        Me.labelAddrTypeValue.Size = New System.Drawing.Size(290, 13)
        Me.labelAddrTypeValue.TabIndex = 51
        Me.labelAddrTypeValue.Text = "(1:Output to Address of door; 2:Output to Address of auxout)"
        Me.labelAddrTypeValue.Visible = False
        '
        'labelOperIDValue
        '
        Me.labelOperIDValue.Location = New System.Drawing.Point(252, 73)
        Me.labelOperIDValue.Name = "labelOperIDValue"
        Me.labelOperIDValue.Size = New System.Drawing.Size(400, 39)
        Me.labelOperIDValue.TabIndex = 50
        Me.labelOperIDValue.Text = "(1:Output operation; 2:Cancel alarm; 3:Restart device；4：start or over normally op" & _
    "en ); "
        '
        'cmbOutAddr
        '
        Me.cmbOutAddr.FormattingEnabled = True
        Me.cmbOutAddr.Items.AddRange(New Object() {"1", "2"})
        Me.cmbOutAddr.Location = New System.Drawing.Point(128, 101)
        Me.cmbOutAddr.Name = "cmbOutAddr"
        Me.cmbOutAddr.Size = New System.Drawing.Size(121, 21)
        Me.cmbOutAddr.TabIndex = 49
        Me.cmbOutAddr.Visible = False
        '
        'cmbDoorID
        '
        Me.cmbDoorID.Enabled = False
        Me.cmbDoorID.FormattingEnabled = True
        Me.cmbDoorID.Items.AddRange(New Object() {"1"})
        Me.cmbDoorID.Location = New System.Drawing.Point(128, 155)
        Me.cmbDoorID.Name = "cmbDoorID"
        Me.cmbDoorID.Size = New System.Drawing.Size(121, 21)
        Me.cmbDoorID.TabIndex = 48
        Me.cmbDoorID.Visible = False
        '
        'labelAddrType
        '
        Me.labelAddrType.AutoSize = True
        Me.labelAddrType.Location = New System.Drawing.Point(37, 101)
        Me.labelAddrType.Name = "labelAddrType"
        Me.labelAddrType.Size = New System.Drawing.Size(75, 13)
        Me.labelAddrType.TabIndex = 47
        Me.labelAddrType.Text = "Address Type:"
        Me.labelAddrType.Visible = False
        '
        'labelDoorID
        '
        Me.labelDoorID.AutoSize = True
        Me.labelDoorID.Location = New System.Drawing.Point(67, 155)
        Me.labelDoorID.Name = "labelDoorID"
        Me.labelDoorID.Size = New System.Drawing.Size(47, 13)
        Me.labelDoorID.TabIndex = 46
        Me.labelDoorID.Text = "Door ID:"
        Me.labelDoorID.Visible = False
        '
        'labelOperID
        '
        Me.labelOperID.AutoSize = True
        Me.labelOperID.Location = New System.Drawing.Point(37, 73)
        Me.labelOperID.Name = "labelOperID"
        Me.labelOperID.Size = New System.Drawing.Size(70, 13)
        Me.labelOperID.TabIndex = 45
        Me.labelOperID.Text = "Operation ID:"
        '
        'cmbOperID
        '
        Me.cmbOperID.FormattingEnabled = True
        Me.cmbOperID.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cmbOperID.Location = New System.Drawing.Point(128, 73)
        Me.cmbOperID.Name = "cmbOperID"
        Me.cmbOperID.Size = New System.Drawing.Size(121, 21)
        Me.cmbOperID.TabIndex = 44
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowItemReorder = True
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSubmit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(762, 29)
        Me.ToolStrip1.TabIndex = 40
        Me.ToolStrip1.Text = "toolStrip1"
        '
        'tsbSubmit
        '
        Me.tsbSubmit.Image = My.Resources.Resources.next_32
        Me.tsbSubmit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSubmit.Name = "tsbSubmit"
        Me.tsbSubmit.Size = New System.Drawing.Size(71, 26)
        Me.tsbSubmit.Text = "&Submit"
        '
        'labelControlDevice
        '
        Me.labelControlDevice.AutoSize = True
        Me.labelControlDevice.Location = New System.Drawing.Point(20, 45)
        Me.labelControlDevice.Name = "labelControlDevice"
        Me.labelControlDevice.Size = New System.Drawing.Size(80, 13)
        Me.labelControlDevice.TabIndex = 22
        Me.labelControlDevice.Text = "Control Device:"
        '
        'tbpDispositivos
        '
        Me.tbpDispositivos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpDispositivos.Controls.Add(Me.label17)
        Me.tbpDispositivos.Controls.Add(Me.txtnewip)
        Me.tbpDispositivos.Controls.Add(Me.label16)
        Me.tbpDispositivos.Controls.Add(Me.cmbseardev)
        Me.tbpDispositivos.Controls.Add(Me.lsvseardev)
        Me.tbpDispositivos.Controls.Add(Me.btnmodip)
        Me.tbpDispositivos.Controls.Add(Me.btnseardev)
        Me.tbpDispositivos.Location = New System.Drawing.Point(4, 22)
        Me.tbpDispositivos.Name = "tbpDispositivos"
        Me.tbpDispositivos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpDispositivos.Size = New System.Drawing.Size(762, 295)
        Me.tbpDispositivos.TabIndex = 3
        Me.tbpDispositivos.Text = "Dispositivos"
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.Location = New System.Drawing.Point(51, 270)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(45, 13)
        Me.label17.TabIndex = 13
        Me.label17.Text = "New IP:"
        '
        'txtnewip
        '
        Me.txtnewip.Location = New System.Drawing.Point(102, 265)
        Me.txtnewip.Name = "txtnewip"
        Me.txtnewip.Size = New System.Drawing.Size(121, 20)
        Me.txtnewip.TabIndex = 12
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.Location = New System.Drawing.Point(9, 243)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(75, 13)
        Me.label16.TabIndex = 11
        Me.label16.Text = "Select device:"
        '
        'cmbseardev
        '
        Me.cmbseardev.FormattingEnabled = True
        Me.cmbseardev.Location = New System.Drawing.Point(102, 237)
        Me.cmbseardev.Name = "cmbseardev"
        Me.cmbseardev.Size = New System.Drawing.Size(121, 21)
        Me.cmbseardev.TabIndex = 10
        '
        'lsvseardev
        '
        Me.lsvseardev.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colmac, Me.colip, Me.colsn, Me.coldev, Me.colver})
        Me.lsvseardev.GridLines = True
        Me.lsvseardev.Location = New System.Drawing.Point(6, 17)
        Me.lsvseardev.Name = "lsvseardev"
        Me.lsvseardev.Size = New System.Drawing.Size(750, 216)
        Me.lsvseardev.TabIndex = 9
        Me.lsvseardev.UseCompatibleStateImageBehavior = False
        Me.lsvseardev.View = System.Windows.Forms.View.Details
        '
        'colmac
        '
        Me.colmac.Text = "Mac"
        Me.colmac.Width = 134
        '
        'colip
        '
        Me.colip.Text = "IPAddress"
        Me.colip.Width = 128
        '
        'colsn
        '
        Me.colsn.Text = "Serinal No"
        Me.colsn.Width = 125
        '
        'coldev
        '
        Me.coldev.Text = "Device"
        Me.coldev.Width = 88
        '
        'colver
        '
        Me.colver.Text = "Version"
        Me.colver.Width = 164
        '
        'btnmodip
        '
        Me.btnmodip.Location = New System.Drawing.Point(240, 262)
        Me.btnmodip.Name = "btnmodip"
        Me.btnmodip.Size = New System.Drawing.Size(75, 25)
        Me.btnmodip.TabIndex = 8
        Me.btnmodip.Text = "Modify IP"
        Me.btnmodip.UseVisualStyleBackColor = True
        '
        'btnseardev
        '
        Me.btnseardev.Location = New System.Drawing.Point(681, 264)
        Me.btnseardev.Name = "btnseardev"
        Me.btnseardev.Size = New System.Drawing.Size(75, 25)
        Me.btnseardev.TabIndex = 7
        Me.btnseardev.Text = "Search Dev"
        Me.btnseardev.UseVisualStyleBackColor = True
        '
        'btnSincronizar
        '
        Me.btnSincronizar.Enabled = False
        Me.btnSincronizar.Image = My.Resources.Resources.hub_refresh_48
        Me.btnSincronizar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSincronizar.Location = New System.Drawing.Point(296, 38)
        Me.btnSincronizar.Name = "btnSincronizar"
        Me.btnSincronizar.Size = New System.Drawing.Size(132, 65)
        Me.btnSincronizar.TabIndex = 62
        Me.btnSincronizar.Text = "Sincronizar"
        Me.btnSincronizar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSincronizar.UseVisualStyleBackColor = True
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra})
        Me.stsStado.Location = New System.Drawing.Point(0, 437)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(794, 22)
        Me.stsStado.TabIndex = 63
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tssInfo.ForeColor = System.Drawing.Color.Red
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(779, 17)
        Me.tssInfo.Spring = True
        '
        'tspBarra
        '
        Me.tspBarra.Name = "tspBarra"
        Me.tspBarra.Size = New System.Drawing.Size(100, 20)
        Me.tspBarra.Visible = False
        '
        'AdministracionLectorHuellas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 459)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.btnSincronizar)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.tstBarra)
        Me.Name = "AdministracionLectorHuellas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Administracion Lector de Huellas Digitales"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.ugdLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tbpLogs.ResumeLayout(False)
        Me.tbpLogs.PerformLayout()
        Me.tspLogs.ResumeLayout(False)
        Me.tspLogs.PerformLayout()
        Me.tbpConfiguraciones.ResumeLayout(False)
        Me.tbpConfiguraciones.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tbpDispositivos.ResumeLayout(False)
        Me.tbpDispositivos.PerformLayout()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbConectar As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDesconectar As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ugdLogs As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tbpLogs As System.Windows.Forms.TabPage
    Public WithEvents tspLogs As System.Windows.Forms.ToolStrip
    Public WithEvents tsbStart As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tbpConfiguraciones As System.Windows.Forms.TabPage
    Public WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Private WithEvents labelControlDevice As System.Windows.Forms.Label
    Friend WithEvents tbpDispositivos As System.Windows.Forms.TabPage
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents txtnewip As System.Windows.Forms.TextBox
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents cmbseardev As System.Windows.Forms.ComboBox
    Private WithEvents lsvseardev As System.Windows.Forms.ListView
    Private WithEvents colmac As System.Windows.Forms.ColumnHeader
    Private WithEvents colip As System.Windows.Forms.ColumnHeader
    Private WithEvents colsn As System.Windows.Forms.ColumnHeader
    Private WithEvents coldev As System.Windows.Forms.ColumnHeader
    Private WithEvents colver As System.Windows.Forms.ColumnHeader
    Private WithEvents btnmodip As System.Windows.Forms.Button
    Private WithEvents btnseardev As System.Windows.Forms.Button
    Private WithEvents txtAuxoutCount As System.Windows.Forms.TextBox
    Private WithEvents txtDoorCount As System.Windows.Forms.TextBox
    Private WithEvents labelStartOrOverValue As System.Windows.Forms.Label
    Private WithEvents labelStartOrOver As System.Windows.Forms.Label
    Private WithEvents cmbNorOpenOrNot As System.Windows.Forms.ComboBox
    Private WithEvents cmbAuxoutID As System.Windows.Forms.ComboBox
    Private WithEvents labelAuxoutID As System.Windows.Forms.Label
    Private WithEvents labelDoorActionValue As System.Windows.Forms.Label
    Private WithEvents txtDoorAction As System.Windows.Forms.TextBox
    Private WithEvents labelDoorAction As System.Windows.Forms.Label
    Private WithEvents labelAddrTypeValue As System.Windows.Forms.Label
    Private WithEvents labelOperIDValue As System.Windows.Forms.Label
    Private WithEvents cmbOutAddr As System.Windows.Forms.ComboBox
    Private WithEvents cmbDoorID As System.Windows.Forms.ComboBox
    Private WithEvents labelAddrType As System.Windows.Forms.Label
    Private WithEvents labelDoorID As System.Windows.Forms.Label
    Private WithEvents labelOperID As System.Windows.Forms.Label
    Private WithEvents cmbOperID As System.Windows.Forms.ComboBox
    Friend WithEvents tsbClear As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSubmit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSincronizar As System.Windows.Forms.Button
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
End Class
End Namespace
