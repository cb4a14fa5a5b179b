Imports System.Net
Imports System.Net.Sockets

' The update check against the update service stand-in (stubs/WSActualizador) started here on a free port of
' 127.0.0.1, answering from a folder of published versions: Brivitia.Ayudantes's CheckVersion as a program's start calls it (it runs
' Actualizador.exe from the program's folder), and WSUpdater's client asked what Actualizador.exe asks. The module checked is
' a library of the program's folder, version 0.0.0.0.
Public Class ActualizacionTests
    Implements IDisposable

    Private Const Aplicacion As String = "Brivitia"
    Private Const Modulo As String = "Socios"

    Private ReadOnly raiz As String = Path.Combine(Path.GetTempPath(), "update_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly programa As String = Path.Combine(raiz, "programa")
    Private ReadOnly servicio As WSActualizadorStandIn.Servicio
    Private ReadOnly url As String

    Public Sub New()
        Dim libre As New TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto As Integer = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()
        servicio = New WSActualizadorStandIn.Servicio(Path.Combine(raiz, "publicadas"), puerto)
        servicio.Iniciar()
        url = "http://127.0.0.1:" & puerto & "/Sinergia/WSActualizador.asmx"

        ' The program's folder: the updater with what it needs, and the module.
        Directory.CreateDirectory(programa)
        For Each archivo In {"Actualizador.exe", "Actualizador.exe.config", "WSUpdater.dll", "Brivitia.Ayudantes.dll"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, archivo), Path.Combine(programa, archivo))
        Next
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WSUpdater.dll"), Path.Combine(programa, "Modulo.dll"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        servicio.Dispose()
        Directory.Delete(raiz, True)
    End Sub

    Private Sub Publicar(version As String, nombre As String, contenido As String)
        Dim archivo As String = Path.Combine(raiz, "publicadas", Aplicacion, Modulo, version, nombre)
        Directory.CreateDirectory(Path.GetDirectoryName(archivo))
        File.WriteAllText(archivo, contenido)
    End Sub

    Private Function CheckVersion(urlDelPrograma As String) As Boolean
        Return Global.Brivitia.Ayudantes.Actualizador.Common.CheckVersion(Aplicacion, Modulo, programa, Path.Combine(programa, "Modulo.dll"), urlDelPrograma)
    End Function

    <Fact>
    Public Sub CheckVersionConLaVersionActualPublicadaSigueSinTraerArchivosYTomaLaDireccionDeServidorActualizacion()
        Publicar("0.0.0", "Leeme.txt", "actual")
        ' The address that ServidorActualizacion.sin holds replaces the one the program builds.
        File.WriteAllText(Path.Combine(programa, "ServidorActualizacion.sin"), url)

        Assert.False(CheckVersion("http://127.0.0.1:1/Sinergia/WSActualizador.asmx"))
        Assert.False(File.Exists(Path.Combine(programa, "Leeme.txt")))
    End Sub

    <Fact>
    Public Sub CheckVersionConUnaVersionNuevaPublicadaTraeSusArchivosAlProgramaYDetieneElInicio()
        Publicar("0.0.0", "Leeme.txt", "actual")
        Publicar("1.2.3", "Modulo.dll", "modulo nuevo")
        Publicar("1.2.3", "Informes/Leeme de la version.txt", "nueva")

        Assert.True(CheckVersion(url))
        Assert.Equal("modulo nuevo", File.ReadAllText(Path.Combine(programa, "Modulo.dll")))
        Assert.Equal("nueva", File.ReadAllText(Path.Combine(programa, "Informes", "Leeme de la version.txt")))
        Assert.False(File.Exists(Path.Combine(programa, "Leeme.txt")))
        ' Without ServidorActualizacion.sin the program's address is used and kept there.
        Assert.Equal(url, File.ReadAllText(Path.Combine(programa, "ServidorActualizacion.sin")))
    End Sub

    <Fact>
    Public Sub GetUpdateInfoDaLaVersionPublicadaYSusArchivosSoloCuandoEsPosteriorALaDelModulo()
        Publicar("1.2.3", "Modulo.dll", "modulo nuevo")
        Publicar("1.2.3", "Informes/Leeme.txt", "nueva")
        Dim cliente As New Global.WSUpdater.Actualizador With {.Url = url}

        Dim actual As Global.WSUpdater.UpdateInfo = cliente.GetUpdateInfo(Aplicacion, Modulo, 1, 2, 3)
        Assert.False(actual.IsAvailable)
        Assert.Equal("1.2.3", actual.NewVersion)

        Dim nueva As Global.WSUpdater.UpdateInfo = cliente.GetUpdateInfo(Aplicacion, Modulo, 1, 2, 2)
        Assert.True(nueva.IsAvailable)
        Assert.Equal("1.2.3", nueva.NewVersion)
        Assert.Equal({"Informes/Leeme.txt", "Modulo.dll"}, nueva.dsUpgrades.Tables("Archivos").Rows.Cast(Of DataRow)().Select(Function(f) CStr(f("Nombre"))).OrderBy(Function(n) n, StringComparer.Ordinal))
    End Sub

End Class
