Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Win

''' <summary>
''' The menu command that mails the document-expiry notices, run as BasePrincipal2 runs a menu row's IComandoMenu,
''' against the local mail server of .ci/mail.sh (postfix on 127.0.0.1:25 delivers root@localhost to /var/mail/root).
''' </summary>
<Collection("cysabex22_procesos")>
Public Class EnvioMasivoTests

    <Fact>
    Public Sub ElComandoDelMenuEnviaElAvisoDeUnCarnetPorVencer()
        BaseProcesos.Parametro("MailServidor", "localhost")
        BaseProcesos.Parametro("MailPuertoSalida", "25")
        BaseProcesos.Parametro("MailDireccion", "cysabex@localhost")
        BaseProcesos.Parametro("MailRequiereSSL", "False")
        BaseProcesos.Parametro("MailRequiereAutenticacion", "False")
        Dim nombre As String = "Aviso " & Guid.NewGuid().ToString("N").Substring(0, 8)
        BaseProcesos.TipoTimonel()
        BaseProcesos.NuevaEmbarcacion(nombre, Sub(c)
                                                  c.CorreoElectronico = "root@localhost"
                                                  c.TipoTimonel.IdTipoTimonel = 1
                                                  c.NumeroCarnetTimonel = "T-1"
                                                  c.RecibeNotificaciones = True
                                                  c.FechaVtoCarnet = Today.AddDays(10)
                                              End Sub)

        Dim comando As Brivitia.Win.IComandoMenu = New CmdEnvioMasivoDocumentosAVencer()
        comando.Ejecutar(Nothing, "CysaBex.CmdEnvioMasivoDocumentosAVencer")

        Dim buzon As String = String.Empty
        For i As Integer = 1 To 40
            If File.Exists("/var/mail/root") Then buzon = File.ReadAllText("/var/mail/root")
            If buzon.Contains(nombre) Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Dim correo As String = buzon.Substring(buzon.LastIndexOf("From cysabex@localhost"))
        Assert.Contains(nombre, correo)
        Assert.Contains("Documentaci", correo)
        Assert.Contains("Carnet: " & Today.AddDays(10).ToString("dd/MM/yyyy"), correo)
    End Sub

End Class
