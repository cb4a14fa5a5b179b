Namespace Brivitia.Dominios.Win
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class GestionMultasDetalle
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
            Me.txtNumeroActa = New Brivitia.Controles.TextBox
            Me.lblNumeroActa = New Brivitia.Controles.Label
            Me.txtDominio = New Brivitia.Controles.TextBox
            Me.lblDominio = New Brivitia.Controles.Label
            Me.txtInfractor = New Brivitia.Controles.TextBox
            Me.lblInfractor = New Brivitia.Controles.Label
            Me.txtNroDocInfractor = New Brivitia.Controles.TextBox
            Me.lblNroDocInfractor = New Brivitia.Controles.Label
            Me.txtCalle = New Brivitia.Controles.TextBox
            Me.lblCalle = New Brivitia.Controles.Label
            Me.txtLocalidad = New Brivitia.Controles.TextBox
            Me.lblLocalidad = New Brivitia.Controles.Label
            Me.txtImporteMulta = New Brivitia.Controles.TextBox
            Me.lblImporteMulta = New Brivitia.Controles.Label
            Me.txtTelefono = New Brivitia.Controles.TextBox
            Me.lblTelefono = New Brivitia.Controles.Label
            Me.txtCorreoElectronico = New Brivitia.Controles.TextBox
            Me.lblCorreoElectronico = New Brivitia.Controles.Label
            Me.txtObservaciones = New Brivitia.Controles.TextBox
            Me.lblObservaciones = New Brivitia.Controles.Label
            Me.SuspendLayout()
            Me.txtNumeroActa.BindearPropiedadControl = "Text"
            Me.txtNumeroActa.BindearPropiedadEntidad = "NumeroActa"
            Me.txtNumeroActa.Name = "txtNumeroActa"
            Me.txtNumeroActa.Location = New System.Drawing.Point(150, 15)
            Me.txtNumeroActa.Size = New System.Drawing.Size(410, 20)
            Me.txtNumeroActa.LabelAsoc = Me.lblNumeroActa
            Me.lblNumeroActa.AutoSize = True
            Me.lblNumeroActa.Location = New System.Drawing.Point(10, 18)
            Me.lblNumeroActa.Name = "lblNumeroActa"
            Me.lblNumeroActa.Text = "Acta"
            Me.txtNumeroActa.IsNumber = True
            Me.txtNumeroActa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.txtDominio.BindearPropiedadControl = "Text"
            Me.txtDominio.BindearPropiedadEntidad = "Dominio"
            Me.txtDominio.Name = "txtDominio"
            Me.txtDominio.Location = New System.Drawing.Point(150, 43)
            Me.txtDominio.Size = New System.Drawing.Size(410, 20)
            Me.txtDominio.LabelAsoc = Me.lblDominio
            Me.lblDominio.AutoSize = True
            Me.lblDominio.Location = New System.Drawing.Point(10, 46)
            Me.lblDominio.Name = "lblDominio"
            Me.lblDominio.Text = "Dominio"
            Me.txtInfractor.BindearPropiedadControl = "Text"
            Me.txtInfractor.BindearPropiedadEntidad = "Infractor"
            Me.txtInfractor.Name = "txtInfractor"
            Me.txtInfractor.Location = New System.Drawing.Point(150, 71)
            Me.txtInfractor.Size = New System.Drawing.Size(410, 20)
            Me.txtInfractor.LabelAsoc = Me.lblInfractor
            Me.lblInfractor.AutoSize = True
            Me.lblInfractor.Location = New System.Drawing.Point(10, 74)
            Me.lblInfractor.Name = "lblInfractor"
            Me.lblInfractor.Text = "Infractor"
            Me.txtNroDocInfractor.BindearPropiedadControl = "Text"
            Me.txtNroDocInfractor.BindearPropiedadEntidad = "NroDocInfractor"
            Me.txtNroDocInfractor.Name = "txtNroDocInfractor"
            Me.txtNroDocInfractor.Location = New System.Drawing.Point(150, 99)
            Me.txtNroDocInfractor.Size = New System.Drawing.Size(410, 20)
            Me.txtNroDocInfractor.LabelAsoc = Me.lblNroDocInfractor
            Me.lblNroDocInfractor.AutoSize = True
            Me.lblNroDocInfractor.Location = New System.Drawing.Point(10, 102)
            Me.lblNroDocInfractor.Name = "lblNroDocInfractor"
            Me.lblNroDocInfractor.Text = "Documento"
            Me.txtNroDocInfractor.IsNumber = True
            Me.txtNroDocInfractor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.txtCalle.BindearPropiedadControl = "Text"
            Me.txtCalle.BindearPropiedadEntidad = "Calle"
            Me.txtCalle.Name = "txtCalle"
            Me.txtCalle.Location = New System.Drawing.Point(150, 127)
            Me.txtCalle.Size = New System.Drawing.Size(410, 20)
            Me.txtCalle.LabelAsoc = Me.lblCalle
            Me.lblCalle.AutoSize = True
            Me.lblCalle.Location = New System.Drawing.Point(10, 130)
            Me.lblCalle.Name = "lblCalle"
            Me.lblCalle.Text = "Calle"
            Me.txtLocalidad.BindearPropiedadControl = "Text"
            Me.txtLocalidad.BindearPropiedadEntidad = "Localidad"
            Me.txtLocalidad.Name = "txtLocalidad"
            Me.txtLocalidad.Location = New System.Drawing.Point(150, 155)
            Me.txtLocalidad.Size = New System.Drawing.Size(410, 20)
            Me.txtLocalidad.LabelAsoc = Me.lblLocalidad
            Me.lblLocalidad.AutoSize = True
            Me.lblLocalidad.Location = New System.Drawing.Point(10, 158)
            Me.lblLocalidad.Name = "lblLocalidad"
            Me.lblLocalidad.Text = "Localidad"
            Me.txtImporteMulta.BindearPropiedadControl = "Text"
            Me.txtImporteMulta.BindearPropiedadEntidad = "ImporteMulta"
            Me.txtImporteMulta.Name = "txtImporteMulta"
            Me.txtImporteMulta.Location = New System.Drawing.Point(150, 183)
            Me.txtImporteMulta.Size = New System.Drawing.Size(410, 20)
            Me.txtImporteMulta.LabelAsoc = Me.lblImporteMulta
            Me.lblImporteMulta.AutoSize = True
            Me.lblImporteMulta.Location = New System.Drawing.Point(10, 186)
            Me.lblImporteMulta.Name = "lblImporteMulta"
            Me.lblImporteMulta.Text = "Importe"
            Me.txtImporteMulta.IsDecimal = True
            Me.txtImporteMulta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.txtTelefono.BindearPropiedadControl = "Text"
            Me.txtTelefono.BindearPropiedadEntidad = "Telefono"
            Me.txtTelefono.Name = "txtTelefono"
            Me.txtTelefono.Location = New System.Drawing.Point(150, 211)
            Me.txtTelefono.Size = New System.Drawing.Size(410, 20)
            Me.txtTelefono.LabelAsoc = Me.lblTelefono
            Me.lblTelefono.AutoSize = True
            Me.lblTelefono.Location = New System.Drawing.Point(10, 214)
            Me.lblTelefono.Name = "lblTelefono"
            Me.lblTelefono.Text = "Telefono"
            Me.txtCorreoElectronico.BindearPropiedadControl = "Text"
            Me.txtCorreoElectronico.BindearPropiedadEntidad = "CorreoElectronico"
            Me.txtCorreoElectronico.Name = "txtCorreoElectronico"
            Me.txtCorreoElectronico.Location = New System.Drawing.Point(150, 239)
            Me.txtCorreoElectronico.Size = New System.Drawing.Size(410, 20)
            Me.txtCorreoElectronico.LabelAsoc = Me.lblCorreoElectronico
            Me.lblCorreoElectronico.AutoSize = True
            Me.lblCorreoElectronico.Location = New System.Drawing.Point(10, 242)
            Me.lblCorreoElectronico.Name = "lblCorreoElectronico"
            Me.lblCorreoElectronico.Text = "Correo"
            Me.txtObservaciones.BindearPropiedadControl = "Text"
            Me.txtObservaciones.BindearPropiedadEntidad = "Observaciones"
            Me.txtObservaciones.Name = "txtObservaciones"
            Me.txtObservaciones.Location = New System.Drawing.Point(150, 267)
            Me.txtObservaciones.Size = New System.Drawing.Size(410, 20)
            Me.txtObservaciones.LabelAsoc = Me.lblObservaciones
            Me.lblObservaciones.AutoSize = True
            Me.lblObservaciones.Location = New System.Drawing.Point(10, 270)
            Me.lblObservaciones.Name = "lblObservaciones"
            Me.lblObservaciones.Text = "Observaciones"
            Me.dgvGestiones = New System.Windows.Forms.DataGridView
            Me.dgvAlertas = New System.Windows.Forms.DataGridView
            Me.btnAcuerdos = New System.Windows.Forms.Button
            Me.dgvGestiones.Name = "dgvGestiones"
            Me.dgvGestiones.SetBounds(10, 290, 560, 110)
            Me.dgvAlertas.Name = "dgvAlertas"
            Me.dgvAlertas.SetBounds(10, 408, 560, 110)
            For Each g As System.Windows.Forms.DataGridView In New System.Windows.Forms.DataGridView() {Me.dgvGestiones, Me.dgvAlertas}
                g.ReadOnly = True
                g.AllowUserToAddRows = False
                Me.Controls.Add(g)
            Next
            Me.btnAcuerdos.Name = "btnAcuerdos"
            Me.btnAcuerdos.Text = "Acuerdos de &pago"
            Me.btnAcuerdos.SetBounds(10, 530, 130, 35)
            Me.Controls.Add(Me.btnAcuerdos)
            Me.btnAceptar.Location = New System.Drawing.Point(390, 530)
            Me.btnCancelar.Location = New System.Drawing.Point(483, 530)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(580, 575)
            Me.Controls.Add(Me.lblNumeroActa)
            Me.Controls.Add(Me.txtNumeroActa)
            Me.Controls.Add(Me.lblDominio)
            Me.Controls.Add(Me.txtDominio)
            Me.Controls.Add(Me.lblInfractor)
            Me.Controls.Add(Me.txtInfractor)
            Me.Controls.Add(Me.lblNroDocInfractor)
            Me.Controls.Add(Me.txtNroDocInfractor)
            Me.Controls.Add(Me.lblCalle)
            Me.Controls.Add(Me.txtCalle)
            Me.Controls.Add(Me.lblLocalidad)
            Me.Controls.Add(Me.txtLocalidad)
            Me.Controls.Add(Me.lblImporteMulta)
            Me.Controls.Add(Me.txtImporteMulta)
            Me.Controls.Add(Me.lblTelefono)
            Me.Controls.Add(Me.txtTelefono)
            Me.Controls.Add(Me.lblCorreoElectronico)
            Me.Controls.Add(Me.txtCorreoElectronico)
            Me.Controls.Add(Me.lblObservaciones)
            Me.Controls.Add(Me.txtObservaciones)
            Me.Name = "GestionMultasDetalle"
            Me.Text = "Multa"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents txtNumeroActa As Brivitia.Controles.TextBox
        Friend WithEvents lblNumeroActa As Brivitia.Controles.Label
        Friend WithEvents txtDominio As Brivitia.Controles.TextBox
        Friend WithEvents lblDominio As Brivitia.Controles.Label
        Friend WithEvents txtInfractor As Brivitia.Controles.TextBox
        Friend WithEvents lblInfractor As Brivitia.Controles.Label
        Friend WithEvents txtNroDocInfractor As Brivitia.Controles.TextBox
        Friend WithEvents lblNroDocInfractor As Brivitia.Controles.Label
        Friend WithEvents txtCalle As Brivitia.Controles.TextBox
        Friend WithEvents lblCalle As Brivitia.Controles.Label
        Friend WithEvents txtLocalidad As Brivitia.Controles.TextBox
        Friend WithEvents lblLocalidad As Brivitia.Controles.Label
        Friend WithEvents txtImporteMulta As Brivitia.Controles.TextBox
        Friend WithEvents lblImporteMulta As Brivitia.Controles.Label
        Friend WithEvents txtTelefono As Brivitia.Controles.TextBox
        Friend WithEvents lblTelefono As Brivitia.Controles.Label
        Friend WithEvents txtCorreoElectronico As Brivitia.Controles.TextBox
        Friend WithEvents lblCorreoElectronico As Brivitia.Controles.Label
        Friend WithEvents txtObservaciones As Brivitia.Controles.TextBox
        Friend WithEvents lblObservaciones As Brivitia.Controles.Label
        Friend WithEvents dgvGestiones As System.Windows.Forms.DataGridView
        Friend WithEvents dgvAlertas As System.Windows.Forms.DataGridView
        Friend WithEvents btnAcuerdos As System.Windows.Forms.Button
    End Class
End Namespace
