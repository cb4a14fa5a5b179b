#If Not SICLUB Then
Namespace Brivitia.SiCAP.Win
#End If
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ABMTurnosSemanal
  Inherits BaseDetalle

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
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.grdTurnos = New Infragistics.Win.UltraWinGrid.UltraGrid
    Me.Label1 = New Brivitia.Controles.Label
    Me.cmbCancha = New Brivitia.Controles.ComboBox
    CType(Me.grdTurnos, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'btnAceptar
    '
    Me.btnAceptar.Location = New System.Drawing.Point(979, 480)
    '
    'btnCancelar
    '
    Me.btnCancelar.Location = New System.Drawing.Point(844, 480)
    Me.btnCancelar.Visible = False
    '
    'grdTurnos
    '
    Appearance1.BackColor = System.Drawing.SystemColors.Window
    Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
    Me.grdTurnos.DisplayLayout.Appearance = Appearance1
    Me.grdTurnos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.grdTurnos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
    Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
    Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance3.BorderColor = System.Drawing.SystemColors.Window
    Me.grdTurnos.DisplayLayout.GroupByBox.Appearance = Appearance3
    Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
    Me.grdTurnos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
    Me.grdTurnos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.grdTurnos.DisplayLayout.GroupByBox.Hidden = True
    Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance5.BackColor2 = System.Drawing.SystemColors.Control
    Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
    Me.grdTurnos.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
    Me.grdTurnos.DisplayLayout.MaxColScrollRegions = 1
    Me.grdTurnos.DisplayLayout.MaxRowScrollRegions = 1
    Appearance6.BackColor = System.Drawing.SystemColors.Window
    Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.grdTurnos.DisplayLayout.Override.ActiveCellAppearance = Appearance6
    Appearance7.BackColor = System.Drawing.SystemColors.Highlight
    Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
    Me.grdTurnos.DisplayLayout.Override.ActiveRowAppearance = Appearance7
    Me.grdTurnos.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinBand
    Me.grdTurnos.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.WithinBand
    Me.grdTurnos.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
    Me.grdTurnos.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
    Me.grdTurnos.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    Appearance8.BackColor = System.Drawing.SystemColors.Window
    Me.grdTurnos.DisplayLayout.Override.CardAreaAppearance = Appearance8
    Appearance9.BorderColor = System.Drawing.Color.Silver
    Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
    Me.grdTurnos.DisplayLayout.Override.CellAppearance = Appearance9
    Me.grdTurnos.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
    Me.grdTurnos.DisplayLayout.Override.CellPadding = 0
    Appearance10.BackColor = System.Drawing.SystemColors.Control
    Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
    Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance10.BorderColor = System.Drawing.SystemColors.Window
    Me.grdTurnos.DisplayLayout.Override.GroupByRowAppearance = Appearance10
    Appearance12.TextHAlignAsString = "Left"
    Me.grdTurnos.DisplayLayout.Override.HeaderAppearance = Appearance12
    Me.grdTurnos.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
    Appearance2.BackColor = System.Drawing.SystemColors.Window
    Appearance2.BorderColor = System.Drawing.Color.Silver
    Me.grdTurnos.DisplayLayout.Override.RowAppearance = Appearance2
    Me.grdTurnos.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
    Me.grdTurnos.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
    Me.grdTurnos.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.SingleAutoDrag
    Me.grdTurnos.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
    Me.grdTurnos.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
    Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
    Me.grdTurnos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
    Me.grdTurnos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
    Me.grdTurnos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
    Me.grdTurnos.Location = New System.Drawing.Point(12, 72)
    Me.grdTurnos.Name = "grdTurnos"
    Me.grdTurnos.Size = New System.Drawing.Size(1047, 386)
    Me.grdTurnos.TabIndex = 66
    Me.grdTurnos.Text = "UltraGrid1"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(9, 33)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(55, 15)
    Me.Label1.TabIndex = 70
    Me.Label1.Text = "Cancha"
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
    Me.cmbCancha.LabelAsoc = Me.Label1
    Me.cmbCancha.Location = New System.Drawing.Point(70, 32)
    Me.cmbCancha.Name = "cmbCancha"
    Me.cmbCancha.Size = New System.Drawing.Size(296, 21)
    Me.cmbCancha.TabIndex = 69
    '
    'frmABMTurnosSemanal
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1071, 515)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.cmbCancha)
    Me.Controls.Add(Me.grdTurnos)
    Me.Name = "frmABMTurnosSemanal"
    Me.Text = "Turnos de Cancha por Semana"
    Me.Controls.SetChildIndex(Me.btnCancelar, 0)
    Me.Controls.SetChildIndex(Me.btnAceptar, 0)
    Me.Controls.SetChildIndex(Me.grdTurnos, 0)
    Me.Controls.SetChildIndex(Me.cmbCancha, 0)
    Me.Controls.SetChildIndex(Me.Label1, 0)
    CType(Me.grdTurnos, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents grdTurnos As Infragistics.Win.UltraWinGrid.UltraGrid
  Friend WithEvents Label1 As Brivitia.Controles.Label
  Friend WithEvents cmbCancha As Brivitia.Controles.ComboBox
End Class
#If Not SICLUB Then
End Namespace
#End If
