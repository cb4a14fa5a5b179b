Namespace Brivitia.Dominios.Win
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class EnvioDeCorreo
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
            Me.txtPara = New Brivitia.Controles.TextBox
            Me.lblPara = New Brivitia.Controles.Label
            Me.txtAsunto = New Brivitia.Controles.TextBox
            Me.lblAsunto = New Brivitia.Controles.Label
            Me.txtCuerpo = New Brivitia.Controles.TextBox
            Me.lblCuerpo = New Brivitia.Controles.Label
            Me.SuspendLayout()
            Me.txtPara.Name = "txtPara"
            Me.txtPara.Location = New System.Drawing.Point(150, 15)
            Me.txtPara.Size = New System.Drawing.Size(350, 20)
            Me.txtPara.LabelAsoc = Me.lblPara
            Me.lblPara.AutoSize = True
            Me.lblPara.Location = New System.Drawing.Point(10, 18)
            Me.lblPara.Name = "lblPara"
            Me.lblPara.Text = "Para"
            Me.txtAsunto.Name = "txtAsunto"
            Me.txtAsunto.Location = New System.Drawing.Point(150, 43)
            Me.txtAsunto.Size = New System.Drawing.Size(350, 20)
            Me.txtAsunto.LabelAsoc = Me.lblAsunto
            Me.lblAsunto.AutoSize = True
            Me.lblAsunto.Location = New System.Drawing.Point(10, 46)
            Me.lblAsunto.Name = "lblAsunto"
            Me.lblAsunto.Text = "Asunto"
            Me.txtCuerpo.Name = "txtCuerpo"
            Me.txtCuerpo.Location = New System.Drawing.Point(150, 71)
            Me.txtCuerpo.Size = New System.Drawing.Size(350, 200)
            Me.txtCuerpo.LabelAsoc = Me.lblCuerpo
            Me.lblCuerpo.AutoSize = True
            Me.lblCuerpo.Location = New System.Drawing.Point(10, 74)
            Me.lblCuerpo.Name = "lblCuerpo"
            Me.lblCuerpo.Text = "Mensaje"
            Me.txtCuerpo.Multiline = True
            Me.btnAceptar = New System.Windows.Forms.Button
            Me.btnCancelar = New System.Windows.Forms.Button
            Me.btnAceptar.Name = "btnAceptar"
            Me.btnAceptar.Text = "&Enviar"
            Me.btnAceptar.Size = New System.Drawing.Size(90, 35)
            Me.btnCancelar.Name = "btnCancelar"
            Me.btnCancelar.Text = "&Cancelar"
            Me.btnCancelar.Size = New System.Drawing.Size(90, 35)
            Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Controls.Add(Me.btnAceptar)
            Me.Controls.Add(Me.btnCancelar)
            Me.btnAceptar.Location = New System.Drawing.Point(330, 270)
            Me.btnCancelar.Location = New System.Drawing.Point(423, 270)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(520, 315)
            Me.Controls.Add(Me.lblPara)
            Me.Controls.Add(Me.txtPara)
            Me.Controls.Add(Me.lblAsunto)
            Me.Controls.Add(Me.txtAsunto)
            Me.Controls.Add(Me.lblCuerpo)
            Me.Controls.Add(Me.txtCuerpo)
            Me.Name = "EnvioDeCorreo"
            Me.Text = "Envio de Correo"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents txtPara As Brivitia.Controles.TextBox
        Friend WithEvents lblPara As Brivitia.Controles.Label
        Friend WithEvents txtAsunto As Brivitia.Controles.TextBox
        Friend WithEvents lblAsunto As Brivitia.Controles.Label
        Friend WithEvents txtCuerpo As Brivitia.Controles.TextBox
        Friend WithEvents lblCuerpo As Brivitia.Controles.Label
        Friend WithEvents btnAceptar As System.Windows.Forms.Button
        Friend WithEvents btnCancelar As System.Windows.Forms.Button
    End Class
End Namespace
