Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NovedadesDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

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
        Me.cboAreaComun = New Brivitia.Controles.ComboBox()
        Me.lblAreaComun = New Brivitia.Controles.Label()
        Me.cboPorteria = New Brivitia.Controles.ComboBox()
        Me.lblPorteria = New Brivitia.Controles.Label()
        Me.cboEstado = New Brivitia.Controles.ComboBox()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.cboUsuario = New Brivitia.Controles.ComboBox()
        Me.lblUsuario = New Brivitia.Controles.Label()
        Me.lblComentario = New Brivitia.Controles.Label()
        Me.txtComentario = New Brivitia.Controles.TextBox()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(287, 325)
        Me.btnAceptar.TabIndex = 16
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(373, 325)
        Me.btnCancelar.TabIndex = 17
        '
        'txtIdNovedad
        '
        Me.txtIdNovedad.BindearPropiedadControl = "Text"
        Me.txtIdNovedad.BindearPropiedadEntidad = "IdNovedad"
        Me.txtIdNovedad.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdNovedad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdNovedad.Formato = ""
        Me.txtIdNovedad.IsDecimal = False
        Me.txtIdNovedad.IsNumber = True
        Me.txtIdNovedad.IsPK = True
        Me.txtIdNovedad.IsRequired = True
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
        Me.lblIdNovedad.AutoSize = True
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
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = True
        Me.txtObservacion.IsRequired = True
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Me.lblObservacion
        Me.txtObservacion.Location = New System.Drawing.Point(15, 100)
        Me.txtObservacion.MaxLength = 200
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(438, 72)
        Me.txtObservacion.TabIndex = 9
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.Location = New System.Drawing.Point(12, 84)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(67, 13)
        Me.lblObservacion.TabIndex = 8
        Me.lblObservacion.Text = "Observación"
        '
        'lblFechaNovedad
        '
        Me.lblFechaNovedad.AutoSize = True
        Me.lblFechaNovedad.Location = New System.Drawing.Point(12, 51)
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
        Me.dtpFechaNovedad.IsPK = True
        Me.dtpFechaNovedad.IsRequired = True
        Me.dtpFechaNovedad.Key = ""
        Me.dtpFechaNovedad.LabelAsoc = Me.lblFechaNovedad
        Me.dtpFechaNovedad.Location = New System.Drawing.Point(67, 47)
        Me.dtpFechaNovedad.Name = "dtpFechaNovedad"
        Me.dtpFechaNovedad.Size = New System.Drawing.Size(125, 20)
        Me.dtpFechaNovedad.TabIndex = 3
        '
        'cboAreaComun
        '
        Me.cboAreaComun.BindearPropiedadControl = "SelectedValue"
        Me.cboAreaComun.BindearPropiedadEntidad = "AreaComun.IdAreaComun"
        Me.cboAreaComun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAreaComun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAreaComun.ForeColorFocus = System.Drawing.Color.Red
        Me.cboAreaComun.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboAreaComun.FormattingEnabled = True
        Me.cboAreaComun.IsPK = True
        Me.cboAreaComun.IsRequired = True
        Me.cboAreaComun.Key = Nothing
        Me.cboAreaComun.LabelAsoc = Me.lblAreaComun
        Me.cboAreaComun.Location = New System.Drawing.Point(309, 21)
        Me.cboAreaComun.Name = "cboAreaComun"
        Me.cboAreaComun.Size = New System.Drawing.Size(144, 21)
        Me.cboAreaComun.TabIndex = 5
        '
        'lblAreaComun
        '
        Me.lblAreaComun.AutoSize = True
        Me.lblAreaComun.Location = New System.Drawing.Point(225, 25)
        Me.lblAreaComun.Name = "lblAreaComun"
        Me.lblAreaComun.Size = New System.Drawing.Size(65, 13)
        Me.lblAreaComun.TabIndex = 4
        Me.lblAreaComun.Text = "Area Común"
        '
        'cboPorteria
        '
        Me.cboPorteria.BindearPropiedadControl = "SelectedValue"
        Me.cboPorteria.BindearPropiedadEntidad = "Porteria.IdPorteria"
        Me.cboPorteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPorteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPorteria.ForeColorFocus = System.Drawing.Color.Red
        Me.cboPorteria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboPorteria.FormattingEnabled = True
        Me.cboPorteria.IsPK = True
        Me.cboPorteria.IsRequired = True
        Me.cboPorteria.Key = Nothing
        Me.cboPorteria.LabelAsoc = Me.lblPorteria
        Me.cboPorteria.Location = New System.Drawing.Point(309, 48)
        Me.cboPorteria.Name = "cboPorteria"
        Me.cboPorteria.Size = New System.Drawing.Size(144, 21)
        Me.cboPorteria.TabIndex = 7
        '
        'lblPorteria
        '
        Me.lblPorteria.AutoSize = True
        Me.lblPorteria.Location = New System.Drawing.Point(225, 52)
        Me.lblPorteria.Name = "lblPorteria"
        Me.lblPorteria.Size = New System.Drawing.Size(45, 13)
        Me.lblPorteria.TabIndex = 6
        Me.lblPorteria.Text = "Portería"
        '
        'cboEstado
        '
        Me.cboEstado.BindearPropiedadControl = "SelectedValue"
        Me.cboEstado.BindearPropiedadEntidad = "NovedadEstado.IdEstadoNovedad"
        Me.cboEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.cboEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.IsPK = False
        Me.cboEstado.IsRequired = True
        Me.cboEstado.Key = Nothing
        Me.cboEstado.LabelAsoc = Me.lblEstado
        Me.cboEstado.Location = New System.Drawing.Point(67, 188)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(135, 21)
        Me.cboEstado.TabIndex = 11
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.Location = New System.Drawing.Point(12, 192)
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
        Me.cboUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUsuario.ForeColorFocus = System.Drawing.Color.Red
        Me.cboUsuario.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboUsuario.FormattingEnabled = True
        Me.cboUsuario.IsPK = False
        Me.cboUsuario.IsRequired = False
        Me.cboUsuario.Key = Nothing
        Me.cboUsuario.LabelAsoc = Me.lblUsuario
        Me.cboUsuario.Location = New System.Drawing.Point(309, 188)
        Me.cboUsuario.Name = "cboUsuario"
        Me.cboUsuario.Size = New System.Drawing.Size(144, 21)
        Me.cboUsuario.TabIndex = 13
        '
        'lblUsuario
        '
        Me.lblUsuario.AutoSize = True
        Me.lblUsuario.Location = New System.Drawing.Point(225, 192)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(69, 13)
        Me.lblUsuario.TabIndex = 12
        Me.lblUsuario.Text = "Usuario Asig."
        '
        'lblComentario
        '
        Me.lblComentario.AutoSize = True
        Me.lblComentario.Location = New System.Drawing.Point(13, 219)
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
        Me.txtComentario.IsDecimal = False
        Me.txtComentario.IsNumber = False
        Me.txtComentario.IsPK = False
        Me.txtComentario.IsRequired = False
        Me.txtComentario.Key = ""
        Me.txtComentario.LabelAsoc = Me.lblComentario
        Me.txtComentario.Location = New System.Drawing.Point(15, 237)
        Me.txtComentario.MaxLength = 200
        Me.txtComentario.Multiline = True
        Me.txtComentario.Name = "txtComentario"
        Me.txtComentario.Size = New System.Drawing.Size(438, 72)
        Me.txtComentario.TabIndex = 15
        '
        'NovedadesDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(466, 360)
        Me.Controls.Add(Me.txtComentario)
        Me.Controls.Add(Me.lblComentario)
        Me.Controls.Add(Me.cboUsuario)
        Me.Controls.Add(Me.lblUsuario)
        Me.Controls.Add(Me.cboEstado)
        Me.Controls.Add(Me.lblEstado)
        Me.Controls.Add(Me.cboPorteria)
        Me.Controls.Add(Me.lblPorteria)
        Me.Controls.Add(Me.cboAreaComun)
        Me.Controls.Add(Me.lblAreaComun)
        Me.Controls.Add(Me.lblFechaNovedad)
        Me.Controls.Add(Me.dtpFechaNovedad)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.lblObservacion)
        Me.Controls.Add(Me.lblIdNovedad)
        Me.Controls.Add(Me.txtIdNovedad)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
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
        Me.Controls.SetChildIndex(Me.lblAreaComun, 0)
        Me.Controls.SetChildIndex(Me.cboAreaComun, 0)
        Me.Controls.SetChildIndex(Me.lblPorteria, 0)
        Me.Controls.SetChildIndex(Me.cboPorteria, 0)
        Me.Controls.SetChildIndex(Me.lblEstado, 0)
        Me.Controls.SetChildIndex(Me.cboEstado, 0)
        Me.Controls.SetChildIndex(Me.lblUsuario, 0)
        Me.Controls.SetChildIndex(Me.cboUsuario, 0)
        Me.Controls.SetChildIndex(Me.lblComentario, 0)
        Me.Controls.SetChildIndex(Me.txtComentario, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIdNovedad As Brivitia.Controles.TextBox
    Friend WithEvents lblIdNovedad As Brivitia.Controles.Label
    Friend WithEvents ofdArchivos As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents lblObservacion As Brivitia.Controles.Label
    Friend WithEvents lblFechaNovedad As Brivitia.Controles.Label
    Friend WithEvents dtpFechaNovedad As Brivitia.Controles.DateTimePicker
    Friend WithEvents cboAreaComun As Brivitia.Controles.ComboBox
    Friend WithEvents lblAreaComun As Brivitia.Controles.Label
    Friend WithEvents cboPorteria As Brivitia.Controles.ComboBox
    Friend WithEvents lblPorteria As Brivitia.Controles.Label
    Friend WithEvents cboEstado As Brivitia.Controles.ComboBox
    Friend WithEvents lblEstado As Brivitia.Controles.Label
    Friend WithEvents cboUsuario As Brivitia.Controles.ComboBox
    Friend WithEvents lblUsuario As Brivitia.Controles.Label
    Friend WithEvents lblComentario As Brivitia.Controles.Label
    Friend WithEvents txtComentario As Brivitia.Controles.TextBox
End Class
End Namespace
