Namespace Brivitia.Dominios.Win
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class CartasFechas
        Inherits System.Windows.Forms.Form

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
            Me.lblFechaLiquidacion = New System.Windows.Forms.Label
            Me.dtpFechaLiquidacion = New System.Windows.Forms.DateTimePicker
            Me.chbEnlazaProxCarta = New System.Windows.Forms.CheckBox
            Me.lblFechaAlertaProxCarta = New System.Windows.Forms.Label
            Me.dtpFechaAlertaProxCarta = New System.Windows.Forms.DateTimePicker
            Me.lblFechaAlertaLlamado = New System.Windows.Forms.Label
            Me.dtpFechaAlertaLlamado = New System.Windows.Forms.DateTimePicker
            Me.btnAceptar = New System.Windows.Forms.Button
            Me.btnCancelar = New System.Windows.Forms.Button
            Me.SuspendLayout()
            Me.lblFechaLiquidacion.AutoSize = True
            Me.lblFechaLiquidacion.Location = New System.Drawing.Point(12, 18)
            Me.lblFechaLiquidacion.Text = "Fecha de liquidacion"
            Me.dtpFechaLiquidacion.Format = System.Windows.Forms.DateTimePickerFormat.Short
            Me.dtpFechaLiquidacion.Location = New System.Drawing.Point(190, 14)
            Me.dtpFechaLiquidacion.Name = "dtpFechaLiquidacion"
            Me.dtpFechaLiquidacion.Size = New System.Drawing.Size(110, 20)
            Me.chbEnlazaProxCarta.AutoSize = True
            Me.chbEnlazaProxCarta.Location = New System.Drawing.Point(12, 46)
            Me.chbEnlazaProxCarta.Name = "chbEnlazaProxCarta"
            Me.chbEnlazaProxCarta.Text = "Enlazar la proxima carta"
            Me.lblFechaAlertaProxCarta.AutoSize = True
            Me.lblFechaAlertaProxCarta.Location = New System.Drawing.Point(12, 76)
            Me.lblFechaAlertaProxCarta.Text = "Alerta de la proxima carta"
            Me.dtpFechaAlertaProxCarta.Format = System.Windows.Forms.DateTimePickerFormat.Short
            Me.dtpFechaAlertaProxCarta.Location = New System.Drawing.Point(190, 72)
            Me.dtpFechaAlertaProxCarta.Name = "dtpFechaAlertaProxCarta"
            Me.dtpFechaAlertaProxCarta.Size = New System.Drawing.Size(110, 20)
            Me.lblFechaAlertaLlamado.AutoSize = True
            Me.lblFechaAlertaLlamado.Location = New System.Drawing.Point(12, 106)
            Me.lblFechaAlertaLlamado.Text = "Alerta del llamado"
            Me.dtpFechaAlertaLlamado.Format = System.Windows.Forms.DateTimePickerFormat.Short
            Me.dtpFechaAlertaLlamado.Location = New System.Drawing.Point(190, 102)
            Me.dtpFechaAlertaLlamado.Name = "dtpFechaAlertaLlamado"
            Me.dtpFechaAlertaLlamado.Size = New System.Drawing.Size(110, 20)
            Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.Yes
            Me.btnAceptar.Location = New System.Drawing.Point(118, 140)
            Me.btnAceptar.Name = "btnAceptar"
            Me.btnAceptar.Size = New System.Drawing.Size(90, 30)
            Me.btnAceptar.Text = "&Aceptar"
            Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.No
            Me.btnCancelar.Location = New System.Drawing.Point(212, 140)
            Me.btnCancelar.Name = "btnCancelar"
            Me.btnCancelar.Size = New System.Drawing.Size(90, 30)
            Me.btnCancelar.Text = "&Cancelar"
            Me.AcceptButton = Me.btnAceptar
            Me.CancelButton = Me.btnCancelar
            Me.ClientSize = New System.Drawing.Size(314, 182)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblFechaLiquidacion, Me.dtpFechaLiquidacion, Me.chbEnlazaProxCarta, Me.lblFechaAlertaProxCarta,
                                 Me.dtpFechaAlertaProxCarta, Me.lblFechaAlertaLlamado, Me.dtpFechaAlertaLlamado, Me.btnAceptar, Me.btnCancelar})
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "CartasFechas"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub

        Friend WithEvents lblFechaLiquidacion As System.Windows.Forms.Label
        Friend WithEvents dtpFechaLiquidacion As System.Windows.Forms.DateTimePicker
        Friend WithEvents chbEnlazaProxCarta As System.Windows.Forms.CheckBox
        Friend WithEvents lblFechaAlertaProxCarta As System.Windows.Forms.Label
        Friend WithEvents dtpFechaAlertaProxCarta As System.Windows.Forms.DateTimePicker
        Friend WithEvents lblFechaAlertaLlamado As System.Windows.Forms.Label
        Friend WithEvents dtpFechaAlertaLlamado As System.Windows.Forms.DateTimePicker
        Friend WithEvents btnAceptar As System.Windows.Forms.Button
        Friend WithEvents btnCancelar As System.Windows.Forms.Button
    End Class
End Namespace
