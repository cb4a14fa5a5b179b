<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Botado
    Inherits System.Windows.Forms.Form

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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdReserva")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmbarcacion")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoCama")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraSalida")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.spcReservas = New System.Windows.Forms.SplitContainer()
        Me.lblBotado = New System.Windows.Forms.Label()
        Me.ugBotado = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.stsEstado = New System.Windows.Forms.StatusStrip()
        Me.grbDetalle = New System.Windows.Forms.GroupBox()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.dtpFecha = New Brivitia.Controles.DateTimePicker()
        Me.lblFecha = New Brivitia.Controles.Label()
        Me.lblNave = New Brivitia.Controles.Label()
        Me.cmbNaves = New Brivitia.Controles.ComboBox()
        Me.btnBotar = New Brivitia.Controles.Button()
        CType(Me.spcReservas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcReservas.Panel1.SuspendLayout()
        Me.spcReservas.SuspendLayout()
        CType(Me.ugBotado, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'spcReservas.Panel1
        '
        Me.spcReservas.Panel1.Controls.Add(Me.lblBotado)
        Me.spcReservas.Panel1.Controls.Add(Me.ugBotado)
        Me.spcReservas.Panel2Collapsed = True
        Me.spcReservas.Size = New System.Drawing.Size(498, 343)
        Me.spcReservas.SplitterDistance = 473
        Me.spcReservas.TabIndex = 1
        '
        'lblBotado
        '
        Me.lblBotado.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBotado.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBotado.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBotado.Location = New System.Drawing.Point(0, 0)
        Me.lblBotado.Name = "lblBotado"
        Me.lblBotado.Size = New System.Drawing.Size(498, 42)
        Me.lblBotado.TabIndex = 0
        Me.lblBotado.Text = "Botado"
        Me.lblBotado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ugBotado
        '
        Me.ugBotado.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ugBotado.DataMember = Nothing
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugBotado.DisplayLayout.Appearance = Appearance4
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.Header.Caption = "Embarcacion"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 200
        UltraGridColumn4.Header.Caption = "Cama"
        UltraGridColumn4.Header.VisiblePosition = 3
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn5.CellAppearance = Appearance5
        UltraGridColumn5.Format = "HH:mm"
        UltraGridColumn5.Header.Caption = "Salida"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 60
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
        Me.ugBotado.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ugBotado.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugBotado.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.ugBotado.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugBotado.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.ugBotado.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugBotado.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aqui para agrupar."
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugBotado.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.ugBotado.DisplayLayout.MaxColScrollRegions = 1
        Me.ugBotado.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugBotado.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugBotado.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.ugBotado.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugBotado.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.ugBotado.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugBotado.DisplayLayout.Override.CellAppearance = Appearance11
        Me.ugBotado.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugBotado.DisplayLayout.Override.CellPadding = 0
        Appearance13.BackColor = System.Drawing.SystemColors.Control
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.ugBotado.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance12.TextHAlignAsString = "Left"
        Me.ugBotado.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.ugBotado.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugBotado.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.ugBotado.DisplayLayout.Override.RowAppearance = Appearance8
        Me.ugBotado.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugBotado.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugBotado.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugBotado.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.ugBotado.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugBotado.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugBotado.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugBotado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugBotado.Location = New System.Drawing.Point(3, 45)
        Me.ugBotado.Name = "ugBotado"
        Me.ugBotado.Size = New System.Drawing.Size(481, 298)
        Me.ugBotado.TabIndex = 1
        Me.ugBotado.Text = "UltraGrid1"
        Me.ugBotado.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(522, 29)
        Me.tstBarra.TabIndex = 3
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.refresh_32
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
        Me.tsbCerrar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.close_b_24
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'stsEstado
        '
        Me.stsEstado.Location = New System.Drawing.Point(0, 519)
        Me.stsEstado.Name = "stsEstado"
        Me.stsEstado.Size = New System.Drawing.Size(522, 22)
        Me.stsEstado.TabIndex = 2
        Me.stsEstado.Text = "StatusStrip1"
        '
        'grbDetalle
        '
        Me.grbDetalle.Controls.Add(Me.spcReservas)
        Me.grbDetalle.Location = New System.Drawing.Point(8, 102)
        Me.grbDetalle.Name = "grbDetalle"
        Me.grbDetalle.Size = New System.Drawing.Size(504, 362)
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
        Me.grbFiltros.Size = New System.Drawing.Size(501, 63)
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
        Me.dtpFecha.Location = New System.Drawing.Point(356, 24)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(95, 20)
        Me.dtpFecha.TabIndex = 3
        '
        'lblFecha
        '
        Me.lblFecha.AutoSize = True
        Me.lblFecha.Location = New System.Drawing.Point(314, 28)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(36, 13)
        Me.lblFecha.TabIndex = 2
        Me.lblFecha.Text = "Salida"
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
        'btnBotar
        '
        Me.btnBotar.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.btnBotar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.navigate_down
        Me.btnBotar.Location = New System.Drawing.Point(175, 467)
        Me.btnBotar.Name = "btnBotar"
        Me.btnBotar.Size = New System.Drawing.Size(130, 39)
        Me.btnBotar.TabIndex = 5
        Me.btnBotar.UseVisualStyleBackColor = True
        '
        'Botado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 541)
        Me.Controls.Add(Me.btnBotar)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.grbDetalle)
        Me.Controls.Add(Me.stsEstado)
        Me.Controls.Add(Me.tstBarra)
        Me.Name = "Botado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Botado"
        Me.spcReservas.Panel1.ResumeLayout(False)
        CType(Me.spcReservas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcReservas.ResumeLayout(False)
        CType(Me.ugBotado, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents lblBotado As System.Windows.Forms.Label
    Friend WithEvents ugBotado As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents lblNave As Controles.Label
    Friend WithEvents cmbNaves As Controles.ComboBox
    Friend WithEvents dtpFecha As Controles.DateTimePicker
    Friend WithEvents lblFecha As Controles.Label
    Friend WithEvents btnBotar As Controles.Button
End Class
