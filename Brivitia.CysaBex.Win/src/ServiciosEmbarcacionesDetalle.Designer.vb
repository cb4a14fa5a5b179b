<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServiciosEmbarcacionesDetalle
    Inherits Brivitia.CysaBex.Win.BaseDetalle

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = new System.ComponentModel.ComponentResourceManager(GetType(ServiciosEmbarcacionesDetalle))
        Me.lblNombreServicioEmbarcacion = New Brivitia.Controles.Label
        Me.txtNombreServicioEmbarcacion = New Brivitia.Controles.TextBox
        Me.lblIdServicioEmbarcacion = New Brivitia.Controles.Label
        Me.txtIdServicioEmbarcacion = New Brivitia.Controles.TextBox
        Me.chbActivo = New Brivitia.Controles.CheckBox
        Me.cmbRubroServicioEmbarcacion = New Brivitia.Controles.ComboBox
        Me.lblRubroServicioEmbarcacion = New Brivitia.Controles.Label
        Me.lblPrecio = New Brivitia.Controles.Label
        Me.txtPrecio = New Brivitia.Controles.TextBox
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(141, 159)
        Me.btnAceptar.TabIndex = 8
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(237, 159)
        Me.btnCancelar.TabIndex = 9
        '
        'lblNombreServicioEmbarcacion
        '
        Me.lblNombreServicioEmbarcacion.AutoSize = True
        Me.lblNombreServicioEmbarcacion.Location = New System.Drawing.Point(19, 58)
        Me.lblNombreServicioEmbarcacion.Name = "lblNombreServicioEmbarcacion"
        Me.lblNombreServicioEmbarcacion.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreServicioEmbarcacion.TabIndex = 3
        Me.lblNombreServicioEmbarcacion.Text = "Nombre"
        '
        'txtNombreServicioEmbarcacion
        '
        Me.txtNombreServicioEmbarcacion.BindearPropiedadControl = "Text"
        Me.txtNombreServicioEmbarcacion.BindearPropiedadEntidad = "NombreServicioEmbarcacion"
        Me.txtNombreServicioEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreServicioEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreServicioEmbarcacion.Formato = ""
        Me.txtNombreServicioEmbarcacion.IsDecimal = false
        Me.txtNombreServicioEmbarcacion.IsNumber = false
        Me.txtNombreServicioEmbarcacion.IsPK = false
        Me.txtNombreServicioEmbarcacion.IsRequired = true
        Me.txtNombreServicioEmbarcacion.Key = ""
        Me.txtNombreServicioEmbarcacion.LabelAsoc = Me.lblNombreServicioEmbarcacion
        Me.txtNombreServicioEmbarcacion.Location = New System.Drawing.Point(81, 55)
        Me.txtNombreServicioEmbarcacion.MaxLength = 30
        Me.txtNombreServicioEmbarcacion.Name = "txtNombreServicioEmbarcacion"
        Me.txtNombreServicioEmbarcacion.Size = New System.Drawing.Size(247, 20)
        Me.txtNombreServicioEmbarcacion.TabIndex = 2
        '
        'lblIdServicioEmbarcacion
        '
        Me.lblIdServicioEmbarcacion.AutoSize = True
        Me.lblIdServicioEmbarcacion.Location = New System.Drawing.Point(19, 32)
        Me.lblIdServicioEmbarcacion.Name = "lblIdServicioEmbarcacion"
        Me.lblIdServicioEmbarcacion.Size = New System.Drawing.Size(40, 13)
        Me.lblIdServicioEmbarcacion.TabIndex = 1
        Me.lblIdServicioEmbarcacion.Text = "Código"
        '
        'txtIdServicioEmbarcacion
        '
        Me.txtIdServicioEmbarcacion.BindearPropiedadControl = "Text"
        Me.txtIdServicioEmbarcacion.BindearPropiedadEntidad = "IdServicioEmbarcacion"
        Me.txtIdServicioEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdServicioEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdServicioEmbarcacion.Formato = ""
        Me.txtIdServicioEmbarcacion.IsDecimal = False
        Me.txtIdServicioEmbarcacion.IsNumber = True
        Me.txtIdServicioEmbarcacion.IsPK = True
        Me.txtIdServicioEmbarcacion.IsRequired = true
        Me.txtIdServicioEmbarcacion.Key = ""
        Me.txtIdServicioEmbarcacion.LabelAsoc = Me.lblIdServicioEmbarcacion
        Me.txtIdServicioEmbarcacion.Location = New System.Drawing.Point(81, 25)
        Me.txtIdServicioEmbarcacion.MaxLength = 4
        Me.txtIdServicioEmbarcacion.Name = "txtIdServicioEmbarcacion"
        Me.txtIdServicioEmbarcacion.Size = New System.Drawing.Size(55, 20)
        Me.txtIdServicioEmbarcacion.TabIndex = 0
        Me.txtIdServicioEmbarcacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chbActivo
        '
        Me.chbActivo.AutoSize = True
        Me.chbActivo.BindearPropiedadControl = "Checked"
        Me.chbActivo.BindearPropiedadEntidad = "Activo"
        Me.chbActivo.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chbActivo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbActivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbActivo.IsPK = false
        Me.chbActivo.IsRequired = false
        Me.chbActivo.Key = Nothing
        Me.chbActivo.LabelAsoc = Nothing
        Me.chbActivo.Location = new System.Drawing.Point(187, 27)
        Me.chbActivo.Name = "chbActivo"
        Me.chbActivo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbActivo.Size = New System.Drawing.Size(56, 17)
        Me.chbActivo.TabIndex = 10
        Me.chbActivo.Text = "Activo"
        Me.chbActivo.UseVisualStyleBackColor = true
        '
        'cmbRubroServicioEmbarcacion
        '
        Me.cmbRubroServicioEmbarcacion.BindearPropiedadControl = "SelectedValue"
        Me.cmbRubroServicioEmbarcacion.BindearPropiedadEntidad = "IdRubroServicioEmbarcacion"
        Me.cmbRubroServicioEmbarcacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRubroServicioEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbRubroServicioEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbRubroServicioEmbarcacion.FormattingEnabled = true
        Me.cmbRubroServicioEmbarcacion.IsPK = false
        Me.cmbRubroServicioEmbarcacion.IsRequired = true
        Me.cmbRubroServicioEmbarcacion.Key = Nothing
        Me.cmbRubroServicioEmbarcacion.LabelAsoc = Me.lblRubroServicioEmbarcacion
        Me.cmbRubroServicioEmbarcacion.Location = New System.Drawing.Point(81, 85)
        Me.cmbRubroServicioEmbarcacion.Name = "cmbRubroServicioEmbarcacion"
        Me.cmbRubroServicioEmbarcacion.Size = New System.Drawing.Size(247, 21)
        Me.cmbRubroServicioEmbarcacion.TabIndex = 4
        '
        'lblRubroServicioEmbarcacion
        '
        Me.lblRubroServicioEmbarcacion.AutoSize = True
        Me.lblRubroServicioEmbarcacion.Location = New System.Drawing.Point(19, 88)
        Me.lblRubroServicioEmbarcacion.Name = "lblRubroServicioEmbarcacion"
        Me.lblRubroServicioEmbarcacion.Size = New System.Drawing.Size(36, 13)
        Me.lblRubroServicioEmbarcacion.TabIndex = 5
        Me.lblRubroServicioEmbarcacion.Text = "Rubro"
        '
        'lblPrecio
        '
        Me.lblPrecio.AutoSize = True
        Me.lblPrecio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPrecio.Location = New System.Drawing.Point(19, 121)
        Me.lblPrecio.Name = "lblPrecio"
        Me.lblPrecio.Size = New System.Drawing.Size(37, 13)
        Me.lblPrecio.TabIndex = 7
        Me.lblPrecio.Text = "Precio"
        '
        'txtPrecio
        '
        Me.txtPrecio.BindearPropiedadControl = "Text"
        Me.txtPrecio.BindearPropiedadEntidad = "Precio"
        Me.txtPrecio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPrecio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPrecio.Formato = "N2"
        Me.txtPrecio.IsDecimal = True
        Me.txtPrecio.IsNumber = True
        Me.txtPrecio.IsPK = false
        Me.txtPrecio.IsRequired = false
        Me.txtPrecio.Key = ""
        Me.txtPrecio.LabelAsoc = Me.lblPrecio
        Me.txtPrecio.Location = New System.Drawing.Point(81, 117)
        Me.txtPrecio.MaxLength = 10
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(60, 20)
        Me.txtPrecio.TabIndex = 6
        Me.txtPrecio.Text = "0.00"
        Me.txtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ServiciosEmbarcacionesDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.ClientSize = New System.Drawing.Size(343, 206)
        Me.Controls.Add(Me.lblPrecio)
        Me.Controls.Add(Me.txtPrecio)
        Me.Controls.Add(Me.cmbRubroServicioEmbarcacion)
        Me.Controls.Add(Me.lblRubroServicioEmbarcacion)
        Me.Controls.Add(Me.chbActivo)
        Me.Controls.Add(Me.lblNombreServicioEmbarcacion)
        Me.Controls.Add(Me.txtNombreServicioEmbarcacion)
        Me.Controls.Add(Me.lblIdServicioEmbarcacion)
        Me.Controls.Add(Me.txtIdServicioEmbarcacion)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "ServiciosEmbarcacionesDetalle"
        Me.Text = "Servicio de Embarcacion"
        Me.Controls.SetChildIndex(Me.txtIdServicioEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.lblIdServicioEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.txtNombreServicioEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.lblNombreServicioEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.chbActivo, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.lblRubroServicioEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.cmbRubroServicioEmbarcacion, 0)
        Me.Controls.SetChildIndex(Me.txtPrecio, 0)
        Me.Controls.SetChildIndex(Me.lblPrecio, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents lblNombreServicioEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents txtNombreServicioEmbarcacion As Brivitia.Controles.TextBox
    Friend WithEvents lblIdServicioEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents txtIdServicioEmbarcacion As Brivitia.Controles.TextBox
    Friend WithEvents chbActivo As Brivitia.Controles.CheckBox
    Friend WithEvents cmbRubroServicioEmbarcacion As Brivitia.Controles.ComboBox
    Friend WithEvents lblRubroServicioEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents lblPrecio As Brivitia.Controles.Label
    Friend WithEvents txtPrecio As Brivitia.Controles.TextBox
End Class
