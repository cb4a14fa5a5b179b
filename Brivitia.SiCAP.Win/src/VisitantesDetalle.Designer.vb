Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisitantesDetalle
	Inherits BaseDetalle

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisitantesDetalle))
		Me.cmbTipoDocVisitante = New Brivitia.Controles.ComboBox
		Me.lblTipoDocVisitante = New Brivitia.Controles.Label
		Me.txtNroDocVisitante = New Brivitia.Controles.TextBox
		Me.lblNroDocVisitante = New Brivitia.Controles.Label
		Me.txtNombreVisitante = New Brivitia.Controles.TextBox
		Me.lblNombreVisitante = New Brivitia.Controles.Label
		Me.txtDireccion = New Brivitia.Controles.TextBox
		Me.lblDireccion = New Brivitia.Controles.Label
		Me.cmbLocalidad = New Brivitia.Controles.ComboBox
		Me.lblLocalidad = New Brivitia.Controles.Label
		Me.txtTelefono = New Brivitia.Controles.TextBox
		Me.lblTelefono = New Brivitia.Controles.Label
		Me.txtCelular = New Brivitia.Controles.TextBox
		Me.lblCelular = New Brivitia.Controles.Label
		Me.txtCorreoElectronico = New Brivitia.Controles.TextBox
		Me.lblCorreoElectronico = New Brivitia.Controles.Label
		Me.dtpFechaNacimiento = New Brivitia.Controles.DateTimePicker
		Me.lblFechaNacimiento = New Brivitia.Controles.Label
		Me.dtpFechaAlta = New Brivitia.Controles.DateTimePicker
		Me.lblFechaAlta = New Brivitia.Controles.Label
		Me.txtObservacion = New Brivitia.Controles.TextBox
		Me.lblObservacion = New Brivitia.Controles.Label
		Me.chbActivo = New Brivitia.Controles.CheckBox
		Me.SuspendLayout()
		'
		'btnAceptar
		'
		Me.btnAceptar.Location = New System.Drawing.Point(223, 362)
		Me.btnAceptar.TabIndex = 40
		'
		'btnCancelar
		'
		Me.btnCancelar.Location = New System.Drawing.Point(309, 362)
		Me.btnCancelar.TabIndex = 41
		'
		'lblTipoDocVisitante
		'
		Me.lblTipoDocVisitante.AutoSize = True
		Me.lblTipoDocVisitante.Location = New System.Drawing.Point(24, 19)
		Me.lblTipoDocVisitante.Name = "lblTipoDocVisitante"
		Me.lblTipoDocVisitante.Size = New System.Drawing.Size(60, 13)
		Me.lblTipoDocVisitante.TabIndex = 50
		Me.lblTipoDocVisitante.Text = "Tipo Doc."
		'
		'cmbTipoDocVisitante
		'
		Me.cmbTipoDocVisitante.BindearPropiedadControl = "SelectedValue"
		Me.cmbTipoDocVisitante.BindearPropiedadEntidad = "TipoDocVisitante.TipoDocumento"
		Me.cmbTipoDocVisitante.ForeColorFocus = System.Drawing.Color.Red
		Me.cmbTipoDocVisitante.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.cmbTipoDocVisitante.IsPK = True
		Me.cmbTipoDocVisitante.IsRequired = True
		Me.cmbTipoDocVisitante.Key = ""
		Me.cmbTipoDocVisitante.LabelAsoc = Me.lblTipoDocVisitante
		Me.cmbTipoDocVisitante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbTipoDocVisitante.Location = New System.Drawing.Point(130, 16)
		Me.cmbTipoDocVisitante.Name = "cmbTipoDocVisitante"
		Me.cmbTipoDocVisitante.Size = New System.Drawing.Size(297, 20)
		Me.cmbTipoDocVisitante.TabIndex = 0
		'
		'lblNroDocVisitante
		'
		Me.lblNroDocVisitante.AutoSize = True
		Me.lblNroDocVisitante.Location = New System.Drawing.Point(24, 47)
		Me.lblNroDocVisitante.Name = "lblNroDocVisitante"
		Me.lblNroDocVisitante.Size = New System.Drawing.Size(60, 13)
		Me.lblNroDocVisitante.TabIndex = 51
		Me.lblNroDocVisitante.Text = "Nro. Doc."
		'
		'txtNroDocVisitante
		'
		Me.txtNroDocVisitante.BindearPropiedadControl = "Text"
		Me.txtNroDocVisitante.BindearPropiedadEntidad = "NroDocVisitante"
		Me.txtNroDocVisitante.ForeColorFocus = System.Drawing.Color.Red
		Me.txtNroDocVisitante.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtNroDocVisitante.Formato = ""
		Me.txtNroDocVisitante.IsDecimal = False
		Me.txtNroDocVisitante.IsNumber = True
		Me.txtNroDocVisitante.MaxLength = 12
		Me.txtNroDocVisitante.IsPK = True
		Me.txtNroDocVisitante.IsRequired = True
		Me.txtNroDocVisitante.Key = ""
		Me.txtNroDocVisitante.LabelAsoc = Me.lblNroDocVisitante
		Me.txtNroDocVisitante.Location = New System.Drawing.Point(130, 44)
		Me.txtNroDocVisitante.Name = "txtNroDocVisitante"
		Me.txtNroDocVisitante.Size = New System.Drawing.Size(105, 20)
		Me.txtNroDocVisitante.TabIndex = 1
		'
		'lblNombreVisitante
		'
		Me.lblNombreVisitante.AutoSize = True
		Me.lblNombreVisitante.Location = New System.Drawing.Point(24, 75)
		Me.lblNombreVisitante.Name = "lblNombreVisitante"
		Me.lblNombreVisitante.Size = New System.Drawing.Size(60, 13)
		Me.lblNombreVisitante.TabIndex = 52
		Me.lblNombreVisitante.Text = "Nombre"
		'
		'txtNombreVisitante
		'
		Me.txtNombreVisitante.BindearPropiedadControl = "Text"
		Me.txtNombreVisitante.BindearPropiedadEntidad = "NombreVisitante"
		Me.txtNombreVisitante.ForeColorFocus = System.Drawing.Color.Red
		Me.txtNombreVisitante.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtNombreVisitante.Formato = ""
		Me.txtNombreVisitante.IsDecimal = False
		Me.txtNombreVisitante.IsNumber = False
		Me.txtNombreVisitante.MaxLength = 100
		Me.txtNombreVisitante.IsPK = False
		Me.txtNombreVisitante.IsRequired = True
		Me.txtNombreVisitante.Key = ""
		Me.txtNombreVisitante.LabelAsoc = Me.lblNombreVisitante
		Me.txtNombreVisitante.Location = New System.Drawing.Point(130, 72)
		Me.txtNombreVisitante.Name = "txtNombreVisitante"
		Me.txtNombreVisitante.Size = New System.Drawing.Size(297, 20)
		Me.txtNombreVisitante.TabIndex = 2
		'
		'lblDireccion
		'
		Me.lblDireccion.AutoSize = True
		Me.lblDireccion.Location = New System.Drawing.Point(24, 103)
		Me.lblDireccion.Name = "lblDireccion"
		Me.lblDireccion.Size = New System.Drawing.Size(60, 13)
		Me.lblDireccion.TabIndex = 53
		Me.lblDireccion.Text = "Dirección"
		'
		'txtDireccion
		'
		Me.txtDireccion.BindearPropiedadControl = "Text"
		Me.txtDireccion.BindearPropiedadEntidad = "Direccion"
		Me.txtDireccion.ForeColorFocus = System.Drawing.Color.Red
		Me.txtDireccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtDireccion.Formato = ""
		Me.txtDireccion.IsDecimal = False
		Me.txtDireccion.IsNumber = False
		Me.txtDireccion.MaxLength = 100
		Me.txtDireccion.IsPK = False
		Me.txtDireccion.IsRequired = False
		Me.txtDireccion.Key = ""
		Me.txtDireccion.LabelAsoc = Me.lblDireccion
		Me.txtDireccion.Location = New System.Drawing.Point(130, 100)
		Me.txtDireccion.Name = "txtDireccion"
		Me.txtDireccion.Size = New System.Drawing.Size(297, 20)
		Me.txtDireccion.TabIndex = 3
		'
		'lblLocalidad
		'
		Me.lblLocalidad.AutoSize = True
		Me.lblLocalidad.Location = New System.Drawing.Point(24, 131)
		Me.lblLocalidad.Name = "lblLocalidad"
		Me.lblLocalidad.Size = New System.Drawing.Size(60, 13)
		Me.lblLocalidad.TabIndex = 54
		Me.lblLocalidad.Text = "Localidad"
		'
		'cmbLocalidad
		'
		Me.cmbLocalidad.BindearPropiedadControl = "SelectedValue"
		Me.cmbLocalidad.BindearPropiedadEntidad = "Localidad.IdLocalidad"
		Me.cmbLocalidad.ForeColorFocus = System.Drawing.Color.Red
		Me.cmbLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.cmbLocalidad.IsPK = False
		Me.cmbLocalidad.IsRequired = True
		Me.cmbLocalidad.Key = ""
		Me.cmbLocalidad.LabelAsoc = Me.lblLocalidad
		Me.cmbLocalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbLocalidad.Location = New System.Drawing.Point(130, 128)
		Me.cmbLocalidad.Name = "cmbLocalidad"
		Me.cmbLocalidad.Size = New System.Drawing.Size(297, 20)
		Me.cmbLocalidad.TabIndex = 4
		'
		'lblTelefono
		'
		Me.lblTelefono.AutoSize = True
		Me.lblTelefono.Location = New System.Drawing.Point(24, 159)
		Me.lblTelefono.Name = "lblTelefono"
		Me.lblTelefono.Size = New System.Drawing.Size(60, 13)
		Me.lblTelefono.TabIndex = 55
		Me.lblTelefono.Text = "Teléfono"
		'
		'txtTelefono
		'
		Me.txtTelefono.BindearPropiedadControl = "Text"
		Me.txtTelefono.BindearPropiedadEntidad = "Telefono"
		Me.txtTelefono.ForeColorFocus = System.Drawing.Color.Red
		Me.txtTelefono.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtTelefono.Formato = ""
		Me.txtTelefono.IsDecimal = False
		Me.txtTelefono.IsNumber = False
		Me.txtTelefono.MaxLength = 50
		Me.txtTelefono.IsPK = False
		Me.txtTelefono.IsRequired = False
		Me.txtTelefono.Key = ""
		Me.txtTelefono.LabelAsoc = Me.lblTelefono
		Me.txtTelefono.Location = New System.Drawing.Point(130, 156)
		Me.txtTelefono.Name = "txtTelefono"
		Me.txtTelefono.Size = New System.Drawing.Size(297, 20)
		Me.txtTelefono.TabIndex = 5
		'
		'lblCelular
		'
		Me.lblCelular.AutoSize = True
		Me.lblCelular.Location = New System.Drawing.Point(24, 187)
		Me.lblCelular.Name = "lblCelular"
		Me.lblCelular.Size = New System.Drawing.Size(60, 13)
		Me.lblCelular.TabIndex = 56
		Me.lblCelular.Text = "Celular"
		'
		'txtCelular
		'
		Me.txtCelular.BindearPropiedadControl = "Text"
		Me.txtCelular.BindearPropiedadEntidad = "Celular"
		Me.txtCelular.ForeColorFocus = System.Drawing.Color.Red
		Me.txtCelular.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtCelular.Formato = ""
		Me.txtCelular.IsDecimal = False
		Me.txtCelular.IsNumber = False
		Me.txtCelular.MaxLength = 50
		Me.txtCelular.IsPK = False
		Me.txtCelular.IsRequired = False
		Me.txtCelular.Key = ""
		Me.txtCelular.LabelAsoc = Me.lblCelular
		Me.txtCelular.Location = New System.Drawing.Point(130, 184)
		Me.txtCelular.Name = "txtCelular"
		Me.txtCelular.Size = New System.Drawing.Size(297, 20)
		Me.txtCelular.TabIndex = 6
		'
		'lblCorreoElectronico
		'
		Me.lblCorreoElectronico.AutoSize = True
		Me.lblCorreoElectronico.Location = New System.Drawing.Point(24, 215)
		Me.lblCorreoElectronico.Name = "lblCorreoElectronico"
		Me.lblCorreoElectronico.Size = New System.Drawing.Size(60, 13)
		Me.lblCorreoElectronico.TabIndex = 57
		Me.lblCorreoElectronico.Text = "Correo"
		'
		'txtCorreoElectronico
		'
		Me.txtCorreoElectronico.BindearPropiedadControl = "Text"
		Me.txtCorreoElectronico.BindearPropiedadEntidad = "CorreoElectronico"
		Me.txtCorreoElectronico.ForeColorFocus = System.Drawing.Color.Red
		Me.txtCorreoElectronico.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtCorreoElectronico.Formato = ""
		Me.txtCorreoElectronico.IsDecimal = False
		Me.txtCorreoElectronico.IsNumber = False
		Me.txtCorreoElectronico.MaxLength = 100
		Me.txtCorreoElectronico.IsPK = False
		Me.txtCorreoElectronico.IsRequired = False
		Me.txtCorreoElectronico.Key = ""
		Me.txtCorreoElectronico.LabelAsoc = Me.lblCorreoElectronico
		Me.txtCorreoElectronico.Location = New System.Drawing.Point(130, 212)
		Me.txtCorreoElectronico.Name = "txtCorreoElectronico"
		Me.txtCorreoElectronico.Size = New System.Drawing.Size(297, 20)
		Me.txtCorreoElectronico.TabIndex = 7
		'
		'lblFechaNacimiento
		'
		Me.lblFechaNacimiento.AutoSize = True
		Me.lblFechaNacimiento.Location = New System.Drawing.Point(24, 243)
		Me.lblFechaNacimiento.Name = "lblFechaNacimiento"
		Me.lblFechaNacimiento.Size = New System.Drawing.Size(60, 13)
		Me.lblFechaNacimiento.TabIndex = 58
		Me.lblFechaNacimiento.Text = "Nacimiento"
		'
		'dtpFechaNacimiento
		'
		Me.dtpFechaNacimiento.BindearPropiedadControl = "Value"
		Me.dtpFechaNacimiento.BindearPropiedadEntidad = "FechaNacimiento"
		Me.dtpFechaNacimiento.ForeColorFocus = System.Drawing.Color.Red
		Me.dtpFechaNacimiento.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.dtpFechaNacimiento.IsPK = False
		Me.dtpFechaNacimiento.IsRequired = False
		Me.dtpFechaNacimiento.Key = ""
		Me.dtpFechaNacimiento.LabelAsoc = Me.lblFechaNacimiento
		Me.dtpFechaNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.Short
		Me.dtpFechaNacimiento.Location = New System.Drawing.Point(130, 240)
		Me.dtpFechaNacimiento.Name = "dtpFechaNacimiento"
		Me.dtpFechaNacimiento.Size = New System.Drawing.Size(105, 20)
		Me.dtpFechaNacimiento.TabIndex = 8
		'
		'lblFechaAlta
		'
		Me.lblFechaAlta.AutoSize = True
		Me.lblFechaAlta.Location = New System.Drawing.Point(24, 271)
		Me.lblFechaAlta.Name = "lblFechaAlta"
		Me.lblFechaAlta.Size = New System.Drawing.Size(60, 13)
		Me.lblFechaAlta.TabIndex = 59
		Me.lblFechaAlta.Text = "Alta"
		'
		'dtpFechaAlta
		'
		Me.dtpFechaAlta.BindearPropiedadControl = "Value"
		Me.dtpFechaAlta.BindearPropiedadEntidad = "FechaAlta"
		Me.dtpFechaAlta.ForeColorFocus = System.Drawing.Color.Red
		Me.dtpFechaAlta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.dtpFechaAlta.IsPK = False
		Me.dtpFechaAlta.IsRequired = False
		Me.dtpFechaAlta.Key = ""
		Me.dtpFechaAlta.LabelAsoc = Me.lblFechaAlta
		Me.dtpFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.Short
		Me.dtpFechaAlta.Location = New System.Drawing.Point(130, 268)
		Me.dtpFechaAlta.Name = "dtpFechaAlta"
		Me.dtpFechaAlta.Size = New System.Drawing.Size(105, 20)
		Me.dtpFechaAlta.TabIndex = 9
		'
		'lblObservacion
		'
		Me.lblObservacion.AutoSize = True
		Me.lblObservacion.Location = New System.Drawing.Point(24, 299)
		Me.lblObservacion.Name = "lblObservacion"
		Me.lblObservacion.Size = New System.Drawing.Size(60, 13)
		Me.lblObservacion.TabIndex = 60
		Me.lblObservacion.Text = "Observación"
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
		Me.txtObservacion.MaxLength = 500
		Me.txtObservacion.IsPK = False
		Me.txtObservacion.IsRequired = False
		Me.txtObservacion.Key = ""
		Me.txtObservacion.LabelAsoc = Me.lblObservacion
		Me.txtObservacion.Location = New System.Drawing.Point(130, 296)
		Me.txtObservacion.Name = "txtObservacion"
		Me.txtObservacion.Size = New System.Drawing.Size(297, 20)
		Me.txtObservacion.TabIndex = 10
		'
		'chbActivo
		'
		Me.chbActivo.BindearPropiedadControl = "Checked"
		Me.chbActivo.BindearPropiedadEntidad = "Activo"
		Me.chbActivo.ForeColorFocus = System.Drawing.Color.Red
		Me.chbActivo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.chbActivo.IsPK = False
		Me.chbActivo.IsRequired = False
		Me.chbActivo.Key = ""
		Me.chbActivo.Text = "Activo"
		Me.chbActivo.UseVisualStyleBackColor = True
		Me.chbActivo.Location = New System.Drawing.Point(24, 324)
		Me.chbActivo.Name = "chbActivo"
		Me.chbActivo.Size = New System.Drawing.Size(200, 20)
		Me.chbActivo.TabIndex = 11
		'
		'VisitantesDetalle
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(440, 407)
		Me.Controls.Add(Me.lblTipoDocVisitante)
		Me.Controls.Add(Me.cmbTipoDocVisitante)
		Me.Controls.Add(Me.lblNroDocVisitante)
		Me.Controls.Add(Me.txtNroDocVisitante)
		Me.Controls.Add(Me.lblNombreVisitante)
		Me.Controls.Add(Me.txtNombreVisitante)
		Me.Controls.Add(Me.lblDireccion)
		Me.Controls.Add(Me.txtDireccion)
		Me.Controls.Add(Me.lblLocalidad)
		Me.Controls.Add(Me.cmbLocalidad)
		Me.Controls.Add(Me.lblTelefono)
		Me.Controls.Add(Me.txtTelefono)
		Me.Controls.Add(Me.lblCelular)
		Me.Controls.Add(Me.txtCelular)
		Me.Controls.Add(Me.lblCorreoElectronico)
		Me.Controls.Add(Me.txtCorreoElectronico)
		Me.Controls.Add(Me.lblFechaNacimiento)
		Me.Controls.Add(Me.dtpFechaNacimiento)
		Me.Controls.Add(Me.lblFechaAlta)
		Me.Controls.Add(Me.dtpFechaAlta)
		Me.Controls.Add(Me.lblObservacion)
		Me.Controls.Add(Me.txtObservacion)
		Me.Controls.Add(Me.chbActivo)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "VisitantesDetalle"
		Me.Text = "Visitante"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents cmbTipoDocVisitante As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocVisitante As Brivitia.Controles.Label
    Friend WithEvents txtNroDocVisitante As Brivitia.Controles.TextBox
    Friend WithEvents lblNroDocVisitante As Brivitia.Controles.Label
    Friend WithEvents txtNombreVisitante As Brivitia.Controles.TextBox
    Friend WithEvents lblNombreVisitante As Brivitia.Controles.Label
    Friend WithEvents txtDireccion As Brivitia.Controles.TextBox
    Friend WithEvents lblDireccion As Brivitia.Controles.Label
    Friend WithEvents cmbLocalidad As Brivitia.Controles.ComboBox
    Friend WithEvents lblLocalidad As Brivitia.Controles.Label
    Friend WithEvents txtTelefono As Brivitia.Controles.TextBox
    Friend WithEvents lblTelefono As Brivitia.Controles.Label
    Friend WithEvents txtCelular As Brivitia.Controles.TextBox
    Friend WithEvents lblCelular As Brivitia.Controles.Label
    Friend WithEvents txtCorreoElectronico As Brivitia.Controles.TextBox
    Friend WithEvents lblCorreoElectronico As Brivitia.Controles.Label
    Friend WithEvents dtpFechaNacimiento As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaNacimiento As Brivitia.Controles.Label
    Friend WithEvents dtpFechaAlta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaAlta As Brivitia.Controles.Label
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents lblObservacion As Brivitia.Controles.Label
    Friend WithEvents chbActivo As Brivitia.Controles.CheckBox

End Class
End Namespace
