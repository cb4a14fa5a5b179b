''' <summary>
''' Each job of SyncForm's buttons against the adb stand-in's handheld, and the version check of its start.
''' </summary>
<Collection("sync_win")>
Public Class SyncFormTests

    <Fact>
    Public Sub VerificarConexionTraeLosBackupsDelDispositivoYHabilitaLasAcciones()
        Using p As New PantallaSync()
            File.WriteAllText(Path.Combine(p.Sinergia, "android_backup.txt"), "venta 1")
            p.Pulsar("btnConnect")

            Assert.Empty(p.Mensajes)
            Assert.Equal("Android Stand-in standin", p.Ctl(Of Label)("lblDispositivo").Text)
            Assert.Equal("Conectado!", p.Ctl(Of Button)("btnConnect").Text)
            Assert.True(p.Ctl(Of Button)("btnSincronizar").Enabled)
            Assert.Equal("venta 1", File.ReadAllText(Path.Combine(p.Carpeta, "backup", "android_backup.txt")))
            Assert.Empty(p.EnDispositivo())
        End Using
    End Sub

End Class
