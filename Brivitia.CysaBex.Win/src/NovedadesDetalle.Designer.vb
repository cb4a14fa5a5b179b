<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NovedadesDetalle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NovedadesDetalle))
        Me.txtIdNovedad = New Brivitia.Controles.TextBox()
        Me.lblIdNovedad = New Brivitia.Controles.Label()
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.lblObservacion = New Brivitia.Controles.Label()
        Me.lblFechaNovedad = New Brivitia.Controles.Label()
        Me.dtpFechaNovedad = New Brivitia.Controles.DateTimePicker()
        Me.cboEstado = New Brivitia.Controles.ComboBox()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.cboUsuario = New Brivitia.Controles.ComboBox()
        Me.lblUsuario = New Brivitia.Controles.Label()
        Me.lblComentario = New Brivitia.Controles.Label()
        Me.txtComentario = New Brivitia.Controles.TextBox()
        Me.SuspendLayout
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(266, 284)
        Me.btnAceptar.TabIndex = 16
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(362, 284)
        Me.btnCancelar.TabIndex = 17
        '
        'txtIdNovedad
        '
        Me.txtIdNovedad.BindearPropiedadControl = "Text"
        Me.txtIdNovedad.BindearPropiedadEntidad = "IdNovedad"
        Me.txtIdNovedad.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdNovedad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdNovedad.Formato = ""
        Me.txtIdNovedad.IsDecimal = false
        Me.txtIdNovedad.IsNumber = true
        Me.txtIdNovedad.IsPK = true
        Me.txtIdNovedad.IsRequired = true
        Me.txtIdNovedad.Key = ""
        Me.txtIdNovedad.LabelAsoc = Me.lblIdNovedad
        Me.txtIdNovedad.Location = New System.Drawing.Point(67, 21)
        Me.txtIdNovedad.MaxLength = 5
        Me.txtIdNovedad.Name = "txtIdNovedad"
        Me.txtIdNovedad.Size = New System.Drawing.Size(84, 20)
        Me.txtIdNovedad.TabIndex = 1
        Me.txtIdNovedad.Text = "0"
        Me.txtIdNovedad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblIdNovedad
        '
        Me.lblIdNovedad.AutoSize = true
        Me.lblIdNovedad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblIdNovedad.Location = New System.Drawing.Point(12, 25)
        Me.lblIdNovedad.Name = "lblIdNovedad"
        Me.lblIdNovedad.Size = New System.Drawing.Size(44, 13)
        Me.lblIdNovedad.TabIndex = 0
        Me.lblIdNovedad.Text = "Numero"
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "jpg files|*.jpg"
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = "Observacion"
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = false
        Me.txtObservacion.IsNumber = false
        Me.txtObservacion.IsPK = true
        Me.txtObservacion.IsRequired = true
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Me.lblObservacion
        Me.txtObservacion.Location = New System.Drawing.Point(15, 66)
        Me.txtObservacion.MaxLength = 200
        Me.txtObservacion.Multiline = true
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(438, 72)
        Me.txtObservacion.TabIndex = 9
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = true
        Me.lblObservacion.Location = New System.Drawing.Point(12, 50)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(67, 13)
        Me.lblObservacion.TabIndex = 8
        Me.lblObservacion.Text = "Observación"
        '
        'lblFechaNovedad
        '
        Me.lblFechaNovedad.AutoSize = true
        Me.lblFechaNovedad.Location = New System.Drawing.Point(239, 25)
        Me.lblFechaNovedad.Name = "lblFechaNovedad"
        Me.lblFechaNovedad.Size = New System.Drawing.Size(37, 13)
        Me.lblFechaNovedad.TabIndex = 2
        Me.lblFechaNovedad.Text = "Fecha"
        '
        'dtpFechaNovedad
        '
        Me.dtpFechaNovedad.BindearPropiedadControl = "Value"
        Me.dtpFechaNovedad.BindearPropiedadEntidad = "FechaNovedad"
        Me.dtpFechaNovedad.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpFechaNovedad.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaNovedad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaNovedad.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaNovedad.IsPK = true
        Me.dtpFechaNovedad.IsRequired = true
        Me.dtpFechaNovedad.Key = ""
        Me.dtpFechaNovedad.LabelAsoc = Me.lblFechaNovedad
        Me.dtpFechaNovedad.Location = New System.Drawing.Point(294, 21)
        Me.dtpFechaNovedad.Name = "dtpFechaNovedad"
        Me.dtpFechaNovedad.Size = New System.Drawing.Size(125, 20)
        Me.dtpFechaNovedad.TabIndex = 3
        '
        'cboEstado
        '
        Me.cboEstado.BindearPropiedadControl = "SelectedValue"
        Me.cboEstado.BindearPropiedadEntidad = "NovedadEstado.IdEstadoNovedad"
        Me.cboEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cboEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.cboEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboEstado.FormattingEnabled = true
        Me.cboEstado.IsPK = false
        Me.cboEstado.IsRequired = true
        Me.cboEstado.Key = Nothing
        Me.cboEstado.LabelAsoc = Me.lblEstado
        Me.cboEstado.Location = New System.Drawing.Point(67, 154)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(135, 21)
        Me.cboEstado.TabIndex = 11
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = true
        Me.lblEstado.Location = New System.Drawing.Point(12, 158)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(40, 13)
        Me.lblEstado.TabIndex = 10
        Me.lblEstado.Text = "Estado"
        '
        'cboUsuario
        '
        Me.cboUsuario.BindearPropiedadControl = "SelectedValue"
        Me.cboUsuario.BindearPropiedadEntidad = "UsuarioAsignado"
        Me.cboUsuario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cboUsuario.ForeColorFocus = System.Drawing.Color.Red
        Me.cboUsuario.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboUsuario.FormattingEnabled = true
        Me.cboUsuario.IsPK = false
        Me.cboUsuario.IsRequired = false
        Me.cboUsuario.Key = Nothing
        Me.cboUsuario.LabelAsoc = Me.lblUsuario
        Me.cboUsuario.Location = New System.Drawing.Point(309, 154)
        Me.cboUsuario.Name = "cboUsuario"
        Me.cboUsuario.Size = New System.Drawing.Size(144, 21)
        Me.cboUsuario.TabIndex = 13
        '
        'lblUsuario
        '
        Me.lblUsuario.AutoSize = true
        Me.lblUsuario.Location = New System.Drawing.Point(225, 158)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(69, 13)
        Me.lblUsuario.TabIndex = 12
        Me.lblUsuario.Text = "Usuario Asig."
        '
        'lblComentario
        '
        Me.lblComentario.AutoSize = true
        Me.lblComentario.Location = New System.Drawing.Point(13, 185)
        Me.lblComentario.Name = "lblComentario"
        Me.lblComentario.Size = New System.Drawing.Size(60, 13)
        Me.lblComentario.TabIndex = 14
        Me.lblComentario.Text = "Comentario"
        '
        'txtComentario
        '
        Me.txtComentario.BindearPropiedadControl = "Text"
        Me.txtComentario.BindearPropiedadEntidad = "Comentario"
        Me.txtComentario.ForeColorFocus = System.Drawing.Color.Red
        Me.txtComentario.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtComentario.Formato = ""
        Me.txtComentario.IsDecimal = false
        Me.txtComentario.IsNumber = false
        Me.txtComentario.IsPK = false
        Me.txtComentario.IsRequired = false
        Me.txtComentario.Key = ""
        Me.txtComentario.LabelAsoc = Me.lblComentario
        Me.txtComentario.Location = New System.Drawing.Point(15, 203)
        Me.txtComentario.MaxLength = 200
        Me.txtComentario.Multiline = true
        Me.txtComentario.Name = "txtComentario"
        Me.txtComentario.Size = New System.Drawing.Size(438, 72)
        Me.txtComentario.TabIndex = 15
        '
        'NovedadesDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.ClientSize = New System.Drawing.Size(466, 324)
        Me.Controls.Add(Me.txtComentario)
        Me.Controls.Add(Me.lblComentario)
        Me.Controls.Add(Me.cboUsuario)
        Me.Controls.Add(Me.lblUsuario)
        Me.Controls.Add(Me.cboEstado)
        Me.Controls.Add(Me.lblEstado)
        Me.Controls.Add(Me.lblFechaNovedad)
        Me.Controls.Add(Me.dtpFechaNovedad)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.lblObservacion)
        Me.Controls.Add(Me.lblIdNovedad)
        Me.Controls.Add(Me.txtIdNovedad)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "NovedadesDetalle"
        Me.Text = "Novedad"
        Me.Controls.SetChildIndex(Me.txtIdNovedad, 0)
        Me.Controls.SetChildIndex(Me.lblIdNovedad, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.lblObservacion, 0)
        Me.Controls.SetChildIndex(Me.txtObservacion, 0)
        Me.Controls.SetChildIndex(Me.dtpFechaNovedad, 0)
        Me.Controls.SetChildIndex(Me.lblFechaNovedad, 0)
        Me.Controls.SetChildIndex(Me.lblEstado, 0)
        Me.Controls.SetChildIndex(Me.cboEstado, 0)
        Me.Controls.SetChildIndex(Me.lblUsuario, 0)
        Me.Controls.SetChildIndex(Me.cboUsuario, 0)
        Me.Controls.SetChildIndex(Me.lblComentario, 0)
        Me.Controls.SetChildIndex(Me.txtComentario, 0)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents txtIdNovedad As Brivitia.Controles.TextBox
    Friend WithEvents lblIdNovedad As Brivitia.Controles.Label
    Friend WithEvents ofdArchivos As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents lblObservacion As Brivitia.Controles.Label
    Friend WithEvents lblFechaNovedad As Brivitia.Controles.Label
    Friend WithEvents dtpFechaNovedad As Brivitia.Controles.DateTimePicker
    Friend WithEvents cboEstado As Brivitia.Controles.ComboBox
    Friend WithEvents lblEstado As Brivitia.Controles.Label
    Friend WithEvents cboUsuario As Brivitia.Controles.ComboBox
    Friend WithEvents lblUsuario As Brivitia.Controles.Label
    Friend WithEvents lblComentario As Brivitia.Controles.Label
    Friend WithEvents txtComentario As Brivitia.Controles.TextBox
End Class
