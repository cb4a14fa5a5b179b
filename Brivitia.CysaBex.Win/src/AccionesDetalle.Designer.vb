<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccionesDetalle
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblCodigo = New Brivitia.Controles.Label()
        Me.txtCodigoAccion = New Brivitia.Controles.TextBox()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.txtEstado = New Brivitia.Controles.TextBox()
        Me.tbcDetalle = New System.Windows.Forms.TabControl()
        Me.tbpClientes = New System.Windows.Forms.TabPage()
        Me.tspMenuClientes = New System.Windows.Forms.ToolStrip()
        Me.tsbAgregarCliente = New System.Windows.Forms.ToolStripButton()
        Me.tsbEliminarCliente = New System.Windows.Forms.ToolStripButton()
        Me.dgvClientes = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lblPies = New Brivitia.Controles.Label()
        Me.cmbPies = New Brivitia.Controles.ComboBox()
        Me.chbSeUtilizaEnCargos = New Brivitia.Controles.CheckBox()
        Me.tbcDetalle.SuspendLayout()
        Me.tbpClientes.SuspendLayout()
        Me.tspMenuClientes.SuspendLayout()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.Location = New System.Drawing.Point(331, 360)
        Me.btnAceptar.TabIndex = 8
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.Location = New System.Drawing.Point(424, 360)
        Me.btnCancelar.TabIndex = 9
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCodigo.Location = New System.Drawing.Point(25, 33)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigo.TabIndex = 0
        Me.lblCodigo.Text = "Código"
        '
        'txtCodigoAccion
        '
        Me.txtCodigoAccion.BindearPropiedadControl = "Text"
        Me.txtCodigoAccion.BindearPropiedadEntidad = "CodigoAccion"
        Me.txtCodigoAccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCodigoAccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCodigoAccion.Formato = ""
        Me.txtCodigoAccion.IsDecimal = False
        Me.txtCodigoAccion.IsNumber = True
        Me.txtCodigoAccion.IsPK = False
        Me.txtCodigoAccion.IsRequired = True
        Me.txtCodigoAccion.Key = ""
        Me.txtCodigoAccion.LabelAsoc = Me.lblCodigo
        Me.txtCodigoAccion.Location = New System.Drawing.Point(77, 29)
        Me.txtCodigoAccion.MaxLength = 8
        Me.txtCodigoAccion.Name = "txtCodigoAccion"
        Me.txtCodigoAccion.Size = New System.Drawing.Size(60, 20)
        Me.txtCodigoAccion.TabIndex = 1
        Me.txtCodigoAccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblEstado.Location = New System.Drawing.Point(362, 34)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(40, 13)
        Me.lblEstado.TabIndex = 2
        Me.lblEstado.Text = "Estado"
        '
        'txtEstado
        '
        Me.txtEstado.BindearPropiedadControl = "Text"
        Me.txtEstado.BindearPropiedadEntidad = "Estado"
        Me.txtEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtEstado.Formato = ""
        Me.txtEstado.IsDecimal = False
        Me.txtEstado.IsNumber = False
        Me.txtEstado.IsPK = False
        Me.txtEstado.IsRequired = True
        Me.txtEstado.Key = ""
        Me.txtEstado.LabelAsoc = Me.lblEstado
        Me.txtEstado.Location = New System.Drawing.Point(417, 30)
        Me.txtEstado.MaxLength = 10
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(90, 20)
        Me.txtEstado.TabIndex = 3
        Me.txtEstado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbcDetalle
        '
        Me.tbcDetalle.Controls.Add(Me.tbpClientes)
        Me.tbcDetalle.Location = New System.Drawing.Point(25, 92)
        Me.tbcDetalle.Name = "tbcDetalle"
        Me.tbcDetalle.SelectedIndex = 0
        Me.tbcDetalle.Size = New System.Drawing.Size(489, 250)
        Me.tbcDetalle.TabIndex = 7
        '
        'tbpClientes
        '
        Me.tbpClientes.Controls.Add(Me.tspMenuClientes)
        Me.tbpClientes.Controls.Add(Me.dgvClientes)
        Me.tbpClientes.Location = New System.Drawing.Point(4, 22)
        Me.tbpClientes.Name = "tbpClientes"
        Me.tbpClientes.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpClientes.Size = New System.Drawing.Size(481, 224)
        Me.tbpClientes.TabIndex = 9
        Me.tbpClientes.Text = "Clientes"
        Me.tbpClientes.UseVisualStyleBackColor = True
        '
        'tspMenuClientes
        '
        Me.tspMenuClientes.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspMenuClientes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAgregarCliente, Me.tsbEliminarCliente})
        Me.tspMenuClientes.Location = New System.Drawing.Point(3, 3)
        Me.tspMenuClientes.Name = "tspMenuClientes"
        Me.tspMenuClientes.Size = New System.Drawing.Size(475, 31)
        Me.tspMenuClientes.TabIndex = 15
        Me.tspMenuClientes.Text = "ToolStrip2"
        '
        'tsbAgregarCliente
        '
        Me.tsbAgregarCliente.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.add_24
        Me.tsbAgregarCliente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarCliente.Name = "tsbAgregarCliente"
        Me.tsbAgregarCliente.Size = New System.Drawing.Size(117, 28)
        Me.tsbAgregarCliente.Text = "Agregar Cliente"
        Me.tsbAgregarCliente.ToolTipText = "Agregar Cliente"
        '
        'tsbEliminarCliente
        '
        Me.tsbEliminarCliente.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.delete_24
        Me.tsbEliminarCliente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarCliente.Name = "tsbEliminarCliente"
        Me.tsbEliminarCliente.Size = New System.Drawing.Size(118, 28)
        Me.tsbEliminarCliente.Text = "Eliminar Cliente"
        Me.tsbEliminarCliente.ToolTipText = "Eliminar Cliente"
        '
        'dgvClientes
        '
        Me.dgvClientes.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvClientes.DisplayLayout.Appearance = Appearance1
        Me.dgvClientes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvClientes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvClientes.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvClientes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.dgvClientes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvClientes.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.dgvClientes.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvClientes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvClientes.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvClientes.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.dgvClientes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvClientes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Me.dgvClientes.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvClientes.DisplayLayout.Override.CellAppearance = Appearance12
        Me.dgvClientes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvClientes.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvClientes.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance16.TextHAlignAsString = "Left"
        Me.dgvClientes.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.dgvClientes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvClientes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.dgvClientes.DisplayLayout.Override.RowAppearance = Appearance17
        Me.dgvClientes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvClientes.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvClientes.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvClientes.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvClientes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance5
        Me.dgvClientes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvClientes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvClientes.Location = New System.Drawing.Point(3, 37)
        Me.dgvClientes.Name = "dgvClientes"
        Me.dgvClientes.Size = New System.Drawing.Size(475, 187)
        Me.dgvClientes.TabIndex = 3
        Me.dgvClientes.Text = "Asociadas"
        '
        'lblPies
        '
        Me.lblPies.AutoSize = True
        Me.lblPies.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPies.Location = New System.Drawing.Point(25, 58)
        Me.lblPies.Name = "lblPies"
        Me.lblPies.Size = New System.Drawing.Size(27, 13)
        Me.lblPies.TabIndex = 4
        Me.lblPies.Text = "Pies"
        '
        'cmbPies
        '
        Me.cmbPies.BindearPropiedadControl = "SelectedValue"
        Me.cmbPies.BindearPropiedadEntidad = "IdCategoriaAccion"
        Me.cmbPies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPies.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPies.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPies.IsPK = False
        Me.cmbPies.IsRequired = True
        Me.cmbPies.Key = ""
        Me.cmbPies.LabelAsoc = Me.lblPies
        Me.cmbPies.Location = New System.Drawing.Point(77, 55)
        Me.cmbPies.MaxLength = 4
        Me.cmbPies.Name = "cmbPies"
        Me.cmbPies.Size = New System.Drawing.Size(148, 21)
        Me.cmbPies.TabIndex = 5
        '
        'chbSeUtilizaEnCargos
        '
        Me.chbSeUtilizaEnCargos.AutoSize = True
        Me.chbSeUtilizaEnCargos.BindearPropiedadControl = "Checked"
        Me.chbSeUtilizaEnCargos.BindearPropiedadEntidad = "SeUtilizaEnCargos"
        Me.chbSeUtilizaEnCargos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSeUtilizaEnCargos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSeUtilizaEnCargos.IsPK = False
        Me.chbSeUtilizaEnCargos.IsRequired = False
        Me.chbSeUtilizaEnCargos.Key = Nothing
        Me.chbSeUtilizaEnCargos.LabelAsoc = Nothing
        Me.chbSeUtilizaEnCargos.Location = New System.Drawing.Point(246, 58)
        Me.chbSeUtilizaEnCargos.Name = "chbSeUtilizaEnCargos"
        Me.chbSeUtilizaEnCargos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbSeUtilizaEnCargos.Size = New System.Drawing.Size(121, 17)
        Me.chbSeUtilizaEnCargos.TabIndex = 6
        Me.chbSeUtilizaEnCargos.Text = "Se Utiliza en Cargos"
        Me.chbSeUtilizaEnCargos.UseVisualStyleBackColor = True
        '
        'AccionesDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 407)
        Me.Controls.Add(Me.chbSeUtilizaEnCargos)
        Me.Controls.Add(Me.lblPies)
        Me.Controls.Add(Me.cmbPies)
        Me.Controls.Add(Me.tbcDetalle)
        Me.Controls.Add(Me.txtEstado)
        Me.Controls.Add(Me.lblEstado)
        Me.Controls.Add(Me.lblCodigo)
        Me.Controls.Add(Me.txtCodigoAccion)
        Me.Name = "AccionesDetalle"
        Me.Text = "Acción"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtCodigoAccion, 0)
        Me.Controls.SetChildIndex(Me.lblCodigo, 0)
        Me.Controls.SetChildIndex(Me.lblEstado, 0)
        Me.Controls.SetChildIndex(Me.txtEstado, 0)
        Me.Controls.SetChildIndex(Me.tbcDetalle, 0)
        Me.Controls.SetChildIndex(Me.cmbPies, 0)
        Me.Controls.SetChildIndex(Me.lblPies, 0)
        Me.Controls.SetChildIndex(Me.chbSeUtilizaEnCargos, 0)
        Me.tbcDetalle.ResumeLayout(False)
        Me.tbpClientes.ResumeLayout(False)
        Me.tbpClientes.PerformLayout()
        Me.tspMenuClientes.ResumeLayout(False)
        Me.tspMenuClientes.PerformLayout()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCodigo As Brivitia.Controles.Label
    Friend WithEvents txtCodigoAccion As Brivitia.Controles.TextBox
    Friend WithEvents lblEstado As Brivitia.Controles.Label
    Friend WithEvents txtEstado As Brivitia.Controles.TextBox
    Friend WithEvents tbcDetalle As System.Windows.Forms.TabControl
    Friend WithEvents tbpClientes As System.Windows.Forms.TabPage
    Friend WithEvents tspMenuClientes As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAgregarCliente As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEliminarCliente As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvClientes As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblPies As Brivitia.Controles.Label
    Friend WithEvents cmbPies As Brivitia.Controles.ComboBox
    Friend WithEvents chbSeUtilizaEnCargos As Brivitia.Controles.CheckBox

End Class
