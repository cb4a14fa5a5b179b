Namespace Brivitia.Dominios.Win
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class AlertasCuentasDetalle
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
            Me.dtpFechaAlerta = New Brivitia.Controles.DateTimePicker
            Me.lblFechaAlerta = New Brivitia.Controles.Label
            Me.cmbTipoNotificacion = New Brivitia.Controles.ComboBox
            Me.lblTipoNotificacion = New Brivitia.Controles.Label
            Me.txtMotivoAlerta = New Brivitia.Controles.TextBox
            Me.lblMotivoAlerta = New Brivitia.Controles.Label
            Me.chkPrioridadAlta = New Brivitia.Controles.CheckBox
            Me.chkDesactivar = New Brivitia.Controles.CheckBox
            Me.SuspendLayout()
            Me.dtpFechaAlerta.BindearPropiedadControl = "Value"
            Me.dtpFechaAlerta.BindearPropiedadEntidad = "FechaAlerta"
            Me.dtpFechaAlerta.Name = "dtpFechaAlerta"
            Me.dtpFechaAlerta.Location = New System.Drawing.Point(150, 15)
            Me.dtpFechaAlerta.Size = New System.Drawing.Size(250, 20)
            Me.dtpFechaAlerta.LabelAsoc = Me.lblFechaAlerta
            Me.lblFechaAlerta.AutoSize = True
            Me.lblFechaAlerta.Location = New System.Drawing.Point(10, 18)
            Me.lblFechaAlerta.Name = "lblFechaAlerta"
            Me.lblFechaAlerta.Text = "Fecha"
            Me.dtpFechaAlerta.Format = System.Windows.Forms.DateTimePickerFormat.Short
            Me.cmbTipoNotificacion.BindearPropiedadControl = "SelectedValue"
            Me.cmbTipoNotificacion.BindearPropiedadEntidad = "TipoNotificacion.IdTipoNotificacion"
            Me.cmbTipoNotificacion.Name = "cmbTipoNotificacion"
            Me.cmbTipoNotificacion.Location = New System.Drawing.Point(150, 43)
            Me.cmbTipoNotificacion.Size = New System.Drawing.Size(250, 20)
            Me.cmbTipoNotificacion.LabelAsoc = Me.lblTipoNotificacion
            Me.lblTipoNotificacion.AutoSize = True
            Me.lblTipoNotificacion.Location = New System.Drawing.Point(10, 46)
            Me.lblTipoNotificacion.Name = "lblTipoNotificacion"
            Me.lblTipoNotificacion.Text = "Tipo"
            Me.cmbTipoNotificacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.txtMotivoAlerta.BindearPropiedadControl = "Text"
            Me.txtMotivoAlerta.BindearPropiedadEntidad = "MotivoAlerta"
            Me.txtMotivoAlerta.Name = "txtMotivoAlerta"
            Me.txtMotivoAlerta.Location = New System.Drawing.Point(150, 71)
            Me.txtMotivoAlerta.Size = New System.Drawing.Size(250, 60)
            Me.txtMotivoAlerta.LabelAsoc = Me.lblMotivoAlerta
            Me.lblMotivoAlerta.AutoSize = True
            Me.lblMotivoAlerta.Location = New System.Drawing.Point(10, 74)
            Me.lblMotivoAlerta.Name = "lblMotivoAlerta"
            Me.lblMotivoAlerta.Text = "Motivo"
            Me.txtMotivoAlerta.Multiline = True
            Me.chkPrioridadAlta.BindearPropiedadControl = "Checked"
            Me.chkPrioridadAlta.BindearPropiedadEntidad = "PrioridadAlta"
            Me.chkPrioridadAlta.Name = "chkPrioridadAlta"
            Me.chkPrioridadAlta.Location = New System.Drawing.Point(10, 139)
            Me.chkPrioridadAlta.Text = "Prioridad alta"
            Me.chkPrioridadAlta.AutoSize = True
            Me.chkDesactivar.BindearPropiedadControl = "Checked"
            Me.chkDesactivar.BindearPropiedadEntidad = "Desactivar"
            Me.chkDesactivar.Name = "chkDesactivar"
            Me.chkDesactivar.Location = New System.Drawing.Point(10, 165)
            Me.chkDesactivar.Text = "Desactivada"
            Me.chkDesactivar.AutoSize = True
            Me.btnAceptar.Location = New System.Drawing.Point(230, 201)
            Me.btnCancelar.Location = New System.Drawing.Point(323, 201)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(420, 246)
            Me.Controls.Add(Me.lblFechaAlerta)
            Me.Controls.Add(Me.dtpFechaAlerta)
            Me.Controls.Add(Me.lblTipoNotificacion)
            Me.Controls.Add(Me.cmbTipoNotificacion)
            Me.Controls.Add(Me.lblMotivoAlerta)
            Me.Controls.Add(Me.txtMotivoAlerta)
            Me.Controls.Add(Me.chkPrioridadAlta)
            Me.Controls.Add(Me.chkDesactivar)
            Me.Name = "AlertasCuentasDetalle"
            Me.Text = "Alerta de la Cuenta"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents dtpFechaAlerta As Brivitia.Controles.DateTimePicker
        Friend WithEvents lblFechaAlerta As Brivitia.Controles.Label
        Friend WithEvents cmbTipoNotificacion As Brivitia.Controles.ComboBox
        Friend WithEvents lblTipoNotificacion As Brivitia.Controles.Label
        Friend WithEvents txtMotivoAlerta As Brivitia.Controles.TextBox
        Friend WithEvents lblMotivoAlerta As Brivitia.Controles.Label
        Friend WithEvents chkPrioridadAlta As Brivitia.Controles.CheckBox
        Friend WithEvents chkDesactivar As Brivitia.Controles.CheckBox
    End Class
End Namespace
