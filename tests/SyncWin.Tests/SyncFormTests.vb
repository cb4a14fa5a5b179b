''' <summary>
''' Each job of SyncForm's buttons against the adb stand-in's handheld, and the version check of its start.
''' </summary>
<Collection("sync_win")>
Public Class SyncFormTests

    ''' <summary>A data row of n fields whose first field is not a number (a numeric second line is let through).</summary>
    Private Shared Function Fila(ByVal campos As Integer) As String
        ' Joins fields c1 to cn with semicolons; for example, Fila(3) gives c1;c2;c3.
        Return String.Join(";", Enumerable.Range(1, campos).Select(Function(i) "c" & i))
    End Function

    ''' <summary>
    ''' This is SyncForm's assembly version, which the start compares with VERSIONSYNC and saves
    ''' there.
    ''' </summary>
    Private Shared ReadOnly Version As String = GetType(Sync.SyncForm).Assembly.GetName().Version.ToString()

    Private Shared Function VersionGuardada() As Object
        ' Returns Nothing when no VERSIONSYNC row exists.
        Return BaseSync.Sql("SELECT ValorParametro FROM Parametros WHERE IdParametro = @p0", "VERSIONSYNC")
    End Function

    Private Shared Sub GuardarVersion(ByVal valor As String)
        ' Deleting first keeps at most one VERSIONSYNC row; a value of Nothing leaves none, which
        ' is the never-saved case.
        BaseSync.Sql("DELETE FROM Parametros WHERE IdParametro = @p0", "VERSIONSYNC")
        If valor IsNot Nothing Then BaseSync.Sql("INSERT INTO Parametros (IdEmpresa, IdParametro, ValorParametro) VALUES (1, @p0, @p1)", "VERSIONSYNC", valor)
    End Sub

