Namespace Brivitia.Dominios.Win
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class MunicipiosDetalle
        Inherits BaseDetalle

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

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.txtIdMunicipio = New Brivitia.Controles.TextBox
            Me.lblIdMunicipio = New Brivitia.Controles.Label
            Me.cmbLocalidad = New Brivitia.Controles.ComboBox
            Me.lblLocalidad = New Brivitia.Controles.Label
            Me.txtCuitMunicipio = New Brivitia.Controles.TextBox
            Me.lblCuitMunicipio = New Brivitia.Controles.Label
            Me.txtNombreIntendente = New Brivitia.Controles.TextBox
            Me.lblNombreIntendente = New Brivitia.Controles.Label
            Me.txtNombreContacto = New Brivitia.Controles.TextBox
            Me.lblNombreContacto = New Brivitia.Controles.Label
            Me.txtMailContacto = New Brivitia.Controles.TextBox
            Me.lblMailContacto = New Brivitia.Controles.Label
            Me.txtTelefonoContacto = New Brivitia.Controles.TextBox
            Me.lblTelefonoContacto = New Brivitia.Controles.Label
            Me.dtpFechaInicioContrato = New Brivitia.Controles.DateTimePicker
            Me.lblFechaInicioContrato = New Brivitia.Controles.Label
            Me.dtpFechaVencimientoContrato = New Brivitia.Controles.DateTimePicker
            Me.lblFechaVencimientoContrato = New Brivitia.Controles.Label
            Me.txtProrroga = New Brivitia.Controles.TextBox
            Me.lblProrroga = New Brivitia.Controles.Label
            Me.txtPorcentajeFacturacion = New Brivitia.Controles.TextBox
            Me.lblPorcentajeFacturacion = New Brivitia.Controles.Label
            Me.txtPromedioFacturacion = New Brivitia.Controles.TextBox
            Me.lblPromedioFacturacion = New Brivitia.Controles.Label
            Me.chkHabilitadoParaCuentas = New Brivitia.Controles.CheckBox
            Me.chkHabilitadoParaFacturacion = New Brivitia.Controles.CheckBox
            Me.SuspendLayout()
            Me.txtIdMunicipio.BindearPropiedadControl = "Text"
            Me.txtIdMunicipio.BindearPropiedadEntidad = "IdMunicipio"
            Me.txtIdMunicipio.Name = "txtIdMunicipio"
            Me.txtIdMunicipio.Location = New System.Drawing.Point(150, 15)
            Me.txtIdMunicipio.Size = New System.Drawing.Size(250, 20)
            Me.txtIdMunicipio.LabelAsoc = Me.lblIdMunicipio
            Me.lblIdMunicipio.AutoSize = True
            Me.lblIdMunicipio.Location = New System.Drawing.Point(10, 18)
            Me.lblIdMunicipio.Name = "lblIdMunicipio"
            Me.lblIdMunicipio.Text = "Codigo"
            Me.txtIdMunicipio.IsNumber = True
            Me.txtIdMunicipio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.cmbLocalidad.BindearPropiedadControl = "SelectedValue"
            Me.cmbLocalidad.BindearPropiedadEntidad = "Localidad.IdLocalidad"
            Me.cmbLocalidad.Name = "cmbLocalidad"
            Me.cmbLocalidad.Location = New System.Drawing.Point(150, 43)
            Me.cmbLocalidad.Size = New System.Drawing.Size(250, 20)
            Me.cmbLocalidad.LabelAsoc = Me.lblLocalidad
            Me.lblLocalidad.AutoSize = True
            Me.lblLocalidad.Location = New System.Drawing.Point(10, 46)
            Me.lblLocalidad.Name = "lblLocalidad"
            Me.lblLocalidad.Text = "Localidad"
            Me.cmbLocalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.txtCuitMunicipio.BindearPropiedadControl = "Text"
            Me.txtCuitMunicipio.BindearPropiedadEntidad = "CuitMunicipio"
            Me.txtCuitMunicipio.Name = "txtCuitMunicipio"
            Me.txtCuitMunicipio.Location = New System.Drawing.Point(150, 71)
            Me.txtCuitMunicipio.Size = New System.Drawing.Size(250, 20)
            Me.txtCuitMunicipio.LabelAsoc = Me.lblCuitMunicipio
            Me.lblCuitMunicipio.AutoSize = True
            Me.lblCuitMunicipio.Location = New System.Drawing.Point(10, 74)
            Me.lblCuitMunicipio.Name = "lblCuitMunicipio"
            Me.lblCuitMunicipio.Text = "CUIT"
            Me.txtCuitMunicipio.IsNumber = True
            Me.txtCuitMunicipio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.txtNombreIntendente.BindearPropiedadControl = "Text"
            Me.txtNombreIntendente.BindearPropiedadEntidad = "NombreIntendente"
            Me.txtNombreIntendente.Name = "txtNombreIntendente"
            Me.txtNombreIntendente.Location = New System.Drawing.Point(150, 99)
            Me.txtNombreIntendente.Size = New System.Drawing.Size(250, 20)
            Me.txtNombreIntendente.LabelAsoc = Me.lblNombreIntendente
            Me.lblNombreIntendente.AutoSize = True
            Me.lblNombreIntendente.Location = New System.Drawing.Point(10, 102)
            Me.lblNombreIntendente.Name = "lblNombreIntendente"
            Me.lblNombreIntendente.Text = "Intendente"
            Me.txtNombreContacto.BindearPropiedadControl = "Text"
            Me.txtNombreContacto.BindearPropiedadEntidad = "NombreContacto"
            Me.txtNombreContacto.Name = "txtNombreContacto"
            Me.txtNombreContacto.Location = New System.Drawing.Point(150, 127)
            Me.txtNombreContacto.Size = New System.Drawing.Size(250, 20)
            Me.txtNombreContacto.LabelAsoc = Me.lblNombreContacto
            Me.lblNombreContacto.AutoSize = True
            Me.lblNombreContacto.Location = New System.Drawing.Point(10, 130)
            Me.lblNombreContacto.Name = "lblNombreContacto"
            Me.lblNombreContacto.Text = "Contacto"
            Me.txtMailContacto.BindearPropiedadControl = "Text"
            Me.txtMailContacto.BindearPropiedadEntidad = "MailContacto"
            Me.txtMailContacto.Name = "txtMailContacto"
            Me.txtMailContacto.Location = New System.Drawing.Point(150, 155)
            Me.txtMailContacto.Size = New System.Drawing.Size(250, 20)
            Me.txtMailContacto.LabelAsoc = Me.lblMailContacto
            Me.lblMailContacto.AutoSize = True
            Me.lblMailContacto.Location = New System.Drawing.Point(10, 158)
            Me.lblMailContacto.Name = "lblMailContacto"
            Me.lblMailContacto.Text = "Correo del contacto"
            Me.txtTelefonoContacto.BindearPropiedadControl = "Text"
            Me.txtTelefonoContacto.BindearPropiedadEntidad = "TelefonoContacto"
            Me.txtTelefonoContacto.Name = "txtTelefonoContacto"
            Me.txtTelefonoContacto.Location = New System.Drawing.Point(150, 183)
            Me.txtTelefonoContacto.Size = New System.Drawing.Size(250, 20)
            Me.txtTelefonoContacto.LabelAsoc = Me.lblTelefonoContacto
            Me.lblTelefonoContacto.AutoSize = True
            Me.lblTelefonoContacto.Location = New System.Drawing.Point(10, 186)
            Me.lblTelefonoContacto.Name = "lblTelefonoContacto"
            Me.lblTelefonoContacto.Text = "Telefono del contacto"
            Me.dtpFechaInicioContrato.BindearPropiedadControl = "Value"
            Me.dtpFechaInicioContrato.BindearPropiedadEntidad = "FechaInicioContrato"
            Me.dtpFechaInicioContrato.Name = "dtpFechaInicioContrato"
            Me.dtpFechaInicioContrato.Location = New System.Drawing.Point(150, 211)
            Me.dtpFechaInicioContrato.Size = New System.Drawing.Size(250, 20)
            Me.dtpFechaInicioContrato.LabelAsoc = Me.lblFechaInicioContrato
            Me.lblFechaInicioContrato.AutoSize = True
            Me.lblFechaInicioContrato.Location = New System.Drawing.Point(10, 214)
            Me.lblFechaInicioContrato.Name = "lblFechaInicioContrato"
            Me.lblFechaInicioContrato.Text = "Inicio del contrato"
            Me.dtpFechaInicioContrato.Format = System.Windows.Forms.DateTimePickerFormat.Short
            Me.dtpFechaVencimientoContrato.BindearPropiedadControl = "Value"
            Me.dtpFechaVencimientoContrato.BindearPropiedadEntidad = "FechaVencimientoContrato"
            Me.dtpFechaVencimientoContrato.Name = "dtpFechaVencimientoContrato"
            Me.dtpFechaVencimientoContrato.Location = New System.Drawing.Point(150, 239)
            Me.dtpFechaVencimientoContrato.Size = New System.Drawing.Size(250, 20)
            Me.dtpFechaVencimientoContrato.LabelAsoc = Me.lblFechaVencimientoContrato
            Me.lblFechaVencimientoContrato.AutoSize = True
            Me.lblFechaVencimientoContrato.Location = New System.Drawing.Point(10, 242)
            Me.lblFechaVencimientoContrato.Name = "lblFechaVencimientoContrato"
            Me.lblFechaVencimientoContrato.Text = "Vencimiento del contrato"
            Me.dtpFechaVencimientoContrato.Format = System.Windows.Forms.DateTimePickerFormat.Short
            Me.txtProrroga.BindearPropiedadControl = "Text"
            Me.txtProrroga.BindearPropiedadEntidad = "Prorroga"
            Me.txtProrroga.Name = "txtProrroga"
            Me.txtProrroga.Location = New System.Drawing.Point(150, 267)
            Me.txtProrroga.Size = New System.Drawing.Size(250, 20)
            Me.txtProrroga.LabelAsoc = Me.lblProrroga
            Me.lblProrroga.AutoSize = True
            Me.lblProrroga.Location = New System.Drawing.Point(10, 270)
            Me.lblProrroga.Name = "lblProrroga"
            Me.lblProrroga.Text = "Prorroga (meses)"
            Me.txtProrroga.IsNumber = True
            Me.txtProrroga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.txtPorcentajeFacturacion.BindearPropiedadControl = "Text"
            Me.txtPorcentajeFacturacion.BindearPropiedadEntidad = "PorcentajeFacturacion"
            Me.txtPorcentajeFacturacion.Name = "txtPorcentajeFacturacion"
            Me.txtPorcentajeFacturacion.Location = New System.Drawing.Point(150, 295)
            Me.txtPorcentajeFacturacion.Size = New System.Drawing.Size(250, 20)
            Me.txtPorcentajeFacturacion.LabelAsoc = Me.lblPorcentajeFacturacion
            Me.lblPorcentajeFacturacion.AutoSize = True
            Me.lblPorcentajeFacturacion.Location = New System.Drawing.Point(10, 298)
            Me.lblPorcentajeFacturacion.Name = "lblPorcentajeFacturacion"
            Me.lblPorcentajeFacturacion.Text = "% de facturacion"
            Me.txtPorcentajeFacturacion.IsDecimal = True
            Me.txtPorcentajeFacturacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.txtPromedioFacturacion.BindearPropiedadControl = "Text"
            Me.txtPromedioFacturacion.BindearPropiedadEntidad = "PromedioFacturacion"
            Me.txtPromedioFacturacion.Name = "txtPromedioFacturacion"
            Me.txtPromedioFacturacion.Location = New System.Drawing.Point(150, 323)
            Me.txtPromedioFacturacion.Size = New System.Drawing.Size(250, 20)
            Me.txtPromedioFacturacion.LabelAsoc = Me.lblPromedioFacturacion
            Me.lblPromedioFacturacion.AutoSize = True
            Me.lblPromedioFacturacion.Location = New System.Drawing.Point(10, 326)
            Me.lblPromedioFacturacion.Name = "lblPromedioFacturacion"
            Me.lblPromedioFacturacion.Text = "Promedio de facturacion"
            Me.txtPromedioFacturacion.IsDecimal = True
            Me.txtPromedioFacturacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.chkHabilitadoParaCuentas.BindearPropiedadControl = "Checked"
            Me.chkHabilitadoParaCuentas.BindearPropiedadEntidad = "HabilitadoParaCuentas"
            Me.chkHabilitadoParaCuentas.Name = "chkHabilitadoParaCuentas"
            Me.chkHabilitadoParaCuentas.Location = New System.Drawing.Point(10, 351)
            Me.chkHabilitadoParaCuentas.Text = "Habilitado para cuentas"
            Me.chkHabilitadoParaCuentas.AutoSize = True
            Me.chkHabilitadoParaFacturacion.BindearPropiedadControl = "Checked"
            Me.chkHabilitadoParaFacturacion.BindearPropiedadEntidad = "HabilitadoParaFacturacion"
            Me.chkHabilitadoParaFacturacion.Name = "chkHabilitadoParaFacturacion"
            Me.chkHabilitadoParaFacturacion.Location = New System.Drawing.Point(10, 377)
            Me.chkHabilitadoParaFacturacion.Text = "Habilitado para facturacion"
            Me.chkHabilitadoParaFacturacion.AutoSize = True
            Me.btnAceptar.Location = New System.Drawing.Point(230, 413)
            Me.btnCancelar.Location = New System.Drawing.Point(323, 413)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(420, 458)
            Me.Controls.Add(Me.lblIdMunicipio)
            Me.Controls.Add(Me.txtIdMunicipio)
            Me.Controls.Add(Me.lblLocalidad)
            Me.Controls.Add(Me.cmbLocalidad)
            Me.Controls.Add(Me.lblCuitMunicipio)
            Me.Controls.Add(Me.txtCuitMunicipio)
            Me.Controls.Add(Me.lblNombreIntendente)
            Me.Controls.Add(Me.txtNombreIntendente)
            Me.Controls.Add(Me.lblNombreContacto)
            Me.Controls.Add(Me.txtNombreContacto)
            Me.Controls.Add(Me.lblMailContacto)
            Me.Controls.Add(Me.txtMailContacto)
            Me.Controls.Add(Me.lblTelefonoContacto)
            Me.Controls.Add(Me.txtTelefonoContacto)
            Me.Controls.Add(Me.lblFechaInicioContrato)
            Me.Controls.Add(Me.dtpFechaInicioContrato)
            Me.Controls.Add(Me.lblFechaVencimientoContrato)
            Me.Controls.Add(Me.dtpFechaVencimientoContrato)
            Me.Controls.Add(Me.lblProrroga)
            Me.Controls.Add(Me.txtProrroga)
            Me.Controls.Add(Me.lblPorcentajeFacturacion)
            Me.Controls.Add(Me.txtPorcentajeFacturacion)
            Me.Controls.Add(Me.lblPromedioFacturacion)
            Me.Controls.Add(Me.txtPromedioFacturacion)
            Me.Controls.Add(Me.chkHabilitadoParaCuentas)
            Me.Controls.Add(Me.chkHabilitadoParaFacturacion)
            Me.Name = "MunicipiosDetalle"
            Me.Text = "Municipios"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents txtIdMunicipio As Brivitia.Controles.TextBox
        Friend WithEvents lblIdMunicipio As Brivitia.Controles.Label
        Friend WithEvents cmbLocalidad As Brivitia.Controles.ComboBox
        Friend WithEvents lblLocalidad As Brivitia.Controles.Label
        Friend WithEvents txtCuitMunicipio As Brivitia.Controles.TextBox
        Friend WithEvents lblCuitMunicipio As Brivitia.Controles.Label
        Friend WithEvents txtNombreIntendente As Brivitia.Controles.TextBox
        Friend WithEvents lblNombreIntendente As Brivitia.Controles.Label
        Friend WithEvents txtNombreContacto As Brivitia.Controles.TextBox
        Friend WithEvents lblNombreContacto As Brivitia.Controles.Label
        Friend WithEvents txtMailContacto As Brivitia.Controles.TextBox
        Friend WithEvents lblMailContacto As Brivitia.Controles.Label
        Friend WithEvents txtTelefonoContacto As Brivitia.Controles.TextBox
        Friend WithEvents lblTelefonoContacto As Brivitia.Controles.Label
        Friend WithEvents dtpFechaInicioContrato As Brivitia.Controles.DateTimePicker
        Friend WithEvents lblFechaInicioContrato As Brivitia.Controles.Label
        Friend WithEvents dtpFechaVencimientoContrato As Brivitia.Controles.DateTimePicker
        Friend WithEvents lblFechaVencimientoContrato As Brivitia.Controles.Label
        Friend WithEvents txtProrroga As Brivitia.Controles.TextBox
        Friend WithEvents lblProrroga As Brivitia.Controles.Label
        Friend WithEvents txtPorcentajeFacturacion As Brivitia.Controles.TextBox
        Friend WithEvents lblPorcentajeFacturacion As Brivitia.Controles.Label
        Friend WithEvents txtPromedioFacturacion As Brivitia.Controles.TextBox
        Friend WithEvents lblPromedioFacturacion As Brivitia.Controles.Label
        Friend WithEvents chkHabilitadoParaCuentas As Brivitia.Controles.CheckBox
        Friend WithEvents chkHabilitadoParaFacturacion As Brivitia.Controles.CheckBox
    End Class
End Namespace
