<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TurnosABM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TurnosABM))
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
        Me.dtpFecha = New System.Windows.Forms.MonthCalendar()
        Me.menuDuplicar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.versemana = New System.Windows.Forms.ToolStripMenuItem()
        Me.grdTurnos = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.menucontextual = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmReservarTurno = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmQuitarTurno = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbReservaTurno = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbQuitarTurno = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.menuDuplicar.SuspendLayout()
        CType(Me.grdTurnos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menucontextual.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtpFecha
        '
        Me.dtpFecha.BackColor = System.Drawing.Color.Gainsboro
        Me.dtpFecha.CalendarDimensions = New System.Drawing.Size(3, 1)
        Me.dtpFecha.ContextMenuStrip = Me.menuDuplicar
        Me.dtpFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecha.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dtpFecha.Location = New System.Drawing.Point(57, 45)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.TabIndex = 0
        Me.dtpFecha.TitleBackColor = System.Drawing.Color.LimeGreen
        Me.dtpFecha.TitleForeColor = System.Drawing.Color.Black
        Me.dtpFecha.TrailingForeColor = System.Drawing.Color.Gray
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
        'grdTurnos
        '
        Me.grdTurnos.ContextMenuStrip = Me.menucontextual
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdTurnos.DisplayLayout.Appearance = Appearance1
        Me.grdTurnos.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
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
        Me.grdTurnos.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdTurnos.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdTurnos.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdTurnos.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.grdTurnos.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.grdTurnos.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdTurnos.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdTurnos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.grdTurnos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdTurnos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdTurnos.Location = New System.Drawing.Point(17, 218)
        Me.grdTurnos.Name = "grdTurnos"
        Me.grdTurnos.Size = New System.Drawing.Size(769, 320)
        Me.grdTurnos.TabIndex = 65
        Me.grdTurnos.Text = "UltraGrid1"
        '
        'menucontextual
        '
        Me.menucontextual.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmReservarTurno, Me.tsmQuitarTurno})
        Me.menucontextual.Name = "menucontextual"
        Me.menucontextual.Size = New System.Drawing.Size(161, 48)
        '
        'tsmReservarTurno
        '
        Me.tsmReservarTurno.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.user1
        Me.tsmReservarTurno.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsmReservarTurno.Name = "tsmReservarTurno"
        Me.tsmReservarTurno.Size = New System.Drawing.Size(160, 22)
        Me.tsmReservarTurno.Text = "Reservar Turno"
        '
        'tsmQuitarTurno
        '
        Me.tsmQuitarTurno.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.delete_24
        Me.tsmQuitarTurno.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsmQuitarTurno.Name = "tsmQuitarTurno"
        Me.tsmQuitarTurno.Size = New System.Drawing.Size(160, 22)
        Me.tsmQuitarTurno.Text = "Quitar Turno"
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
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.toolStripSeparator3, Me.tsbReservaTurno, Me.ToolStripSeparator2, Me.tsbQuitarTurno, Me.ToolStripSeparator1, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(807, 31)
        Me.tstBarra.TabIndex = 67
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.refresh_32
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
        'tsbReservaTurno
        '
        Me.tsbReservaTurno.ForeColor = System.Drawing.Color.ForestGreen
        Me.tsbReservaTurno.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.user1
        Me.tsbReservaTurno.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReservaTurno.Name = "tsbReservaTurno"
        Me.tsbReservaTurno.Size = New System.Drawing.Size(114, 28)
        Me.tsbReservaTurno.Text = "Reservar Turno"
        Me.tsbReservaTurno.ToolTipText = "Reservar Turno"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tsbQuitarTurno
        '
        Me.tsbQuitarTurno.Enabled = False
        Me.tsbQuitarTurno.ForeColor = System.Drawing.Color.Crimson
        Me.tsbQuitarTurno.Image = CType(resources.GetObject("tsbQuitarTurno.Image"), System.Drawing.Image)
        Me.tsbQuitarTurno.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbQuitarTurno.Name = "tsbQuitarTurno"
        Me.tsbQuitarTurno.Size = New System.Drawing.Size(103, 28)
        Me.tsbQuitarTurno.Text = "Quitar Turno"
        Me.tsbQuitarTurno.ToolTipText = "Quitar Turno"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(67, 28)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'TurnosABM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 550)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grdTurnos)
        Me.Controls.Add(Me.dtpFecha)
        Me.KeyPreview = True
        Me.Name = "TurnosABM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Turnos"
        Me.menuDuplicar.ResumeLayout(False)
        CType(Me.grdTurnos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menucontextual.ResumeLayout(False)
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpFecha As System.Windows.Forms.MonthCalendar
    Friend WithEvents grdTurnos As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents menucontextual As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmReservarTurno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmQuitarTurno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDuplicar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents versemana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbReservaTurno As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbQuitarTurno As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
