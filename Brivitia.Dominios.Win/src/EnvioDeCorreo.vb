Imports MailKit.Net.Smtp
Imports MimeKit

Namespace Brivitia.Dominios.Win
    ''' <summary>
    ''' Sends a mail to an account's holder (from the account's file, with the text of a letter) through
    ''' the company's SMTP server (parameters SERVIDORSMTP, PUERTOSMTP, USUARIOSMTP, CLAVESMTP and the
    ''' sender CORREOREMITENTE; MAilRequiereSSL and MAilRequiereAuth say how to connect), and records it
    ''' as a gestión of the account.
    ''' </summary>
    Public Class EnvioDeCorreo

        ''' <summary>
        ''' The key fields are used only to record the action once the mail has gone out.
        ''' </summary>
        Private ReadOnly _cuenta As Long
        Private ReadOnly _idTipoImpuesto As Integer
        Private ReadOnly _idMunicipio As Integer

        ''' <summary>
        ''' The address, subject and body go into editable boxes, so the mail uses what the user
        ''' leaves there, not these arguments.
        ''' </summary>
        Public Sub New(ByVal cuenta As Long, ByVal idTipoImpuesto As Integer, ByVal idMunicipio As Integer, ByVal mail As String, ByVal asunto As String, ByVal cuerpo As String)
            MyBase.New()
            Me.InitializeComponent()
            _cuenta = cuenta
            _idTipoImpuesto = idTipoImpuesto
            _idMunicipio = idMunicipio
            Me.txtPara.Text = mail
            Me.txtAsunto.Text = asunto
            Me.txtCuerpo.Text = cuerpo
        End Sub

        Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
            Try
                ' An address of only spaces counts as empty. The form stays open and nothing is
                ' sent or recorded.
                If Me.txtPara.Text.Trim = "" Then
                    MessageBox.Show("La cuenta no tiene correo electronico.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
                Dim p As New Brivitia.Dominios.Reglas.Parametros
                Dim mensaje As New MimeMessage()
                ' MailboxAddress.Parse throws on a malformed sender parameter or To address, which
                ' lands in the catch before any connection is made.
                mensaje.From.Add(MailboxAddress.Parse(p.GetValor("CORREOREMITENTE")))
                mensaje.To.Add(MailboxAddress.Parse(Me.txtPara.Text.Trim))
                mensaje.Subject = Me.txtAsunto.Text
                mensaje.Body = New TextPart("plain") With {.Text = Me.txtCuerpo.Text}
                Using cliente As New SmtpClient()
                    ' Integer.Parse throws if PUERTOSMTP is not a number. With SSL off,
                    ' SecureSocketOptions.None connects with no TLS at all, not even STARTTLS.
                    cliente.Connect(p.GetValor("SERVIDORSMTP"), Integer.Parse(p.GetValor("PUERTOSMTP")),
                                    If(Publicos.MailRequiereSSL, MailKit.Security.SecureSocketOptions.SslOnConnect, MailKit.Security.SecureSocketOptions.None))
                    If Publicos.MailRequiereAutenticacion Then cliente.Authenticate(p.GetValor("USUARIOSMTP"), p.GetValor("CLAVESMTP"))
                    cliente.Send(mensaje)
                    cliente.Disconnect(True)
                End Using
                ' This runs only after Send returns, so a failed send leaves no record. Both
                ' timestamps are the current time.
                Call New Brivitia.Dominios.Reglas.GestionesCuentas().Crear(_cuenta, _idTipoImpuesto, _idMunicipio, Date.Now, Brivitia.Entidades.Usuario.Actual.Nombre,
                                                                         "ENVIO DE CORREO: " & Me.txtAsunto.Text, Date.Now, 1)
                ' The caller sees OK only when both the send and the record succeeded.
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Catch ex As Exception
                ' Any failure, from parsing through sending to recording, is shown here, and the
                ' form stays open.
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

    End Class
End Namespace
