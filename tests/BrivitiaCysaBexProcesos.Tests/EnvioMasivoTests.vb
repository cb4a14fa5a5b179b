Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Win

''' <summary>
''' The menu command that mails the document-expiry notices, clicked in BasePrincipal2's menu (which runs a row's IComandoMenu),
''' against the local mail server of .ci/mail.sh on 127.0.0.1:25: postfix delivers root@localhost to /var/mail/root, or,
''' where postfix hands local mail to dovecot (mailbox_transport lmtp), the tests' mailbox pruebas@localhost to its Maildir.
''' </summary>
<Collection("cysabex_procesos")>
Public Class EnvioMasivoTests

    ''' <summary>The address the local server delivers and where its mails land.</summary>
    Friend Shared Function Buzon() As KeyValuePair(Of String, String)
        Dim postconf = Process.Start(New ProcessStartInfo("postconf", "-h mailbox_transport") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim transporte = postconf.StandardOutput.ReadToEnd().Trim()
        postconf.WaitForExit()
        If transporte.StartsWith("lmtp") Then Return New KeyValuePair(Of String, String)("pruebas@localhost", "/var/mail/brivitia/pruebas/Maildir")
        Return New KeyValuePair(Of String, String)("root@localhost", "/var/mail/root")
    End Function

    Private Shared Function Controles(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(h) {h}.Concat(Controles(h)))
    End Function

    ''' <summary>The program's mail parameters set to the local server, from cysabex@localhost, without SSL or authentication.</summary>
    Friend Shared Sub ServidorLocal()
        BaseProcesos.Parametro("MailServidor", "localhost")
        BaseProcesos.Parametro("MailPuertoSalida", "25")
        BaseProcesos.Parametro("MailDireccion", "cysabex@localhost")
        BaseProcesos.Parametro("MailRequiereSSL", "False")
        BaseProcesos.Parametro("MailRequiereAutenticacion", "False")
    End Sub

    ''' <summary>The mail from cysabex@localhost that holds texto, once delivered to the mailbox (Nothing after 10 seconds).</summary>
    Friend Shared Function Recibido(ByVal buzon As String, ByVal texto As String) As String
        Dim correo As String = Nothing
        For i As Integer = 1 To 40
            ' A Maildir's delivered mails are in new and cur; others' mail traffic moves them between the two meanwhile.
            Dim archivos = If(Directory.Exists(buzon), {"new", "cur"}.SelectMany(Function(d) Directory.GetFiles(Path.Combine(buzon, d))).ToArray(),
                              If(File.Exists(buzon), {buzon}, New String() {}))
            For Each archivo In archivos
                Dim contenido As String
                Try
                    contenido = File.ReadAllText(archivo)
                Catch ex As FileNotFoundException
                    Continue For
                End Try
                If contenido.Contains(texto) Then correo = contenido.Substring(contenido.LastIndexOf("From: cysabex@localhost"))
            Next
            If correo IsNot Nothing Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Return correo
    End Function

    <Fact>
    Public Sub ElComandoDelMenuEnviaElAvisoDeUnCarnetPorVencer()
        ServidorLocal()
        Dim destino = Buzon()
        Dim nombre As String = "Aviso " & Guid.NewGuid().ToString("N").Substring(0, 8)
        BaseProcesos.TipoTimonel()
        BaseProcesos.NuevaEmbarcacion(nombre, Sub(c)
                                                  c.CorreoElectronico = destino.Key
                                                  c.TipoTimonel.IdTipoTimonel = 1
                                                  c.NumeroCarnetTimonel = "T-1"
                                                  c.RecibeNotificaciones = True
                                                  c.FechaVtoCarnet = Today.AddDays(10)
                                              End Sub)

        ' The shipped user logs in and clicks the menu row, which BasePrincipal2 runs as a menu command.
        EntrarAlPedirLogin()
        Using mensajes As New Mensajes(), principal As New BasePrincipal2()
            principal.Show()
            Application.DoEvents()
            Dim menu = Controles(principal).OfType(Of MenuStrip)().Single()
            Dim administracion = menu.Items.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = "Administración")
            administracion.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Name = "CysaBex.CmdEnvioMasivoDocumentosAVencer").PerformClick()
            Application.DoEvents()
            Assert.Empty(mensajes.Textos)
            Assert.Empty(principal.MdiChildren)
        End Using

        Dim correo As String = Recibido(destino.Value, nombre)
        Assert.NotNull(correo)
        Assert.Contains(nombre, correo)
        Assert.Contains("Documentaci", correo)
        Assert.Contains("Carnet: " & Today.AddDays(10).ToString("dd/MM/yyyy"), correo)
    End Sub

End Class
