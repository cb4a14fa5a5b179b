<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisitantesDetalle
    Inherits Brivitia.Win.BaseDetalle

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDoc = New Brivitia.Controles.Label()
        Me.txtNroDocVisitante = New Brivitia.Controles.TextBox()
        Me.lblNroDocVisitante = New Brivitia.Controles.Label()
        Me.txtNombreVisitante = New Brivitia.Controles.TextBox()
        Me.lblNombreVisitante = New Brivitia.Controles.Label()
        Me.txtDireccion = New Brivitia.Controles.TextBox()
        Me.lblDireccion = New Brivitia.Controles.Label()
        Me.bscCodigoLocalidad = New Brivitia.Controles.Buscador()
        Me.lblCodigoLocalidad = New Brivitia.Controles.Label()
        Me.txtTelefono = New Brivitia.Controles.TextBox()
        Me.lblTelefono = New Brivitia.Controles.Label()
        Me.txtCelular = New Brivitia.Controles.TextBox()
        Me.lblCelular = New Brivitia.Controles.Label()
        Me.txtCorreoElectronico = New Brivitia.Controles.TextBox()
        Me.lblCorreoElectronico = New Brivitia.Controles.Label()
        Me.dtpFechaNacimiento = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaNacimiento = New Brivitia.Controles.Label()
        Me.dtpFechaAlta = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaAlta = New Brivitia.Controles.Label()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.lblObservacion = New Brivitia.Controles.Label()
        Me.bscNombreLocalidad = New Brivitia.Controles.Buscador()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(229, 244)
        Me.btnAceptar.TabIndex = 12
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(315, 244)
        Me.btnCancelar.TabIndex = 13
        '
        'lblTipoDoc
        '
        Me.lblTipoDoc.AutoSize = True
        Me.lblTipoDoc.Location = New System.Drawing.Point(14, 20)
        Me.lblTipoDoc.Name = "lblTipoDoc"
        Me.lblTipoDoc.Text = "Tipo Doc."
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDoc.BindearPropiedadEntidad = "TipoDocVisitante.TipoDocumento"
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.IsPK = True
        Me.cmbTipoDoc.IsRequired = True
        Me.cmbTipoDoc.LabelAsoc = Me.lblTipoDoc
        Me.cmbTipoDoc.Location = New System.Drawing.Point(110, 16)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(70, 20)
        Me.cmbTipoDoc.TabIndex = 0
        '
        'lblNroDocVisitante
        '
        Me.lblNroDocVisitante.AutoSize = True
        Me.lblNroDocVisitante.Location = New System.Drawing.Point(220, 20)
        Me.lblNroDocVisitante.Name = "lblNroDocVisitante"
        Me.lblNroDocVisitante.Text = "Nro. Doc."
        '
        'txtNroDocVisitante
        '
        Me.txtNroDocVisitante.BindearPropiedadControl = "Text"
        Me.txtNroDocVisitante.BindearPropiedadEntidad = "NroDocVisitante"
        Me.txtNroDocVisitante.IsNumber = True
        Me.txtNroDocVisitante.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNroDocVisitante.IsPK = True
        Me.txtNroDocVisitante.IsRequired = True
        Me.txtNroDocVisitante.LabelAsoc = Me.lblNroDocVisitante
        Me.txtNroDocVisitante.Location = New System.Drawing.Point(290, 16)
        Me.txtNroDocVisitante.Name = "txtNroDocVisitante"
        Me.txtNroDocVisitante.Size = New System.Drawing.Size(100, 20)
        Me.txtNroDocVisitante.TabIndex = 1
        '
        'lblNombreVisitante
        '
        Me.lblNombreVisitante.AutoSize = True
        Me.lblNombreVisitante.Location = New System.Drawing.Point(14, 48)
        Me.lblNombreVisitante.Name = "lblNombreVisitante"
        Me.lblNombreVisitante.Text = "Nombre"
        '
        'txtNombreVisitante
        '
        Me.txtNombreVisitante.BindearPropiedadControl = "Text"
        Me.txtNombreVisitante.BindearPropiedadEntidad = "NombreVisitante"
        Me.txtNombreVisitante.IsPK = False
        Me.txtNombreVisitante.IsRequired = True
        Me.txtNombreVisitante.LabelAsoc = Me.lblNombreVisitante
        Me.txtNombreVisitante.Location = New System.Drawing.Point(110, 44)
        Me.txtNombreVisitante.Name = "txtNombreVisitante"
        Me.txtNombreVisitante.Size = New System.Drawing.Size(280, 20)
        Me.txtNombreVisitante.TabIndex = 2
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.Location = New System.Drawing.Point(14, 76)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Text = "Dirección"
        '
        'txtDireccion
        '
        Me.txtDireccion.BindearPropiedadControl = "Text"
        Me.txtDireccion.BindearPropiedadEntidad = "Direccion"
        Me.txtDireccion.IsPK = False
        Me.txtDireccion.IsRequired = False
        Me.txtDireccion.LabelAsoc = Me.lblDireccion
        Me.txtDireccion.Location = New System.Drawing.Point(110, 72)
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(280, 20)
        Me.txtDireccion.TabIndex = 3
        '
        'lblCodigoLocalidad
        '
        Me.lblCodigoLocalidad.AutoSize = True
        Me.lblCodigoLocalidad.Location = New System.Drawing.Point(14, 104)
        Me.lblCodigoLocalidad.Name = "lblCodigoLocalidad"
        Me.lblCodigoLocalidad.Text = "Localidad"
        '
        'bscCodigoLocalidad
        '
        Me.bscCodigoLocalidad.BindearPropiedadControl = "Text"
        Me.bscCodigoLocalidad.BindearPropiedadEntidad = "Localidad.IdLocalidad"
        Me.bscCodigoLocalidad.IsPK = False
        Me.bscCodigoLocalidad.IsRequired = False
        Me.bscCodigoLocalidad.LabelAsoc = Me.lblCodigoLocalidad
        Me.bscCodigoLocalidad.Location = New System.Drawing.Point(110, 100)
        Me.bscCodigoLocalidad.Name = "bscCodigoLocalidad"
        Me.bscCodigoLocalidad.Size = New System.Drawing.Size(70, 20)
        Me.bscCodigoLocalidad.TabIndex = 4
        '
        'bscNombreLocalidad
        '
        Me.bscNombreLocalidad.Location = New System.Drawing.Point(186, 100)
        Me.bscNombreLocalidad.Name = "bscNombreLocalidad"
        Me.bscNombreLocalidad.Size = New System.Drawing.Size(204, 20)
        Me.bscNombreLocalidad.TabIndex = 5
        '
        'lblTelefono
        '
        Me.lblTelefono.AutoSize = True
        Me.lblTelefono.Location = New System.Drawing.Point(14, 132)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Text = "Teléfono"
        '
        'txtTelefono
        '
        Me.txtTelefono.BindearPropiedadControl = "Text"
        Me.txtTelefono.BindearPropiedadEntidad = "Telefono"
        Me.txtTelefono.IsPK = False
        Me.txtTelefono.IsRequired = False
        Me.txtTelefono.LabelAsoc = Me.lblTelefono
        Me.txtTelefono.Location = New System.Drawing.Point(110, 128)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(110, 20)
        Me.txtTelefono.TabIndex = 6
        '
        'lblCelular
        '
        Me.lblCelular.AutoSize = True
        Me.lblCelular.Location = New System.Drawing.Point(220, 132)
        Me.lblCelular.Name = "lblCelular"
        Me.lblCelular.Text = "Celular"
        '
        'txtCelular
        '
        Me.txtCelular.BindearPropiedadControl = "Text"
        Me.txtCelular.BindearPropiedadEntidad = "Celular"
        Me.txtCelular.IsPK = False
        Me.txtCelular.IsRequired = False
        Me.txtCelular.LabelAsoc = Me.lblCelular
        Me.txtCelular.Location = New System.Drawing.Point(290, 128)
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Size = New System.Drawing.Size(100, 20)
        Me.txtCelular.TabIndex = 7
        '
        'lblCorreoElectronico
        '
        Me.lblCorreoElectronico.AutoSize = True
        Me.lblCorreoElectronico.Location = New System.Drawing.Point(14, 160)
        Me.lblCorreoElectronico.Name = "lblCorreoElectronico"
        Me.lblCorreoElectronico.Text = "Correo"
        '
        'txtCorreoElectronico
        '
        Me.txtCorreoElectronico.BindearPropiedadControl = "Text"
        Me.txtCorreoElectronico.BindearPropiedadEntidad = "CorreoElectronico"
        Me.txtCorreoElectronico.IsPK = False
        Me.txtCorreoElectronico.IsRequired = False
        Me.txtCorreoElectronico.LabelAsoc = Me.lblCorreoElectronico
        Me.txtCorreoElectronico.Location = New System.Drawing.Point(110, 156)
        Me.txtCorreoElectronico.Name = "txtCorreoElectronico"
        Me.txtCorreoElectronico.Size = New System.Drawing.Size(280, 20)
        Me.txtCorreoElectronico.TabIndex = 8
        '
        'lblFechaNacimiento
        '
        Me.lblFechaNacimiento.AutoSize = True
        Me.lblFechaNacimiento.Location = New System.Drawing.Point(14, 188)
        Me.lblFechaNacimiento.Name = "lblFechaNacimiento"
        Me.lblFechaNacimiento.Text = "Fecha Nac."
        '
        'dtpFechaNacimiento
        '
        Me.dtpFechaNacimiento.BindearPropiedadControl = "Value"
        Me.dtpFechaNacimiento.BindearPropiedadEntidad = "FechaNacimiento"
        Me.dtpFechaNacimiento.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaNacimiento.IsPK = False
        Me.dtpFechaNacimiento.IsRequired = False
        Me.dtpFechaNacimiento.LabelAsoc = Me.lblFechaNacimiento
        Me.dtpFechaNacimiento.Location = New System.Drawing.Point(110, 184)
        Me.dtpFechaNacimiento.Name = "dtpFechaNacimiento"
        Me.dtpFechaNacimiento.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaNacimiento.TabIndex = 9
        '
        'lblFechaAlta
        '
        Me.lblFechaAlta.AutoSize = True
        Me.lblFechaAlta.Location = New System.Drawing.Point(220, 188)
        Me.lblFechaAlta.Name = "lblFechaAlta"
        Me.lblFechaAlta.Text = "Alta"
        '
        'dtpFechaAlta
        '
        Me.dtpFechaAlta.BindearPropiedadControl = "Value"
        Me.dtpFechaAlta.BindearPropiedadEntidad = "FechaAlta"
        Me.dtpFechaAlta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaAlta.IsPK = False
        Me.dtpFechaAlta.IsRequired = False
        Me.dtpFechaAlta.LabelAsoc = Me.lblFechaAlta
        Me.dtpFechaAlta.Location = New System.Drawing.Point(290, 184)
        Me.dtpFechaAlta.Name = "dtpFechaAlta"
        Me.dtpFechaAlta.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaAlta.TabIndex = 10
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.Location = New System.Drawing.Point(14, 216)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Text = "Observación"
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = "Observacion"
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.LabelAsoc = Me.lblObservacion
        Me.txtObservacion.Location = New System.Drawing.Point(110, 212)
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(280, 20)
        Me.txtObservacion.TabIndex = 11
        '
        'VisitantesDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(408, 280)
        Me.Controls.Add(Me.cmbTipoDoc)
        Me.Controls.Add(Me.lblTipoDoc)
        Me.Controls.Add(Me.txtNroDocVisitante)
        Me.Controls.Add(Me.lblNroDocVisitante)
        Me.Controls.Add(Me.txtNombreVisitante)
        Me.Controls.Add(Me.lblNombreVisitante)
        Me.Controls.Add(Me.txtDireccion)
        Me.Controls.Add(Me.lblDireccion)
        Me.Controls.Add(Me.bscCodigoLocalidad)
        Me.Controls.Add(Me.lblCodigoLocalidad)
        Me.Controls.Add(Me.txtTelefono)
        Me.Controls.Add(Me.lblTelefono)
        Me.Controls.Add(Me.txtCelular)
        Me.Controls.Add(Me.lblCelular)
        Me.Controls.Add(Me.txtCorreoElectronico)
        Me.Controls.Add(Me.lblCorreoElectronico)
        Me.Controls.Add(Me.dtpFechaNacimiento)
        Me.Controls.Add(Me.lblFechaNacimiento)
        Me.Controls.Add(Me.dtpFechaAlta)
        Me.Controls.Add(Me.lblFechaAlta)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.lblObservacion)
        Me.Controls.Add(Me.bscNombreLocalidad)
        Me.Name = "VisitantesDetalle"
        Me.Text = "Visitante"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDoc As Brivitia.Controles.Label
    Friend WithEvents txtNroDocVisitante As Brivitia.Controles.TextBox
    Friend WithEvents lblNroDocVisitante As Brivitia.Controles.Label
    Friend WithEvents txtNombreVisitante As Brivitia.Controles.TextBox
    Friend WithEvents lblNombreVisitante As Brivitia.Controles.Label
    Friend WithEvents txtDireccion As Brivitia.Controles.TextBox
    Friend WithEvents lblDireccion As Brivitia.Controles.Label
    Friend WithEvents bscCodigoLocalidad As Brivitia.Controles.Buscador
    Friend WithEvents lblCodigoLocalidad As Brivitia.Controles.Label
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
    Friend WithEvents bscNombreLocalidad As Brivitia.Controles.Buscador
End Class
