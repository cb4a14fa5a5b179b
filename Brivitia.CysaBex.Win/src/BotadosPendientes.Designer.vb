<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BotadosPendientes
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
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdReserva")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmbarcacion")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoCama")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraSalida", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Orden", 0)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ugBotado = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lblNave = New Brivitia.Controles.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.lblBotado = New System.Windows.Forms.Label()
        Me.txtOrden = New Brivitia.Controles.TextBox()
        Me.lblOrden = New Brivitia.Controles.Label()
        Me.txtNave = New Brivitia.Controles.TextBox()
        Me.timerGeneral = New System.Windows.Forms.Timer(Me.components)
        Me.pgbReloj = New System.Windows.Forms.ProgressBar()
        Me.timerSegunderoParaBarra = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ugBotado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'ugBotado
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugBotado.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.Header.Caption = "Embarcacion"
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.Width = 300
        UltraGridColumn4.Header.Caption = "Cama"
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Hidden = True
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn5.CellAppearance = Appearance5
        UltraGridColumn5.Format = "HH:mm"
        UltraGridColumn5.Header.Caption = "Salida"
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Hidden = True
        UltraGridColumn5.Width = 60
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn6.CellAppearance = Appearance7
        UltraGridColumn6.Header.VisiblePosition = 2
        UltraGridColumn6.Width = 60
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.ugBotado.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugBotado.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugBotado.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugBotado.DisplayLayout.GroupByBox.Appearance = Appearance9
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugBotado.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.ugBotado.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugBotado.DisplayLayout.GroupByBox.Hidden = True
        Me.ugBotado.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aqui para agrupar."
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.BackColor2 = System.Drawing.SystemColors.Control
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugBotado.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
        Me.ugBotado.DisplayLayout.MaxColScrollRegions = 1
        Me.ugBotado.DisplayLayout.MaxRowScrollRegions = 1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugBotado.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugBotado.DisplayLayout.Override.ActiveRowAppearance = Appearance13
        Me.ugBotado.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugBotado.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.ugBotado.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugBotado.DisplayLayout.Override.CellAppearance = Appearance15
        Me.ugBotado.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugBotado.DisplayLayout.Override.CellPadding = 0
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ugBotado.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance17.TextHAlignAsString = "Left"
        Me.ugBotado.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.ugBotado.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugBotado.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.ugBotado.DisplayLayout.Override.RowAppearance = Appearance18
        Me.ugBotado.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugBotado.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugBotado.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugBotado.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugBotado.DisplayLayout.Override.TemplateAddRowAppearance = Appearance2
        Me.ugBotado.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugBotado.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugBotado.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugBotado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugBotado.Location = New System.Drawing.Point(9, 118)
        Me.ugBotado.Name = "ugBotado"
        Me.ugBotado.Size = New System.Drawing.Size(408, 238)
        Me.ugBotado.TabIndex = 9
        Me.ugBotado.Text = "UltraGrid1"
        Me.ugBotado.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'lblNave
        '
        Me.lblNave.AutoSize = True
        Me.lblNave.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNave.Location = New System.Drawing.Point(11, 89)
        Me.lblNave.Name = "lblNave"
        Me.lblNave.Size = New System.Drawing.Size(74, 18)
        Me.lblNave.TabIndex = 12
        Me.lblNave.Text = "Salida por"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(429, 32)
        Me.tstBarra.TabIndex = 14
        '
        'tsbCerrar
        '
        Me.tsbCerrar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbCerrar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.close_b_32
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(91, 29)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'lblBotado
        '
        Me.lblBotado.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBotado.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBotado.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBotado.Location = New System.Drawing.Point(0, 32)
        Me.lblBotado.Name = "lblBotado"
        Me.lblBotado.Size = New System.Drawing.Size(429, 42)
        Me.lblBotado.TabIndex = 15
        Me.lblBotado.Text = "Reserva de Botado Exitosa !!"
        Me.lblBotado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOrden
        '
        Me.txtOrden.BindearPropiedadControl = Nothing
        Me.txtOrden.BindearPropiedadEntidad = Nothing
        Me.txtOrden.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrden.ForeColorFocus = System.Drawing.Color.Red
        Me.txtOrden.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtOrden.Formato = ""
        Me.txtOrden.IsDecimal = False
        Me.txtOrden.IsNumber = True
        Me.txtOrden.IsPK = False
        Me.txtOrden.IsRequired = False
        Me.txtOrden.Key = ""
        Me.txtOrden.LabelAsoc = Me.lblOrden
        Me.txtOrden.Location = New System.Drawing.Point(371, 86)
        Me.txtOrden.MaxLength = 4
        Me.txtOrden.Name = "txtOrden"
        Me.txtOrden.Size = New System.Drawing.Size(46, 24)
        Me.txtOrden.TabIndex = 16
        Me.txtOrden.Text = "1"
        Me.txtOrden.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOrden
        '
        Me.lblOrden.AutoSize = True
        Me.lblOrden.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrden.Location = New System.Drawing.Point(317, 89)
        Me.lblOrden.Name = "lblOrden"
        Me.lblOrden.Size = New System.Drawing.Size(49, 18)
        Me.lblOrden.TabIndex = 17
        Me.lblOrden.Text = "Orden"
        '
        'txtNave
        '
        Me.txtNave.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtNave.BindearPropiedadControl = ""
        Me.txtNave.BindearPropiedadEntidad = ""
        Me.txtNave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNave.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNave.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNave.Formato = "N1"
        Me.txtNave.IsDecimal = False
        Me.txtNave.IsNumber = False
        Me.txtNave.IsPK = False
        Me.txtNave.IsRequired = False
        Me.txtNave.Key = ""
        Me.txtNave.LabelAsoc = Me.lblNave
        Me.txtNave.Location = New System.Drawing.Point(91, 85)
        Me.txtNave.MaxLength = 4
        Me.txtNave.Name = "txtNave"
        Me.txtNave.ReadOnly = True
        Me.txtNave.Size = New System.Drawing.Size(106, 26)
        Me.txtNave.TabIndex = 18
        Me.txtNave.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'timerGeneral
        '
        '
        'pgbReloj
        '
        Me.pgbReloj.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pgbReloj.Location = New System.Drawing.Point(0, 358)
        Me.pgbReloj.Name = "pgbReloj"
        Me.pgbReloj.Size = New System.Drawing.Size(429, 10)
        Me.pgbReloj.TabIndex = 19
        '
        'timerSegunderoParaBarra
        '
        '
        'BotadosPendientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(429, 368)
        Me.Controls.Add(Me.pgbReloj)
        Me.Controls.Add(Me.txtNave)
        Me.Controls.Add(Me.txtOrden)
        Me.Controls.Add(Me.lblOrden)
        Me.Controls.Add(Me.lblBotado)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.lblNave)
        Me.Controls.Add(Me.ugBotado)
        Me.Name = "BotadosPendientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Confirmacion de Botado"
        CType(Me.ugBotado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ugBotado As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblNave As Brivitia.Controles.Label
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblBotado As System.Windows.Forms.Label
    Friend WithEvents txtOrden As Brivitia.Controles.TextBox
    Friend WithEvents lblOrden As Brivitia.Controles.Label
    Friend WithEvents txtNave As Brivitia.Controles.TextBox
    Friend WithEvents timerGeneral As System.Windows.Forms.Timer
    Friend WithEvents pgbReloj As System.Windows.Forms.ProgressBar
    Friend WithEvents timerSegunderoParaBarra As System.Windows.Forms.Timer
End Class
