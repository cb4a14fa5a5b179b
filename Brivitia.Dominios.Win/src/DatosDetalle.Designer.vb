Namespace Brivitia.Dominios.Win
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class DatosDetalle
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
            Me.txtPatenteVehiculo = New Brivitia.Controles.TextBox
            Me.lblPatenteVehiculo = New Brivitia.Controles.Label
            Me.cmbTipoVehiculo = New Brivitia.Controles.ComboBox
            Me.lblTipoVehiculo = New Brivitia.Controles.Label
            Me.txtMarcaVehiculo = New Brivitia.Controles.TextBox
            Me.lblMarcaVehiculo = New Brivitia.Controles.Label
            Me.txtAnioVehiculo = New Brivitia.Controles.TextBox
            Me.lblAnioVehiculo = New Brivitia.Controles.Label
            Me.txtTitular = New Brivitia.Controles.TextBox
            Me.lblTitular = New Brivitia.Controles.Label
            Me.txtTipoDocumento = New Brivitia.Controles.TextBox
            Me.lblTipoDocumento = New Brivitia.Controles.Label
            Me.txtDocumento = New Brivitia.Controles.TextBox
            Me.lblDocumento = New Brivitia.Controles.Label
            Me.txtDomicilio = New Brivitia.Controles.TextBox
            Me.lblDomicilio = New Brivitia.Controles.Label
            Me.cmbLocalidad = New Brivitia.Controles.ComboBox
            Me.lblLocalidad = New Brivitia.Controles.Label
            Me.txtTelefono = New Brivitia.Controles.TextBox
            Me.lblTelefono = New Brivitia.Controles.Label
            Me.txtCorreoElectronicoTenedor = New Brivitia.Controles.TextBox
            Me.lblCorreoElectronicoTenedor = New Brivitia.Controles.Label
            Me.txtObservacion1 = New Brivitia.Controles.TextBox
            Me.lblObservacion1 = New Brivitia.Controles.Label
            Me.SuspendLayout()
            Me.txtPatenteVehiculo.BindearPropiedadControl = "Text"
            Me.txtPatenteVehiculo.BindearPropiedadEntidad = "PatenteVehiculo"
            Me.txtPatenteVehiculo.Name = "txtPatenteVehiculo"
            Me.txtPatenteVehiculo.Location = New System.Drawing.Point(150, 15)
            Me.txtPatenteVehiculo.Size = New System.Drawing.Size(410, 20)
            Me.txtPatenteVehiculo.LabelAsoc = Me.lblPatenteVehiculo
            Me.lblPatenteVehiculo.AutoSize = True
            Me.lblPatenteVehiculo.Location = New System.Drawing.Point(10, 18)
            Me.lblPatenteVehiculo.Name = "lblPatenteVehiculo"
            Me.lblPatenteVehiculo.Text = "Dominio"
            Me.cmbTipoVehiculo.BindearPropiedadControl = "SelectedValue"
            Me.cmbTipoVehiculo.BindearPropiedadEntidad = "TipoVehiculo.IdTipoVehiculo"
            Me.cmbTipoVehiculo.Name = "cmbTipoVehiculo"
            Me.cmbTipoVehiculo.Location = New System.Drawing.Point(150, 43)
            Me.cmbTipoVehiculo.Size = New System.Drawing.Size(410, 20)
            Me.cmbTipoVehiculo.LabelAsoc = Me.lblTipoVehiculo
            Me.lblTipoVehiculo.AutoSize = True
            Me.lblTipoVehiculo.Location = New System.Drawing.Point(10, 46)
            Me.lblTipoVehiculo.Name = "lblTipoVehiculo"
            Me.lblTipoVehiculo.Text = "Tipo de vehiculo"
            Me.cmbTipoVehiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.txtMarcaVehiculo.BindearPropiedadControl = "Text"
            Me.txtMarcaVehiculo.BindearPropiedadEntidad = "MarcaVehiculo"
            Me.txtMarcaVehiculo.Name = "txtMarcaVehiculo"
            Me.txtMarcaVehiculo.Location = New System.Drawing.Point(150, 71)
            Me.txtMarcaVehiculo.Size = New System.Drawing.Size(410, 20)
            Me.txtMarcaVehiculo.LabelAsoc = Me.lblMarcaVehiculo
            Me.lblMarcaVehiculo.AutoSize = True
            Me.lblMarcaVehiculo.Location = New System.Drawing.Point(10, 74)
            Me.lblMarcaVehiculo.Name = "lblMarcaVehiculo"
            Me.lblMarcaVehiculo.Text = "Marca"
            Me.txtAnioVehiculo.BindearPropiedadControl = "Text"
            Me.txtAnioVehiculo.BindearPropiedadEntidad = "AnioVehiculo"
            Me.txtAnioVehiculo.Name = "txtAnioVehiculo"
            Me.txtAnioVehiculo.Location = New System.Drawing.Point(150, 99)
            Me.txtAnioVehiculo.Size = New System.Drawing.Size(410, 20)
            Me.txtAnioVehiculo.LabelAsoc = Me.lblAnioVehiculo
            Me.lblAnioVehiculo.AutoSize = True
            Me.lblAnioVehiculo.Location = New System.Drawing.Point(10, 102)
            Me.lblAnioVehiculo.Name = "lblAnioVehiculo"
            Me.lblAnioVehiculo.Text = "Año"
            Me.txtAnioVehiculo.IsNumber = True
            Me.txtAnioVehiculo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.txtTitular.BindearPropiedadControl = "Text"
            Me.txtTitular.BindearPropiedadEntidad = "Titular"
            Me.txtTitular.Name = "txtTitular"
            Me.txtTitular.Location = New System.Drawing.Point(150, 127)
            Me.txtTitular.Size = New System.Drawing.Size(410, 20)
            Me.txtTitular.LabelAsoc = Me.lblTitular
            Me.lblTitular.AutoSize = True
            Me.lblTitular.Location = New System.Drawing.Point(10, 130)
            Me.lblTitular.Name = "lblTitular"
            Me.lblTitular.Text = "Titular"
            Me.txtTipoDocumento.BindearPropiedadControl = "Text"
            Me.txtTipoDocumento.BindearPropiedadEntidad = "TipoDocumento"
            Me.txtTipoDocumento.Name = "txtTipoDocumento"
            Me.txtTipoDocumento.Location = New System.Drawing.Point(150, 155)
            Me.txtTipoDocumento.Size = New System.Drawing.Size(410, 20)
            Me.txtTipoDocumento.LabelAsoc = Me.lblTipoDocumento
            Me.lblTipoDocumento.AutoSize = True
            Me.lblTipoDocumento.Location = New System.Drawing.Point(10, 158)
            Me.lblTipoDocumento.Name = "lblTipoDocumento"
            Me.lblTipoDocumento.Text = "Tipo de documento"
            Me.txtDocumento.BindearPropiedadControl = "Text"
            Me.txtDocumento.BindearPropiedadEntidad = "Documento"
            Me.txtDocumento.Name = "txtDocumento"
            Me.txtDocumento.Location = New System.Drawing.Point(150, 183)
            Me.txtDocumento.Size = New System.Drawing.Size(410, 20)
            Me.txtDocumento.LabelAsoc = Me.lblDocumento
            Me.lblDocumento.AutoSize = True
            Me.lblDocumento.Location = New System.Drawing.Point(10, 186)
            Me.lblDocumento.Name = "lblDocumento"
            Me.lblDocumento.Text = "Documento"
            Me.txtDomicilio.BindearPropiedadControl = "Text"
            Me.txtDomicilio.BindearPropiedadEntidad = "Domicilio"
            Me.txtDomicilio.Name = "txtDomicilio"
            Me.txtDomicilio.Location = New System.Drawing.Point(150, 211)
            Me.txtDomicilio.Size = New System.Drawing.Size(410, 20)
            Me.txtDomicilio.LabelAsoc = Me.lblDomicilio
            Me.lblDomicilio.AutoSize = True
            Me.lblDomicilio.Location = New System.Drawing.Point(10, 214)
            Me.lblDomicilio.Name = "lblDomicilio"
            Me.lblDomicilio.Text = "Domicilio"
            Me.cmbLocalidad.BindearPropiedadControl = "SelectedValue"
            Me.cmbLocalidad.BindearPropiedadEntidad = "Localidad.IdLocalidad"
            Me.cmbLocalidad.Name = "cmbLocalidad"
            Me.cmbLocalidad.Location = New System.Drawing.Point(150, 239)
            Me.cmbLocalidad.Size = New System.Drawing.Size(410, 20)
            Me.cmbLocalidad.LabelAsoc = Me.lblLocalidad
            Me.lblLocalidad.AutoSize = True
            Me.lblLocalidad.Location = New System.Drawing.Point(10, 242)
            Me.lblLocalidad.Name = "lblLocalidad"
            Me.lblLocalidad.Text = "Localidad"
            Me.cmbLocalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.txtTelefono.BindearPropiedadControl = "Text"
            Me.txtTelefono.BindearPropiedadEntidad = "Telefono"
            Me.txtTelefono.Name = "txtTelefono"
            Me.txtTelefono.Location = New System.Drawing.Point(150, 267)
            Me.txtTelefono.Size = New System.Drawing.Size(410, 20)
            Me.txtTelefono.LabelAsoc = Me.lblTelefono
            Me.lblTelefono.AutoSize = True
            Me.lblTelefono.Location = New System.Drawing.Point(10, 270)
            Me.lblTelefono.Name = "lblTelefono"
            Me.lblTelefono.Text = "Telefono"
            Me.txtCorreoElectronicoTenedor.BindearPropiedadControl = "Text"
            Me.txtCorreoElectronicoTenedor.BindearPropiedadEntidad = "CorreoElectronicoTenedor"
            Me.txtCorreoElectronicoTenedor.Name = "txtCorreoElectronicoTenedor"
            Me.txtCorreoElectronicoTenedor.Location = New System.Drawing.Point(150, 295)
            Me.txtCorreoElectronicoTenedor.Size = New System.Drawing.Size(410, 20)
            Me.txtCorreoElectronicoTenedor.LabelAsoc = Me.lblCorreoElectronicoTenedor
            Me.lblCorreoElectronicoTenedor.AutoSize = True
            Me.lblCorreoElectronicoTenedor.Location = New System.Drawing.Point(10, 298)
            Me.lblCorreoElectronicoTenedor.Name = "lblCorreoElectronicoTenedor"
            Me.lblCorreoElectronicoTenedor.Text = "Correo"
            Me.txtObservacion1.BindearPropiedadControl = "Text"
            Me.txtObservacion1.BindearPropiedadEntidad = "Observacion1"
            Me.txtObservacion1.Name = "txtObservacion1"
            Me.txtObservacion1.Location = New System.Drawing.Point(150, 323)
            Me.txtObservacion1.Size = New System.Drawing.Size(410, 20)
            Me.txtObservacion1.LabelAsoc = Me.lblObservacion1
            Me.lblObservacion1.AutoSize = True
            Me.lblObservacion1.Location = New System.Drawing.Point(10, 326)
            Me.lblObservacion1.Name = "lblObservacion1"
            Me.lblObservacion1.Text = "Observacion"
            Me.tabDato = New System.Windows.Forms.TabControl
            Me.tpPagos = New System.Windows.Forms.TabPage
            Me.tpGestiones = New System.Windows.Forms.TabPage
            Me.tpAlertas = New System.Windows.Forms.TabPage
            Me.dgvPagos = New System.Windows.Forms.DataGridView
            Me.dgvGestiones = New System.Windows.Forms.DataGridView
            Me.dgvAlertas = New System.Windows.Forms.DataGridView
            Me.tabDato.Location = New System.Drawing.Point(10, 330)
            Me.tabDato.Size = New System.Drawing.Size(560, 200)
            Me.tabDato.Name = "tabDato"
            Me.tpPagos.Text = "Periodos"
            Me.tpGestiones.Text = "Gestiones"
            Me.tpAlertas.Text = "Alertas"
            Me.dgvPagos.Name = "dgvPagos"
            Me.dgvGestiones.Name = "dgvGestiones"
            Me.dgvAlertas.Name = "dgvAlertas"
            For Each g As System.Windows.Forms.DataGridView In New System.Windows.Forms.DataGridView() {Me.dgvPagos, Me.dgvGestiones, Me.dgvAlertas}
                g.Dock = System.Windows.Forms.DockStyle.Fill
                g.ReadOnly = True
                g.AllowUserToAddRows = False
            Next
            Me.tpPagos.Controls.Add(Me.dgvPagos)
            Me.tpGestiones.Controls.Add(Me.dgvGestiones)
            Me.tpAlertas.Controls.Add(Me.dgvAlertas)
            Me.tabDato.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.tpPagos, Me.tpGestiones, Me.tpAlertas})
            Me.Controls.Add(Me.tabDato)
            Me.btnPromesas = New System.Windows.Forms.Button
            Me.btnPromesas.Name = "btnPromesas"
            Me.btnPromesas.Text = "&Promesas de pago"
            Me.btnPromesas.SetBounds(10, 540, 130, 35)
            Me.Controls.Add(Me.btnPromesas)
            Me.btnAceptar.Location = New System.Drawing.Point(390, 540)
            Me.btnCancelar.Location = New System.Drawing.Point(483, 540)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(580, 585)
            Me.Controls.Add(Me.lblPatenteVehiculo)
            Me.Controls.Add(Me.txtPatenteVehiculo)
            Me.Controls.Add(Me.lblTipoVehiculo)
            Me.Controls.Add(Me.cmbTipoVehiculo)
            Me.Controls.Add(Me.lblMarcaVehiculo)
            Me.Controls.Add(Me.txtMarcaVehiculo)
            Me.Controls.Add(Me.lblAnioVehiculo)
            Me.Controls.Add(Me.txtAnioVehiculo)
            Me.Controls.Add(Me.lblTitular)
            Me.Controls.Add(Me.txtTitular)
            Me.Controls.Add(Me.lblTipoDocumento)
            Me.Controls.Add(Me.txtTipoDocumento)
            Me.Controls.Add(Me.lblDocumento)
            Me.Controls.Add(Me.txtDocumento)
            Me.Controls.Add(Me.lblDomicilio)
            Me.Controls.Add(Me.txtDomicilio)
            Me.Controls.Add(Me.lblLocalidad)
            Me.Controls.Add(Me.cmbLocalidad)
            Me.Controls.Add(Me.lblTelefono)
            Me.Controls.Add(Me.txtTelefono)
            Me.Controls.Add(Me.lblCorreoElectronicoTenedor)
            Me.Controls.Add(Me.txtCorreoElectronicoTenedor)
            Me.Controls.Add(Me.lblObservacion1)
            Me.Controls.Add(Me.txtObservacion1)
            Me.Name = "DatosDetalle"
            Me.Text = "Vehiculo"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents txtPatenteVehiculo As Brivitia.Controles.TextBox
        Friend WithEvents lblPatenteVehiculo As Brivitia.Controles.Label
        Friend WithEvents cmbTipoVehiculo As Brivitia.Controles.ComboBox
        Friend WithEvents lblTipoVehiculo As Brivitia.Controles.Label
        Friend WithEvents txtMarcaVehiculo As Brivitia.Controles.TextBox
        Friend WithEvents lblMarcaVehiculo As Brivitia.Controles.Label
        Friend WithEvents txtAnioVehiculo As Brivitia.Controles.TextBox
        Friend WithEvents lblAnioVehiculo As Brivitia.Controles.Label
        Friend WithEvents txtTitular As Brivitia.Controles.TextBox
        Friend WithEvents lblTitular As Brivitia.Controles.Label
        Friend WithEvents txtTipoDocumento As Brivitia.Controles.TextBox
        Friend WithEvents lblTipoDocumento As Brivitia.Controles.Label
        Friend WithEvents txtDocumento As Brivitia.Controles.TextBox
        Friend WithEvents lblDocumento As Brivitia.Controles.Label
        Friend WithEvents txtDomicilio As Brivitia.Controles.TextBox
        Friend WithEvents lblDomicilio As Brivitia.Controles.Label
        Friend WithEvents cmbLocalidad As Brivitia.Controles.ComboBox
        Friend WithEvents lblLocalidad As Brivitia.Controles.Label
        Friend WithEvents txtTelefono As Brivitia.Controles.TextBox
        Friend WithEvents lblTelefono As Brivitia.Controles.Label
        Friend WithEvents txtCorreoElectronicoTenedor As Brivitia.Controles.TextBox
        Friend WithEvents lblCorreoElectronicoTenedor As Brivitia.Controles.Label
        Friend WithEvents txtObservacion1 As Brivitia.Controles.TextBox
        Friend WithEvents lblObservacion1 As Brivitia.Controles.Label
        Friend WithEvents tabDato As System.Windows.Forms.TabControl
        Friend WithEvents tpPagos As System.Windows.Forms.TabPage
        Friend WithEvents tpGestiones As System.Windows.Forms.TabPage
        Friend WithEvents tpAlertas As System.Windows.Forms.TabPage
        Friend WithEvents dgvPagos As System.Windows.Forms.DataGridView
        Friend WithEvents dgvGestiones As System.Windows.Forms.DataGridView
        Friend WithEvents dgvAlertas As System.Windows.Forms.DataGridView
        Friend WithEvents btnPromesas As System.Windows.Forms.Button
    End Class
End Namespace
