<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TableroPartidasGral3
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdNave")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreNave")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraSalida")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Estado")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Orden")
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdNave")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreNave")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraSalida")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Estado")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Orden")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdNave")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreNave")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraSalida")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Estado")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Orden")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TableroPartidasGral3))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.dtpFechaBotado = New System.Windows.Forms.DateTimePicker()
        Me.pcbLogo = New System.Windows.Forms.PictureBox()
        Me.cmbNaves1 = New Brivitia.Controles.ComboBox()
        Me.Button1 = New Brivitia.Controles.Button()
        Me.lblNave1 = New System.Windows.Forms.Label()
        Me.dgvInfo = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.cmbNaves2 = New Brivitia.Controles.ComboBox()
        Me.Button2 = New Brivitia.Controles.Button()
        Me.lblNave2 = New System.Windows.Forms.Label()
        Me.dgvInfo2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.cmbNaves3 = New Brivitia.Controles.ComboBox()
        Me.Button3 = New Brivitia.Controles.Button()
        Me.lblNave3 = New System.Windows.Forms.Label()
        Me.dgvInfo3 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.stsEstado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvInfo3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsEstado.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.IsSplitterFixed = True
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.SplitContainer6.Panel1.Controls.Add(Me.dtpFechaBotado)
        Me.SplitContainer6.Panel1.Controls.Add(Me.pcbLogo)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer6.Size = New System.Drawing.Size(909, 457)
        Me.SplitContainer6.SplitterDistance = 64
        Me.SplitContainer6.TabIndex = 5
        '
        'dtpFechaBotado
        '
        Me.dtpFechaBotado.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.dtpFechaBotado.Enabled = False
        Me.dtpFechaBotado.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaBotado.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaBotado.Location = New System.Drawing.Point(782, 32)
        Me.dtpFechaBotado.Name = "dtpFechaBotado"
        Me.dtpFechaBotado.Size = New System.Drawing.Size(120, 29)
        Me.dtpFechaBotado.TabIndex = 2
        '
        'pcbLogo
        '
        Me.pcbLogo.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.area_chart_32
        Me.pcbLogo.Location = New System.Drawing.Point(299, 1)
        Me.pcbLogo.Name = "pcbLogo"
        Me.pcbLogo.Size = New System.Drawing.Size(310, 62)
        Me.pcbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbLogo.TabIndex = 0
        Me.pcbLogo.TabStop = False
        '
        'cmbNaves1
        '
        Me.cmbNaves1.BindearPropiedadControl = Nothing
        Me.cmbNaves1.BindearPropiedadEntidad = Nothing
        Me.cmbNaves1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbNaves1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNaves1.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNaves1.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbNaves1.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbNaves1.FormattingEnabled = True
        Me.cmbNaves1.IsPK = False
        Me.cmbNaves1.IsRequired = False
        Me.cmbNaves1.Key = Nothing
        Me.cmbNaves1.LabelAsoc = Nothing
        Me.cmbNaves1.Location = New System.Drawing.Point(0, 0)
        Me.cmbNaves1.Name = "cmbNaves1"
        Me.cmbNaves1.Size = New System.Drawing.Size(264, 31)
        Me.cmbNaves1.TabIndex = 2
        Me.cmbNaves1.Visible = False
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.ok_24
        Me.Button1.Location = New System.Drawing.Point(264, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 29)
        Me.Button1.TabIndex = 3
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'lblNave1
        '
        Me.lblNave1.BackColor = System.Drawing.Color.Blue
        Me.lblNave1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNave1.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNave1.ForeColor = System.Drawing.Color.White
        Me.lblNave1.Location = New System.Drawing.Point(0, 0)
        Me.lblNave1.Name = "lblNave1"
        Me.lblNave1.Size = New System.Drawing.Size(296, 29)
        Me.lblNave1.TabIndex = 1
        Me.lblNave1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvInfo
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvInfo.DisplayLayout.Appearance = Appearance1
        Me.dgvInfo.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn1.Header.Caption = "Embarcacion"
        UltraGridColumn1.Header.VisiblePosition = 2
        UltraGridColumn1.Width = 192
        UltraGridColumn2.Header.VisiblePosition = 3
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.Header.VisiblePosition = 4
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.Header.VisiblePosition = 5
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.VisiblePosition = 0
        UltraGridColumn5.Width = 135
        Appearance2.TextHAlignAsString = "Center"
        UltraGridColumn6.CellAppearance = Appearance2
        UltraGridColumn6.Header.VisiblePosition = 1
        UltraGridColumn6.Width = 44
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.dgvInfo.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.dgvInfo.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvInfo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvInfo.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvInfo.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.dgvInfo.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvInfo.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.dgvInfo.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvInfo.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvInfo.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvInfo.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.dgvInfo.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvInfo.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.dgvInfo.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvInfo.DisplayLayout.Override.CellAppearance = Appearance9
        Me.dgvInfo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.dgvInfo.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvInfo.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.dgvInfo.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.dgvInfo.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.dgvInfo.DisplayLayout.Override.RowAppearance = Appearance12
        Me.dgvInfo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgvInfo.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvInfo.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvInfo.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvInfo.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.dgvInfo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvInfo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvInfo.Location = New System.Drawing.Point(3, 38)
        Me.dgvInfo.Name = "dgvInfo"
        Me.dgvInfo.Size = New System.Drawing.Size(296, 348)
        Me.dgvInfo.TabIndex = 1
        Me.dgvInfo.Text = "Nave 1"
        '
        'cmbNaves2
        '
        Me.cmbNaves2.BindearPropiedadControl = Nothing
        Me.cmbNaves2.BindearPropiedadEntidad = Nothing
        Me.cmbNaves2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbNaves2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNaves2.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNaves2.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbNaves2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbNaves2.FormattingEnabled = True
        Me.cmbNaves2.IsPK = False
        Me.cmbNaves2.IsRequired = False
        Me.cmbNaves2.Key = Nothing
        Me.cmbNaves2.LabelAsoc = Nothing
        Me.cmbNaves2.Location = New System.Drawing.Point(0, 0)
        Me.cmbNaves2.Name = "cmbNaves2"
        Me.cmbNaves2.Size = New System.Drawing.Size(265, 31)
        Me.cmbNaves2.TabIndex = 3
        Me.cmbNaves2.Visible = False
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.ok_24
        Me.Button2.Location = New System.Drawing.Point(265, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 29)
        Me.Button2.TabIndex = 4
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'lblNave2
        '
        Me.lblNave2.BackColor = System.Drawing.Color.Blue
        Me.lblNave2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNave2.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNave2.ForeColor = System.Drawing.Color.White
        Me.lblNave2.Location = New System.Drawing.Point(0, 0)
        Me.lblNave2.Name = "lblNave2"
        Me.lblNave2.Size = New System.Drawing.Size(297, 29)
        Me.lblNave2.TabIndex = 0
        Me.lblNave2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvInfo2
        '
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvInfo2.DisplayLayout.Appearance = Appearance14
        Me.dgvInfo2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn7.Header.Caption = "Embarcación"
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn7.Width = 200
        UltraGridColumn8.Header.VisiblePosition = 3
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 4
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.VisiblePosition = 5
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.Header.VisiblePosition = 0
        UltraGridColumn11.Width = 135
        Appearance15.TextHAlignAsString = "Center"
        UltraGridColumn12.CellAppearance = Appearance15
        UltraGridColumn12.Header.VisiblePosition = 1
        UltraGridColumn12.Width = 42
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12})
        Me.dgvInfo2.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.dgvInfo2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvInfo2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvInfo2.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvInfo2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.dgvInfo2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvInfo2.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.dgvInfo2.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvInfo2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvInfo2.DisplayLayout.Override.ActiveCellAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Highlight
        Appearance20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvInfo2.DisplayLayout.Override.ActiveRowAppearance = Appearance20
        Me.dgvInfo2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvInfo2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.dgvInfo2.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvInfo2.DisplayLayout.Override.CellAppearance = Appearance22
        Me.dgvInfo2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.dgvInfo2.DisplayLayout.Override.CellPadding = 0
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvInfo2.DisplayLayout.Override.GroupByRowAppearance = Appearance23
        Appearance24.TextHAlignAsString = "Left"
        Me.dgvInfo2.DisplayLayout.Override.HeaderAppearance = Appearance24
        Me.dgvInfo2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvInfo2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.dgvInfo2.DisplayLayout.Override.RowAppearance = Appearance25
        Me.dgvInfo2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgvInfo2.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvInfo2.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvInfo2.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvInfo2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.dgvInfo2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvInfo2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvInfo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvInfo2.Location = New System.Drawing.Point(305, 38)
        Me.dgvInfo2.Name = "dgvInfo2"
        Me.dgvInfo2.Size = New System.Drawing.Size(297, 348)
        Me.dgvInfo2.TabIndex = 2
        Me.dgvInfo2.Text = "UltraGrid1"
        '
        'cmbNaves3
        '
        Me.cmbNaves3.BindearPropiedadControl = Nothing
        Me.cmbNaves3.BindearPropiedadEntidad = Nothing
        Me.cmbNaves3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbNaves3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNaves3.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNaves3.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbNaves3.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbNaves3.FormattingEnabled = True
        Me.cmbNaves3.IsPK = False
        Me.cmbNaves3.IsRequired = False
        Me.cmbNaves3.Key = Nothing
        Me.cmbNaves3.LabelAsoc = Nothing
        Me.cmbNaves3.Location = New System.Drawing.Point(0, 0)
        Me.cmbNaves3.Name = "cmbNaves3"
        Me.cmbNaves3.Size = New System.Drawing.Size(266, 31)
        Me.cmbNaves3.TabIndex = 3
        Me.cmbNaves3.Visible = False
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button3.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.ok_24
        Me.Button3.Location = New System.Drawing.Point(266, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 29)
        Me.Button3.TabIndex = 5
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'lblNave3
        '
        Me.lblNave3.BackColor = System.Drawing.Color.Blue
        Me.lblNave3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNave3.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNave3.ForeColor = System.Drawing.Color.White
        Me.lblNave3.Location = New System.Drawing.Point(0, 0)
        Me.lblNave3.Name = "lblNave3"
        Me.lblNave3.Size = New System.Drawing.Size(298, 29)
        Me.lblNave3.TabIndex = 2
        Me.lblNave3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvInfo3
        '
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvInfo3.DisplayLayout.Appearance = Appearance27
        Me.dgvInfo3.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn13.Header.Caption = "Embarcación"
        UltraGridColumn13.Header.VisiblePosition = 2
        UltraGridColumn13.Width = 183
        UltraGridColumn14.Header.VisiblePosition = 3
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.Header.VisiblePosition = 4
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.Header.VisiblePosition = 5
        UltraGridColumn16.Hidden = True
        UltraGridColumn17.Header.VisiblePosition = 0
        UltraGridColumn17.Width = 135
        Appearance28.TextHAlignAsString = "Center"
        UltraGridColumn18.CellAppearance = Appearance28
        UltraGridColumn18.Header.VisiblePosition = 1
        UltraGridColumn18.Width = 43
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18})
        Me.dgvInfo3.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.dgvInfo3.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvInfo3.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvInfo3.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvInfo3.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.dgvInfo3.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvInfo3.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.dgvInfo3.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvInfo3.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvInfo3.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvInfo3.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.dgvInfo3.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvInfo3.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.dgvInfo3.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvInfo3.DisplayLayout.Override.CellAppearance = Appearance35
        Me.dgvInfo3.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.dgvInfo3.DisplayLayout.Override.CellPadding = 0
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvInfo3.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        Appearance37.TextHAlignAsString = "Left"
        Me.dgvInfo3.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.dgvInfo3.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvInfo3.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.dgvInfo3.DisplayLayout.Override.RowAppearance = Appearance38
        Me.dgvInfo3.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgvInfo3.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvInfo3.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvInfo3.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvInfo3.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.dgvInfo3.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvInfo3.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvInfo3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvInfo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvInfo3.Location = New System.Drawing.Point(608, 38)
        Me.dgvInfo3.Name = "dgvInfo3"
        Me.dgvInfo3.Size = New System.Drawing.Size(298, 348)
        Me.dgvInfo3.TabIndex = 3
        Me.dgvInfo3.Text = "UltraGrid1"
        '
        'stsEstado
        '
        Me.stsEstado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo})
        Me.stsEstado.Location = New System.Drawing.Point(0, 457)
        Me.stsEstado.Name = "stsEstado"
        Me.stsEstado.Size = New System.Drawing.Size(909, 22)
        Me.stsEstado.TabIndex = 3
        Me.stsEstado.Text = "StatusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tssInfo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(130, 17)
        Me.tssInfo.Text = "Actualizado a día y hora"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgvInfo3, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvInfo2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvInfo, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(909, 389)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbNaves1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.lblNave1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.SystemColors.Control
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(296, 29)
        Me.Panel1.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmbNaves2)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.lblNave2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(305, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(297, 29)
        Me.Panel2.TabIndex = 5
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmbNaves3)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.lblNave3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(608, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(298, 29)
        Me.Panel3.TabIndex = 6
        '
        'TableroPartidasGral3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(909, 479)
        Me.Controls.Add(Me.SplitContainer6)
        Me.Controls.Add(Me.stsEstado)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TableroPartidasGral3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tablero de Partidas"
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.pcbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvInfo3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsEstado.ResumeLayout(False)
        Me.stsEstado.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents stsEstado As System.Windows.Forms.StatusStrip
    Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblNave2 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents pcbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblNave3 As System.Windows.Forms.Label
    Friend WithEvents dtpFechaBotado As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblNave1 As System.Windows.Forms.Label
    Friend WithEvents cmbNaves1 As Brivitia.Controles.ComboBox
    Friend WithEvents cmbNaves2 As Brivitia.Controles.ComboBox
    Friend WithEvents cmbNaves3 As Brivitia.Controles.ComboBox
    Friend WithEvents dgvInfo As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgvInfo2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dgvInfo3 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Button1 As Brivitia.Controles.Button
    Friend WithEvents Button2 As Brivitia.Controles.Button
    Friend WithEvents Button3 As Brivitia.Controles.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
