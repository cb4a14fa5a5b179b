Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ABMTurnos
    Inherits BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ABMTurnos))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.dtpFEcha = New System.Windows.Forms.MonthCalendar()
        Me.menuDuplicar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.versemana = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbCancha = New Brivitia.Controles.ComboBox()
        Me.lbltipo = New Brivitia.Controles.Label()
        Me.grdTurnos = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.menucontextual = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmReservarPropietario = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmReservarVisitante = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmQuitarReserva = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmEmitirRecibo = New System.Windows.Forms.ToolStripMenuItem()
        Me.pbCancha = New System.Windows.Forms.PictureBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbReservaPropietario = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbReservaVisitante = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbQuitarReserva = New System.Windows.Forms.ToolStripButton()
        Me.tsbEmitirRecibo = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.menuDuplicar.SuspendLayout()
        CType(Me.grdTurnos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menucontextual.SuspendLayout()
        CType(Me.pbCancha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(620, 508)
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(706, 508)
        '
        'dtpFEcha
        '
        Me.dtpFEcha.BackColor = System.Drawing.Color.Gainsboro
        Me.dtpFEcha.CalendarDimensions = New System.Drawing.Size(2, 1)
        Me.dtpFEcha.ContextMenuStrip = Me.menuDuplicar
        Me.dtpFEcha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFEcha.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dtpFEcha.Location = New System.Drawing.Point(17, 45)
        Me.dtpFEcha.Name = "dtpFEcha"
        Me.dtpFEcha.TabIndex = 0
        Me.dtpFEcha.TitleBackColor = System.Drawing.Color.LimeGreen
        Me.dtpFEcha.TitleForeColor = System.Drawing.Color.Black
        Me.dtpFEcha.TrailingForeColor = System.Drawing.Color.Gray
        '
        'menuDuplicar
        '
        Me.menuDuplicar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.versemana})
        Me.menuDuplicar.Name = "menuDuplicar"
        Me.menuDuplicar.Size = New System.Drawing.Size(148, 26)
        '
        'versemana
        '
        Me.versemana.Image = CType(resources.GetObject("versemana.Image"), System.Drawing.Image)
        Me.versemana.Name = "versemana"
        Me.versemana.Size = New System.Drawing.Size(147, 22)
        Me.versemana.Text = "Vista Semanal"
        '
        'cmbCancha
        '
        Me.cmbCancha.BindearPropiedadControl = "SelectedValue"
        Me.cmbCancha.BindearPropiedadEntidad = "idCancha"
        Me.cmbCancha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCancha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCancha.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCancha.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCancha.FormattingEnabled = True
        Me.cmbCancha.IsPK = False
        Me.cmbCancha.IsRequired = True
        Me.cmbCancha.Key = Nothing
        Me.cmbCancha.LabelAsoc = Me.lbltipo
        Me.cmbCancha.Location = New System.Drawing.Point(554, 60)
        Me.cmbCancha.Name = "cmbCancha"
        Me.cmbCancha.Size = New System.Drawing.Size(218, 21)
        Me.cmbCancha.TabIndex = 61
        '
        'lbltipo
        '
        Me.lbltipo.AutoSize = True
        Me.lbltipo.BackColor = System.Drawing.Color.Transparent
        Me.lbltipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltipo.Location = New System.Drawing.Point(494, 62)
        Me.lbltipo.Name = "lbltipo"
        Me.lbltipo.Size = New System.Drawing.Size(55, 15)
        Me.lbltipo.TabIndex = 62
        Me.lbltipo.Text = "Cancha"
        '
        'grdTurnos
        '
        Me.grdTurnos.ContextMenuStrip = Me.menucontextual
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdTurnos.DisplayLayout.Appearance = Appearance1
        Me.grdTurnos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdTurnos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.grdTurnos.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdTurnos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.grdTurnos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdTurnos.DisplayLayout.GroupByBox.Hidden = True
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdTurnos.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.grdTurnos.DisplayLayout.MaxColScrollRegions = 1
        Me.grdTurnos.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdTurnos.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdTurnos.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.grdTurnos.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdTurnos.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdTurnos.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdTurnos.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdTurnos.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.grdTurnos.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdTurnos.DisplayLayout.Override.CellAppearance = Appearance8
        Me.grdTurnos.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdTurnos.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.grdTurnos.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.grdTurnos.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.grdTurnos.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.grdTurnos.DisplayLayout.Override.RowAppearance = Appearance11
        Me.grdTurnos.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.grdTurnos.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdTurnos.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.SingleAutoDrag
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdTurnos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.grdTurnos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdTurnos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdTurnos.Location = New System.Drawing.Point(17, 218)
        Me.grdTurnos.Name = "grdTurnos"
        Me.grdTurnos.Size = New System.Drawing.Size(769, 284)
        Me.grdTurnos.TabIndex = 65
        Me.grdTurnos.Text = "UltraGrid1"
        '
        'menucontextual
        '
        Me.menucontextual.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmReservarPropietario, Me.tsmReservarVisitante, Me.tsmQuitarReserva, Me.tsmEmitirRecibo})
        Me.menucontextual.Name = "menucontextual"
        Me.menucontextual.Size = New System.Drawing.Size(180, 92)
        '
        'tsmReservarPropietario
        '
        Me.tsmReservarPropietario.Image = My.Resources.Resources.user1
        Me.tsmReservarPropietario.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsmReservarPropietario.Name = "tsmReservarPropietario"
        Me.tsmReservarPropietario.Size = New System.Drawing.Size(179, 22)
        Me.tsmReservarPropietario.Text = "Reservar Propietario"
        '
        'tsmReservarVisitante
        '
        Me.tsmReservarVisitante.Image = CType(resources.GetObject("tsmReservarVisitante.Image"), System.Drawing.Image)
        Me.tsmReservarVisitante.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsmReservarVisitante.Name = "tsmReservarVisitante"
        Me.tsmReservarVisitante.Size = New System.Drawing.Size(179, 22)
        Me.tsmReservarVisitante.Text = "Reservar Visitante"
        '
        'tsmQuitarReserva
        '
        Me.tsmQuitarReserva.Image = My.Resources.Resources.delete_32
        Me.tsmQuitarReserva.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsmQuitarReserva.Name = "tsmQuitarReserva"
        Me.tsmQuitarReserva.Size = New System.Drawing.Size(179, 22)
        Me.tsmQuitarReserva.Text = "Quitar Reserva"
        '
        'tsmEmitirRecibo
        '
        Me.tsmEmitirRecibo.Image = CType(resources.GetObject("tsmEmitirRecibo.Image"), System.Drawing.Image)
        Me.tsmEmitirRecibo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsmEmitirRecibo.Name = "tsmEmitirRecibo"
        Me.tsmEmitirRecibo.Size = New System.Drawing.Size(179, 22)
        Me.tsmEmitirRecibo.Text = "Emitir Recibo"
        '
        'pbCancha
        '
        Me.pbCancha.Location = New System.Drawing.Point(480, 48)
        Me.pbCancha.Name = "pbCancha"
        Me.pbCancha.Size = New System.Drawing.Size(306, 155)
        Me.pbCancha.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCancha.TabIndex = 66
        Me.pbCancha.TabStop = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Tenis_01.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Futbol_01.jpg")
        Me.ImageList1.Images.SetKeyName(2, "Golf_01.jpg")
        Me.ImageList1.Images.SetKeyName(3, "Paddle_01.jpg")
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.toolStripSeparator3, Me.tsbReservaPropietario, Me.ToolStripSeparator2, Me.tsbReservaVisitante, Me.ToolStripSeparator1, Me.tsbQuitarReserva, Me.tsbEmitirRecibo, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(807, 31)
        Me.tstBarra.TabIndex = 67
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_322
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(106, 28)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tsbReservaPropietario
        '
        Me.tsbReservaPropietario.ForeColor = System.Drawing.Color.ForestGreen
        Me.tsbReservaPropietario.Image = My.Resources.Resources.user1
        Me.tsbReservaPropietario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReservaPropietario.Name = "tsbReservaPropietario"
        Me.tsbReservaPropietario.Size = New System.Drawing.Size(136, 28)
        Me.tsbReservaPropietario.Text = "Reserva Propietario"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tsbReservaVisitante
        '
        Me.tsbReservaVisitante.ForeColor = System.Drawing.Color.ForestGreen
        Me.tsbReservaVisitante.Image = CType(resources.GetObject("tsbReservaVisitante.Image"), System.Drawing.Image)
        Me.tsbReservaVisitante.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReservaVisitante.Name = "tsbReservaVisitante"
        Me.tsbReservaVisitante.Size = New System.Drawing.Size(123, 28)
        Me.tsbReservaVisitante.Text = "Reserva Visitante"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tsbQuitarReserva
        '
        Me.tsbQuitarReserva.Enabled = False
        Me.tsbQuitarReserva.ForeColor = System.Drawing.Color.Crimson
        Me.tsbQuitarReserva.Image = CType(resources.GetObject("tsbQuitarReserva.Image"), System.Drawing.Image)
        Me.tsbQuitarReserva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbQuitarReserva.Name = "tsbQuitarReserva"
        Me.tsbQuitarReserva.Size = New System.Drawing.Size(111, 28)
        Me.tsbQuitarReserva.Text = "Quitar Reserva"
        Me.tsbQuitarReserva.ToolTipText = "Generación de Liquidación"
        '
        'tsbEmitirRecibo
        '
        Me.tsbEmitirRecibo.Enabled = False
        Me.tsbEmitirRecibo.ForeColor = System.Drawing.Color.Black
        Me.tsbEmitirRecibo.Image = CType(resources.GetObject("tsbEmitirRecibo.Image"), System.Drawing.Image)
        Me.tsbEmitirRecibo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEmitirRecibo.Name = "tsbEmitirRecibo"
        Me.tsbEmitirRecibo.Size = New System.Drawing.Size(105, 28)
        Me.tsbEmitirRecibo.Text = "Emitir Recibo"
        Me.tsbEmitirRecibo.ToolTipText = "Generación de Liquidación"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(67, 28)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'ABMTurnos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 550)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grdTurnos)
        Me.Controls.Add(Me.lbltipo)
        Me.Controls.Add(Me.cmbCancha)
        Me.Controls.Add(Me.dtpFEcha)
        Me.Controls.Add(Me.pbCancha)
        Me.KeyPreview = True
        Me.Name = "ABMTurnos"
        Me.Text = "Turnos de Canchas"
        Me.Controls.SetChildIndex(Me.pbCancha, 0)
        Me.Controls.SetChildIndex(Me.dtpFEcha, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.cmbCancha, 0)
        Me.Controls.SetChildIndex(Me.lbltipo, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.grdTurnos, 0)
        Me.Controls.SetChildIndex(Me.tstBarra, 0)
        Me.menuDuplicar.ResumeLayout(False)
        CType(Me.grdTurnos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menucontextual.ResumeLayout(False)
        CType(Me.pbCancha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpFEcha As System.Windows.Forms.MonthCalendar
    Friend WithEvents cmbCancha As Brivitia.Controles.ComboBox
    Friend WithEvents lbltipo As Brivitia.Controles.Label
    Friend WithEvents grdTurnos As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents menucontextual As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmReservarPropietario As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmQuitarReserva As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDuplicar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents versemana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pbCancha As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents tsmEmitirRecibo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmReservarVisitante As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbReservaPropietario As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbReservaVisitante As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbQuitarReserva As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbEmitirRecibo As System.Windows.Forms.ToolStripButton
End Class
End Namespace
