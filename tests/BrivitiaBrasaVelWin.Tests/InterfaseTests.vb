Imports Brivitia.BrasaVel.Win

<Collection("brasavel_win")>
Public Class InterfaseTests

    Private Shared ReadOnly Live As String = BaseBrasaVelWin.Live
    ''' <summary>The backup of C:\Brivitia\BackupPalm\ (under Mono, a folder "C:" beside the program).</summary>
    Private Shared ReadOnly Respaldo As String = Path.Combine("C:" & Path.DirectorySeparatorChar, "Brivitia", "BackupPalm", "ventas01.txt")

    <Fact>
    Public Sub ListaYRespaldaLoRecibidoYEnviaAlPdaLoEncolado()
        ' Removes files left by earlier runs, so the assertions see only what this test writes.
        For Each viejo As String In {Path.Combine(Live, "ArchivosFinales", "ventas01.txt"), Path.Combine(Live, "ArchivosDatos", "precios.txt"), Respaldo}
            File.Delete(viejo)
        Next
        ' A received sales file; opening the screen is expected to list it and copy it to
        ' Respaldo.
        File.WriteAllText(Path.Combine(Live, "ArchivosFinales", "ventas01.txt"), "V;1;100")
        ' The file to send sits in the temp folder and is picked through the screen's open-file
        ' dialog.
        Dim local As String = Path.Combine(Path.GetTempPath(), "precios.txt")
        File.WriteAllText(local, "P;1;10")
        ' Gives btnLimpiarPendientes a file to delete.
        File.WriteAllText(Path.Combine(Live, "Pendientes.txt"), "x")

        Using dialogos As New Dialogos(), f = Abrir(Of Interfase)("Interfase")
            Assert.Contains("ventas01.txt", Ctl(Of CheckedListBox)(f, "clbArchivosRecibidos").Items.Cast(Of Object)().Select(Function(i) i.ToString()))
            ' Checked right after opening, so the backup copy must already be made while the
            ' screen loads.
            Assert.True(File.Exists(Respaldo))

            ' The screen's dialog is read through a non-public instance property, so the timer can
            ' fill that dialog's own controls.
            Dim dialogo = CType(f.GetType().GetProperty("ofdArchivo", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f), OpenFileDialog)
            Dim timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' Any visible form other than the screen that is not a
                                       ' message box is taken as the file dialog opened by the
                                       ' click below.
                                       Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x IsNot f AndAlso x.Visible AndAlso x.GetType().Name <> "MessageBoxForm")
                                       If d Is Nothing Then Return
                                       ' Stopped first, so the dialog is answered once.
                                       timer.Stop()
                                       ' Mono's file dialog: the file name box and the Open button.
                                       Dim campos = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                                       CType(GetType(FileDialog).GetField("fileNameComboBox", campos).GetValue(dialogo), Control).Text = local
                                       CType(GetType(FileDialog).GetField("openSaveButton", campos).GetValue(dialogo), Button).PerformClick()
                                   End Sub
            timer.Start()
            ' Blocks until the timer's click on Open closes the dialog; the chosen file must then
            ' appear checked in the list to transmit.
            Ctl(Of Button)(f, "btnAgregarArchivo").PerformClick()
            Assert.Equal(1, Ctl(Of CheckedListBox)(f, "clbArchivosATransmitir").CheckedItems.Count)

            Ctl(Of Button)(f, "btnTransmitir").PerformClick()
            ' Transmitting copies the file's content into ArchivosDatos and lists it among the
            ' current files.
            Assert.Equal("P;1;10", File.ReadAllText(Path.Combine(Live, "ArchivosDatos", "precios.txt")))
            Assert.Contains("precios.txt", Ctl(Of CheckedListBox)(f, "clbArchivosActuales").Items.Cast(Of Object)().Select(Function(i) i.ToString()))
            Assert.Contains("Se transmitieron archivos al PDA.", dialogos.Mensajes)

            Ctl(Of Button)(f, "btnLimpiarPendientes").PerformClick()
            ' Clearing pending work must delete Pendientes.txt.
            Assert.False(File.Exists(Path.Combine(Live, "Pendientes.txt")))
        End Using
    End Sub

End Class
