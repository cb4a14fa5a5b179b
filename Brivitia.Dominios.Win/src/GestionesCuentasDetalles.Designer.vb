Namespace Brivitia.Dominios.Win
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class GestionesCuentasDetalles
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
            Me.dtpFechaRealizado = New Brivitia.Controles.DateTimePicker
            Me.lblFechaRealizado = New Brivitia.Controles.Label
            Me.cmbTipoNotificacion = New Brivitia.Controles.ComboBox
            Me.lblTipoNotificacion = New Brivitia.Controles.Label
            Me.txtDescripcionGestion = New Brivitia.Controles.TextBox
            Me.lblDescripcionGestion = New Brivitia.Controles.Label
            Me.SuspendLayout()
            Me.dtpFechaRealizado.BindearPropiedadControl = "Value"
            Me.dtpFechaRealizado.BindearPropiedadEntidad = "FechaRealizado"
            Me.dtpFechaRealizado.Name = "dtpFechaRealizado"
            Me.dtpFechaRealizado.Location = New System.Drawing.Point(150, 15)
            Me.dtpFechaRealizado.Size = New System.Drawing.Size(250, 20)
            Me.dtpFechaRealizado.LabelAsoc = Me.lblFechaRealizado
            Me.lblFechaRealizado.AutoSize = True
            Me.lblFechaRealizado.Location = New System.Drawing.Point(10, 18)
            Me.lblFechaRealizado.Name = "lblFechaRealizado"
            Me.lblFechaRealizado.Text = "Fecha"
            Me.dtpFechaRealizado.Format = System.Windows.Forms.DateTimePickerFormat.Short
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
            Me.txtDescripcionGestion.BindearPropiedadControl = "Text"
            Me.txtDescripcionGestion.BindearPropiedadEntidad = "DescripcionGestion"
            Me.txtDescripcionGestion.Name = "txtDescripcionGestion"
            Me.txtDescripcionGestion.Location = New System.Drawing.Point(150, 71)
            Me.txtDescripcionGestion.Size = New System.Drawing.Size(250, 60)
            Me.txtDescripcionGestion.LabelAsoc = Me.lblDescripcionGestion
            Me.lblDescripcionGestion.AutoSize = True
            Me.lblDescripcionGestion.Location = New System.Drawing.Point(10, 74)
            Me.lblDescripcionGestion.Name = "lblDescripcionGestion"
            Me.lblDescripcionGestion.Text = "Descripcion"
            Me.txtDescripcionGestion.Multiline = True
            Me.btnAceptar.Location = New System.Drawing.Point(230, 149)
            Me.btnCancelar.Location = New System.Drawing.Point(323, 149)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(420, 194)
            Me.Controls.Add(Me.lblFechaRealizado)
            Me.Controls.Add(Me.dtpFechaRealizado)
            Me.Controls.Add(Me.lblTipoNotificacion)
            Me.Controls.Add(Me.cmbTipoNotificacion)
            Me.Controls.Add(Me.lblDescripcionGestion)
            Me.Controls.Add(Me.txtDescripcionGestion)
            Me.Name = "GestionesCuentasDetalles"
            Me.Text = "Gestion de la Cuenta"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents dtpFechaRealizado As Brivitia.Controles.DateTimePicker
        Friend WithEvents lblFechaRealizado As Brivitia.Controles.Label
        Friend WithEvents cmbTipoNotificacion As Brivitia.Controles.ComboBox
        Friend WithEvents lblTipoNotificacion As Brivitia.Controles.Label
        Friend WithEvents txtDescripcionGestion As Brivitia.Controles.TextBox
        Friend WithEvents lblDescripcionGestion As Brivitia.Controles.Label
    End Class
End Namespace
