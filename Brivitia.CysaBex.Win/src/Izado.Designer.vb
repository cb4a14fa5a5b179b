<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Izado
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdReserva")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmbarcacion")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoCama")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraLlegada")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Seleccionado", 0)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.spcReservas = New System.Windows.Forms.SplitContainer
        Me.lblIzado = New System.Windows.Forms.Label
        Me.ugIzado = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton
        Me.stsEstado = New System.Windows.Forms.StatusStrip
        Me.grbDetalle = New System.Windows.Forms.GroupBox
        Me.grbFiltros = New System.Windows.Forms.GroupBox
        Me.dtpFecha = New Brivitia.Controles.DateTimePicker
        Me.lblFecha = New Brivitia.Controles.Label
        Me.lblNave = New Brivitia.Controles.Label
        Me.cmbNaves = New Brivitia.Controles.ComboBox
        Me.btnIzar = New Brivitia.Controles.Button
        CType(Me.spcReservas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcReservas.Panel2.SuspendLayout()
        Me.spcReservas.SuspendLayout()
        CType(Me.ugIzado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.grbDetalle.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        Me.SuspendLayout()
        '
        'spcReservas
        '
        Me.spcReservas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcReservas.Location = New System.Drawing.Point(3, 16)
        Me.spcReservas.Name = "spcReservas"
        '
        'spcReservas.Panel1Collapsed
        '
        Me.spcReservas.Panel1Collapsed = True
        '
        'spcReservas.Panel2
        '
        Me.spcReservas.Panel2.Controls.Add(Me.lblIzado)
        Me.spcReservas.Panel2.Controls.Add(Me.ugIzado)
        Me.spcReservas.Size = New System.Drawing.Size(503, 343)
        Me.spcReservas.SplitterDistance = 478
        Me.spcReservas.TabIndex = 1
        '
        'lblIzado
        '
        Me.lblIzado.BackColor = System.Drawing.Color.LightSalmon
        Me.lblIzado.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblIzado.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIzado.ForeColor = System.Drawing.Color.White
        Me.lblIzado.Location = New System.Drawing.Point(0, 0)
        Me.lblIzado.Name = "lblIzado"
        Me.lblIzado.Size = New System.Drawing.Size(503, 42)
        Me.lblIzado.TabIndex = 0
        Me.lblIzado.Text = "Izado"
        Me.lblIzado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ugIzado
        '
        Me.ugIzado.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugIzado.DisplayLayout.Appearance = Appearance1
        UltraGridColumn13.Header.VisiblePosition = 0
        UltraGridColumn13.Hidden = True
        UltraGridColumn14.Header.VisiblePosition = 1
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.Header.Caption = "Embarcacion"
        UltraGridColumn15.Header.VisiblePosition = 3
        UltraGridColumn15.Width = 200
        UltraGridColumn16.Header.Caption = "Cama"
        UltraGridColumn16.Header.VisiblePosition = 4
        UltraGridColumn16.Width = 129
        Appearance3.TextHAlignAsString = "Center"
        UltraGridColumn17.CellAppearance = Appearance3
        UltraGridColumn17.Format = "HH:mm"
        UltraGridColumn17.Header.Caption = "Llegada"
        UltraGridColumn17.Header.VisiblePosition = 5
        UltraGridColumn17.Width = 60
        UltraGridColumn18.DataType = GetType(Boolean)
        UltraGridColumn18.Header.Caption = "Seleccionar"
        UltraGridColumn18.Header.CheckBoxVisibility = Infragistics.Win.UltraWinGrid.HeaderCheckBoxVisibility.WhenUsingCheckEditor
        UltraGridColumn18.Header.VisiblePosition = 2
        UltraGridColumn18.Width = 68
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18})
        Me.ugIzado.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugIzado.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugIzado.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.ugIzado.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugIzado.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.ugIzado.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugIzado.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aqui para agrupar."
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugIzado.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.ugIzado.DisplayLayout.MaxColScrollRegions = 1
        Me.ugIzado.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugIzado.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugIzado.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.ugIzado.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugIzado.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.ugIzado.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugIzado.DisplayLayout.Override.CellAppearance = Appearance10
        Me.ugIzado.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugIzado.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.ugIzado.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.TextHAlignAsString = "Left"
        Me.ugIzado.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.ugIzado.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugIzado.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.ugIzado.DisplayLayout.Override.RowAppearance = Appearance13
        Me.ugIzado.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugIzado.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugIzado.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugIzado.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.ugIzado.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugIzado.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugIzado.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugIzado.Location = New System.Drawing.Point(0, 45)
        Me.ugIzado.Name = "ugIzado"
        Me.ugIzado.Size = New System.Drawing.Size(500, 298)
        Me.ugIzado.TabIndex = 1
        Me.ugIzado.Text = "UltraGrid2"
        Me.ugIzado.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(527, 29)
        Me.tstBarra.TabIndex = 3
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
        'tsbCerrar
        '
        Me.tsbCerrar.Image = My.Resources.Resources.close_b_24
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'stsEstado
        '
        Me.stsEstado.Location = New System.Drawing.Point(0, 519)
        Me.stsEstado.Name = "stsEstado"
        Me.stsEstado.Size = New System.Drawing.Size(527, 22)
        Me.stsEstado.TabIndex = 2
        Me.stsEstado.Text = "StatusStrip1"
        '
        'grbDetalle
        '
        Me.grbDetalle.Controls.Add(Me.spcReservas)
        Me.grbDetalle.Location = New System.Drawing.Point(8, 102)
        Me.grbDetalle.Name = "grbDetalle"
        Me.grbDetalle.Size = New System.Drawing.Size(509, 362)
        Me.grbDetalle.TabIndex = 1
        Me.grbDetalle.TabStop = False
        '
        'grbFiltros
        '
        Me.grbFiltros.Controls.Add(Me.dtpFecha)
        Me.grbFiltros.Controls.Add(Me.lblFecha)
        Me.grbFiltros.Controls.Add(Me.lblNave)
        Me.grbFiltros.Controls.Add(Me.cmbNaves)
        Me.grbFiltros.Location = New System.Drawing.Point(11, 33)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(506, 63)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        '
        'dtpFecha
        '
        Me.dtpFecha.BindearPropiedadControl = "Value"
        Me.dtpFecha.BindearPropiedadEntidad = "FechaAlta"
        Me.dtpFecha.CustomFormat = "dd/MM/yyyy"
        Me.dtpFecha.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFecha.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFecha.IsPK = True
        Me.dtpFecha.IsRequired = False
        Me.dtpFecha.Key = ""
        Me.dtpFecha.LabelAsoc = Me.lblFecha
        Me.dtpFecha.Location = New System.Drawing.Point(328, 24)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(95, 20)
        Me.dtpFecha.TabIndex = 3
        '
        'lblFecha
        '
        Me.lblFecha.AutoSize = True
        Me.lblFecha.Location = New System.Drawing.Point(277, 28)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(45, 13)
        Me.lblFecha.TabIndex = 2
        Me.lblFecha.Text = "Llegada"
        '
        'lblNave
        '
        Me.lblNave.AutoSize = True
        Me.lblNave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblNave.Location = New System.Drawing.Point(17, 24)
        Me.lblNave.Name = "lblNave"
        Me.lblNave.Size = New System.Drawing.Size(35, 15)
        Me.lblNave.TabIndex = 0
        Me.lblNave.Text = "Nave"
        '
        'cmbNaves
        '
        Me.cmbNaves.BindearPropiedadControl = Nothing
        Me.cmbNaves.BindearPropiedadEntidad = Nothing
        Me.cmbNaves.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNaves.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbNaves.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbNaves.FormattingEnabled = True
        Me.cmbNaves.IsPK = False
        Me.cmbNaves.IsRequired = False
        Me.cmbNaves.Key = Nothing
        Me.cmbNaves.LabelAsoc = Me.lblNave
        Me.cmbNaves.Location = New System.Drawing.Point(68, 23)
        Me.cmbNaves.Name = "cmbNaves"
        Me.cmbNaves.Size = New System.Drawing.Size(150, 21)
        Me.cmbNaves.TabIndex = 1
        '
        'btnIzar
        '
        Me.btnIzar.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.btnIzar.Image = My.Resources.Resources.navigate_up
        Me.btnIzar.Location = New System.Drawing.Point(197, 470)
        Me.btnIzar.Name = "btnIzar"
        Me.btnIzar.Size = New System.Drawing.Size(130, 39)
        Me.btnIzar.TabIndex = 6
        Me.btnIzar.UseVisualStyleBackColor = True
        '
        'Izado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 541)
        Me.Controls.Add(Me.btnIzar)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.grbDetalle)
        Me.Controls.Add(Me.stsEstado)
        Me.Controls.Add(Me.tstBarra)
        Me.Name = "Izado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Izado"
        Me.spcReservas.Panel2.ResumeLayout(False)
        CType(Me.spcReservas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcReservas.ResumeLayout(False)
        CType(Me.ugIzado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbDetalle.ResumeLayout(False)
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents spcReservas As System.Windows.Forms.SplitContainer
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents stsEstado As System.Windows.Forms.StatusStrip
    Friend WithEvents grbDetalle As System.Windows.Forms.GroupBox
    Friend WithEvents lblIzado As System.Windows.Forms.Label
    Friend WithEvents ugIzado As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents lblNave As Brivitia.Controles.Label
    Friend WithEvents cmbNaves As Brivitia.Controles.ComboBox
    Friend WithEvents dtpFecha As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFecha As Brivitia.Controles.Label
    Friend WithEvents btnIzar As Brivitia.Controles.Button

End Class