#Region "Versión"

    ''' <summary>
    ''' A missing row and a saved 0.0 both let the start go through without a message and replace
    ''' the parameter with the assembly version.
    ''' </summary>
    <Theory>
    <InlineData(Nothing)>
    <InlineData("0.0")>
    Public Sub UnaVersionNuevaDelProgramaQuedaGuardadaEnVERSIONSYNC(ByVal guardada As String)
        GuardarVersion(guardada)
        Using p As New PantallaSync()
            Assert.Empty(p.Mensajes)
            Assert.Equal(Version, VersionGuardada())
            Assert.Equal("SiMobile Sync - Versión " & Version, p.Form.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UnaVersionAnteriorALaGuardadaSeRechaza()
        ' A saved 99.0 stands above the assembly version, so the start must refuse and leave the
        ' value untouched.
        GuardarVersion("99.0")
        Try
            Using p As New PantallaSync()
                ' Assert.Single fails on any second message, so the rejection must be the only box
                ' shown.
                Assert.Contains("La Version Actual es antigüa (" & Version & "), debe actualizarla a 99.0.", Assert.Single(p.Mensajes))
                Assert.Equal("99.0", VersionGuardada())
            End Using
        Finally
            ' The row is removed even if the test fails, so later tests in the shared sync_win
            ' database do not all start with the rejection.
            GuardarVersion(Nothing)
        End Try
    End Sub

#End Region

#Region "Conexión"

    <Fact>
    Public Sub VerificarConexionTraeLosBackupsDelDispositivoYHabilitaLasAcciones()
        Using p As New PantallaSync()
            ' The file is put on the handheld before connecting, so Connect finds a backup to
            ' fetch.
            File.WriteAllText(Path.Combine(p.Sinergia, "android_backup.txt"), "venta 1")
            p.Pulsar("btnConnect")

            Assert.Empty(p.Mensajes)
            Assert.Equal("Android Stand-in standin", p.Ctl(Of Label)("lblDispositivo").Text)
            Assert.Equal("Conectado!", p.Ctl(Of Button)("btnConnect").Text)
            Assert.True(p.Ctl(Of Button)("btnSincronizar").Enabled)
            ' The backup is fetched into the backup folder under the work folder, which is the
            ' form's current directory.
            Assert.Equal("venta 1", File.ReadAllText(Path.Combine(p.Carpeta, "backup", "android_backup.txt")))
            ' The handheld folder ends up empty, so the backup was moved rather than copied.
            Assert.Empty(p.EnDispositivo())
        End Using
    End Sub

    <Fact>
    Public Sub SinDispositivoLasAccionesQuedanDeshabilitadas()
        ' Without the sinergia folder, the handheld counts as not connected.
        Using p As New PantallaSync(conectado:=False)
            p.Pulsar("btnConnect")

            Assert.Empty(p.Mensajes)
            Assert.Equal("Dispositivo no conectado", p.Ctl(Of Label)("lblDispositivo").Text)
            Assert.False(p.Ctl(Of Button)("btnSincronizar").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DesconectarCierraLaSesionYDeshabilitaLasAcciones()
        Using p As New PantallaSync()
            p.Pulsar("btnConnect")
            ' Disconnecting after a successful connect must turn the actions off again.
            p.Pulsar("btnDesconectar")

            Assert.Empty(p.Mensajes)
            Assert.Equal("Dispositivo no conectado", p.Ctl(Of Label)("lblDispositivo").Text)
            Assert.False(p.Ctl(Of Button)("btnDesconectar").Enabled)
            Assert.False(p.Ctl(Of Button)("btnSincronizar").Enabled)
        End Using
    End Sub

#End Region

#Region "Archivos"

    <Theory>
    <InlineData("btnCliente", "simovil.clientes", 8, "Clientes cargados")>
    <InlineData("btnHistorico", "simovil.historico", 6, "Historico cargado")>
    <InlineData("btnProducto", "simovil.productos", 12, "Productos cargados")>
    <InlineData("btnRuta", "simovil.rutas", 3, "Rutas cargadas")>
    <InlineData("btnRubros", "simovil.rubros", 2, "Rubros cargados")>
    <InlineData("btnConfiguraciones", "simovil.configuraciones", 2, "Configuraciones cargadas")>
    Public Sub UnArchivoConSuTagYSusCamposQuedaCargado(ByVal boton As String, ByVal tag As String, ByVal campos As Integer, ByVal cargado As String)
        Using p As New PantallaSync()
            ' The path is queued before the click so that the open-file dialog the button shows
            ' takes it; the file holds the tag line and two rows.
            p.Respuestas.Enqueue(p.Archivo("datos.csv", tag, Fila(campos), Fila(campos)))
            p.Pulsar(boton)

            Assert.Empty(p.Mensajes)
            ' Only the button caption shows success, since no message box appears.
            Assert.Equal(cargado, p.Ctl(Of Button)(boton).Text)
        End Using
    End Sub

    <Theory>
    <InlineData("btnCliente", "simovil.clientes", 8, "clientes")>
    <InlineData("btnHistorico", "simovil.historico", 6, "historico")>
    <InlineData("btnProducto", "simovil.productos", 12, "productos")>
    <InlineData("btnRuta", "simovil.rutas", 3, "rutas")>
    <InlineData("btnRubros", "simovil.rubros", 2, "rubros")>
    <InlineData("btnConfiguraciones", "simovil.configuraciones", 2, "configuraciones")>
    Public Sub UnArchivoConOtroTagOConOtraCantidadDeCamposSeRechaza(ByVal boton As String, ByVal tag As String, ByVal campos As Integer, ByVal nombre As String)
        Using p As New PantallaSync()
            p.Respuestas.Enqueue(p.Archivo("tag.csv", "simovil.otro", Fila(campos)))
            ' The second file has the right tag, but its second row carries one field too many.
            p.Respuestas.Enqueue(p.Archivo("campos.csv", tag, Fila(campos), Fila(campos + 1)))
            p.Pulsar(boton)
            ' The presses take the queued paths in order: first tag.csv, then campos.csv.
            p.Pulsar(boton)

            Assert.Equal(2, p.Mensajes.Count)
            Assert.StartsWith("Error al cargar archivo de " & nombre & ".", p.Mensajes(0))
            Assert.Contains("El TAG del archivo es inválido", p.Mensajes(0))
            Assert.StartsWith("Error al cargar archivo de " & nombre & ".", p.Mensajes(1))
            ' The second error names no TAG, which shows that the field count is what failed.
            Assert.DoesNotContain("TAG", p.Mensajes(1))
            ' A rejected file leaves the caption at its Cargar text.
            Assert.StartsWith("Cargar ", p.Ctl(Of Button)(boton).Text)
        End Using
    End Sub

#End Region

#Region "Dispositivo"

    <Fact>
    Public Sub SincronizarEnviaLosSeisArchivosYSincTxtYTraeLoGenerado()
        Using p As New PantallaSync()
            ' Each file is named after its button and loaded in an order unlike the sorted device
            ' listing, so the check below tests names rather than order.
            For Each archivo In {({"btnHistorico", "simovil.historico", 6}), ({"btnProducto", "simovil.productos", 12}), ({"btnRuta", "simovil.rutas", 3}),
                                 ({"btnCliente", "simovil.clientes", 8}), ({"btnRubros", "simovil.rubros", 2}), ({"btnConfiguraciones", "simovil.configuraciones", 2})}
                p.Respuestas.Enqueue(p.Archivo(CStr(archivo(0)) & ".csv", CStr(archivo(1)), Fila(CInt(archivo(2))), Fila(CInt(archivo(2)))))
                p.Pulsar(CStr(archivo(0)))
            Next
            p.Pulsar("btnConnect")
            p.Pulsar("btnSincronizar")

            Assert.Empty(p.Mensajes)
            ' The listing is sorted ordinally; sinc.txt is the only file besides the six loaded
            ' ones.
            Assert.Equal({"clientes.csv", "configuraciones.csv", "historico.csv", "productos.csv", "rubros.csv", "rutas.csv", "sinc.txt"}, p.EnDispositivo())
            ' The clients file reaches the handheld with the same text as loaded.
            Assert.Equal(File.ReadAllText(Path.Combine(p.Carpeta, "btnCliente.csv")), File.ReadAllText(Path.Combine(p.Sinergia, "clientes.csv")))
            Dim generado = Assert.Single(Directory.GetFiles(Path.Combine(p.Carpeta, "backup"), "android_sinc_*.txt"))
            ' The generated file lists clientes.csv with 2, matching the two rows written for it.
            Assert.Contains("clientes.csv;2", File.ReadAllLines(generado))
            Assert.Equal("Cargar Clientes", p.Ctl(Of Button)("btnCliente").Text)
            ' No sinc.txt is left in the work folder after sending.
            Assert.False(File.Exists(Path.Combine(p.Carpeta, "sinc.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub UnArchivoRechazadoNoSeEnviaAlSincronizar()
        Using p As New PantallaSync()
            ' The second row has nine fields against the eight expected for clientes, so the file
            ' is rejected.
            p.Respuestas.Enqueue(p.Archivo("btnCliente.csv", "simovil.clientes", Fila(8), Fila(9)))
            p.Pulsar("btnCliente")
            p.Pulsar("btnConnect")
            p.Pulsar("btnSincronizar")

            Assert.StartsWith("Error al cargar archivo de clientes.", Assert.Single(p.Mensajes))
            ' The sync leaves the rejected file off the handheld.
            Assert.DoesNotContain("clientes.csv", p.EnDispositivo())
        End Using
    End Sub

    <Fact>
    Public Sub TrasUnaSincronizacionFallidaSePuedeSincronizarDeNuevo()
        Using p As New PantallaSync()
            p.Pulsar("btnConnect")
            ' The other method (MTP) finds no handheld folder here, so its sync fails; then ADB again.
            Dim metodo = p.Ctl(Of ComboBox)("cmbMetodoConexion")
            metodo.SelectedValue = Sync.CommandTypes.MTP
            p.Pulsar("btnSincronizar")
            metodo.SelectedValue = Sync.CommandTypes.ADB
            p.Pulsar("btnSincronizar")

            ' The one message is the failed MTP sync; the ADB retry adds none and sends sinc.txt.
            Assert.Single(p.Mensajes)
            Assert.Contains("sinc.txt", p.EnDispositivo())
        End Using
    End Sub

    <Fact>
    Public Sub ExtraerVentasPideLaExportacionYLaGuardaEnElArchivoElegido()
        Using p As New PantallaSync()
            p.Pulsar("btnConnect")
            ' Exported sales are read from a simovil folder, not from sinergia.
            Directory.CreateDirectory(Path.Combine(p.Dispositivo, "simovil"))
            File.WriteAllLines(Path.Combine(p.Dispositivo, "simovil", "clientes.csv"), {"simovil.clientes", Fila(8), Fila(8)})
            Dim destino As String = Path.Combine(p.Carpeta, "ventas.txt")
            ' The save dialog of Extraer gets this path.
            p.Respuestas.Enqueue(destino)
            p.Pulsar("btnExtraer")

            Assert.Empty(p.Mensajes)
            ' There is one line per exported file: its name and its count of data rows.
            Assert.Equal({"clientes.csv;2"}, File.ReadAllLines(destino))
            Assert.Equal("Ventas Guardadas", p.Ctl(Of Button)("btnExtraer").Text)
            ' Nothing remains in sinergia after the export.
            Assert.Empty(p.EnDispositivo())
        End Using
    End Sub

    <Fact>
    Public Sub VentasAnterioresGuardaElBackupDelDispositivoEnElArchivoElegido()
        Using p As New PantallaSync()
            p.Pulsar("btnConnect")
            p.Pulsar("btnBackup")
            ' No path is queued yet, and with no backup file on the handheld only a message
            ' appears.
            Assert.StartsWith("No se encontró archivo Backup", Assert.Single(p.Mensajes))

            File.WriteAllText(Path.Combine(p.Sinergia, "android_backup_ventas.txt"), "venta 1")
            Dim destino As String = Path.Combine(p.Carpeta, "backup_elegido.txt")
            p.Respuestas.Enqueue(destino)
            p.Pulsar("btnBackup")

            ' There is still one message, so the second run adds none.
            Assert.Single(p.Mensajes)
            ' The backup is written to the chosen path with its text unchanged.
            Assert.Equal("venta 1", File.ReadAllText(destino))
            Assert.Equal("Backup Guardado", p.Ctl(Of Button)("btnExtraer").Text)
            Assert.Empty(p.EnDispositivo())
        End Using
    End Sub

    <Fact>
    Public Sub LimpiarRutaBorraElDispositivoYEnviaBorrarTxt()
        Using p As New PantallaSync()
            p.Pulsar("btnConnect")
            File.WriteAllText(Path.Combine(p.Sinergia, "clientes.csv"), "simovil.clientes")
            p.Pulsar("btnLimpiar")

            ' Two message boxes appear, each answered Yes by PantallaSync.
            Assert.Equal(2, p.Mensajes.Count)
            ' The existing clientes.csv is gone and only borrar.txt is left.
            Assert.Equal({"borrar.txt"}, p.EnDispositivo())
            ' No borrar.txt is left in the work folder after sending.
            Assert.False(File.Exists(Path.Combine(p.Carpeta, "borrar.txt")))
        End Using
    End Sub

#End Region

End Class
