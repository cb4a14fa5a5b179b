' A Windows Forms window that moves files between folders under the user's Documents folder, the
' folders a PDA exchange uses. It lists received files and current data files, and keeps one
' backup copy of each received file in a fixed folder. The user can queue local files and copy
' them into the data folder, export or delete received files, delete data files, or delete the
' pending file. Folder paths are built once into fields that every handler shares, and CargarDatos
' rebuilds all three lists after any change on disk.
Imports System
Imports System.IO
Imports Brivitia.Win

Public Class Interfase

    ''' <summary>
    ''' Each path is the Documents folder plus a folder name from settings, with no trailing
    ''' separator, so handlers add "\" before a file name; e.g. setting "Finales" gives
    ''' "&lt;Documents&gt;\Finales".
    ''' </summary>
    Private _carpetaArchivosFinales As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\" + My.MySettings.Default.CarpetaArchivosFinales
    Private _carpetaArchivosDatos As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\" + My.MySettings.Default.CarpetaArchivosDatos
    Private _archivoPendientes As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\" + My.MySettings.Default.CarpetaArchivos + "\" + "Pendientes.txt"
    Private _archivoPedidos As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\" + My.MySettings.Default.CarpetaArchivos + "\" + "Pedidos.xml"

#Region " Metodos Heredados"

    ''' <summary>
    ''' The lists are filled after the base OnLoad raises Load, and no Try surrounds this call, so
    ''' an exception from CargarDatos (for example a missing folder) is not turned into a message
    ''' box here.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        CargarDatos()
    End Sub

#End Region

#Region " Metodos Privados "

    ''' <summary>
    ''' Refills the received list from the final-files folder and the current list from the data
    ''' folder, using bare file names, all unchecked. It also empties the transmit queue, so every
    ''' reload drops queued picks.
    ''' </summary>
    Private Sub CargarDatos()

        Dim lbackupPath As String = IO.Path.GetFullPath("C:\Brivitia\BackupPalm\")
        clbArchivosRecibidos.Items.Clear()

        ' The backup folder must exist before BackupearArchivos copies into it.
        ControlaSiExisteElDirectorio(lbackupPath)

        Dim lMatrizArchivo As String()
        lMatrizArchivo = Directory.GetFiles(_carpetaArchivosFinales)

        For Each lArchivo As String In lMatrizArchivo
            ' Keeps only the text after the last directory separator, e.g. "C:\Datos\Ventas.txt" gives
            ' "Ventas.txt".
            clbArchivosRecibidos.Items.Add(lArchivo.Substring(lArchivo.LastIndexOf(Path.DirectorySeparatorChar) + 1, lArchivo.Length - lArchivo.LastIndexOf(Path.DirectorySeparatorChar) - 1), False)

            ' lbackupPath ends with a separator, so appending the bare name gives a valid target
            ' such as "C:\Brivitia\BackupPalm\Ventas.txt".
            BackupearArchivos(lArchivo, lbackupPath + lArchivo.Substring(lArchivo.LastIndexOf(Path.DirectorySeparatorChar) + 1, lArchivo.Length - lArchivo.LastIndexOf(Path.DirectorySeparatorChar) - 1))

        Next

        clbArchivosActuales.Items.Clear()
        ' Directory.GetFiles throws if the data folder does not exist, and the reload stops at
        ' that point.
        lMatrizArchivo = Directory.GetFiles(_carpetaArchivosDatos)
        For Each lArchivo As String In lMatrizArchivo
            clbArchivosActuales.Items.Add(lArchivo.Substring(lArchivo.LastIndexOf(Path.DirectorySeparatorChar) + 1, lArchivo.Length - lArchivo.LastIndexOf(Path.DirectorySeparatorChar) - 1), False)
        Next

        clbArchivosATransmitir.Items.Clear()
    End Sub

    Public Sub ControlaSiExisteElDirectorio(ByVal path As String)

        If Not Directory.Exists(path) Then
            ' CreateDirectory also creates any missing parent folders.
            Directory.CreateDirectory(path)
        End If

    End Sub

    Private Sub BackupearArchivos(ByVal fileOrigen As String, ByVal fileDestino As String)

        ' An existing backup is never overwritten, so a later received file with the same name
        ' keeps the older backup.
        If Not File.Exists(fileDestino) Then
            File.Copy(fileOrigen, fileDestino)
        End If

    End Sub

#End Region

#Region " Metodos de Eventiosns "

    Private Sub btnTransmitir_Click(sender As System.Object, e As System.EventArgs) Handles btnTransmitir.Click
        Try
            If clbArchivosATransmitir.CheckedItems.Count = 0 Then
                MessageBox.Show("No ha seleccionado archivos para enviar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If MessageBox.Show("¿Realmente desea transmitir los archivos seleccionados?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' Queued items are full paths from the open dialog, and each one is copied into
                ' the data folder under its bare name. File.Copy does not overwrite, so a name
                ' already present throws; this ends the loop and skips the reload, and earlier
                ' copies stay in place.
                For Each lElem In clbArchivosATransmitir.CheckedItems
                    File.Copy(lElem.ToString(), _carpetaArchivosDatos + "\" + lElem.Substring(lElem.LastIndexOf(Path.DirectorySeparatorChar) + 1, lElem.Length - lElem.LastIndexOf(Path.DirectorySeparatorChar) - 1))
                Next

                ' The reload shows the new data files and clears the queue, so sent files do not
                ' stay checked for a second send.
                CargarDatos()

                MessageBox.Show("Se transmitieron archivos al PDA.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnRecibir_Click(sender As System.Object, e As System.EventArgs) Handles btnRecibir.Click
        Try

            If clbArchivosRecibidos.CheckedItems.Count = 0 Then
                MessageBox.Show("Al menos debe seleccionar un archivo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If fbdCarpeta.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(fbdCarpeta.SelectedPath) Then
                    For Each lElem In clbArchivosRecibidos.CheckedItems
                        ' Received items hold bare names, so the source path is rebuilt from the
                        ' final-files folder. An existing file in the chosen folder makes
                        ' File.Copy throw, and the remaining items are skipped.
                        File.Copy(_carpetaArchivosFinales + "\" + lElem.ToString(), fbdCarpeta.SelectedPath + "\" + lElem.ToString())
                    Next
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnLimpiarPendientes_Click(sender As System.Object, e As System.EventArgs) Handles btnLimpiarPendientes.Click
        Try
            If MessageBox.Show("No podra recuperar la información eliminada si limpia la PDA." + ControlChars.Cr + "¿Desea limpiarla de todas maneras?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Only the pending file is removed, and File.Delete does not throw when that file
                ' is already absent.
                File.Delete(_archivoPendientes)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnEliminarArchivosFinales_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminarArchivosFinales.Click
        ' Counts deletions for the summary; it is incremented only after each Delete returns.
        Dim i As Integer = 0
        Try

            If clbArchivosRecibidos.CheckedItems.Count = 0 Then
                MessageBox.Show("No ha seleccionado archivos para borrar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If MessageBox.Show("¿Realmente desea eliminar los Archivos?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                For Each lElem In clbArchivosRecibidos.CheckedItems
                    File.Delete(_carpetaArchivosFinales + "\" + lElem.ToString())
                    i += 1
                Next
                ' Copies in the backup folder are not touched, so deleted received files stay
                ' recoverable there.
                CargarDatos()
                MessageBox.Show("Se eliminaron " + i.ToString() + " archivos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnAgregarArchivo_Click(sender As System.Object, e As System.EventArgs) Handles btnAgregarArchivo.Click
        Try
            If ofdArchivo.ShowDialog = Windows.Forms.DialogResult.OK Then

                If Not String.IsNullOrEmpty(ofdArchivo.FileName) Then
                    ' The full path is added already checked, and the same file can be added more
                    ' than once.
                    clbArchivosATransmitir.Items.Add(ofdArchivo.FileName, True)
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnEliminarArchivoActuales_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminarArchivoActuales.Click
        Try
            ' With nothing checked this handler has no early exit, so confirming only triggers a
            ' reload.
            If MessageBox.Show("¿Desea eliminar los archivos seleccionados?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                For Each lElem In clbArchivosActuales.CheckedItems
                    File.Delete(_carpetaArchivosDatos + "\" + lElem.ToString())
                Next
                CargarDatos()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbRefrescar_Click(sender As System.Object, e As System.EventArgs) Handles tsbRefrescar.Click
        Try

            ' Reloading picks up files that other programs placed in or removed from the folders.
            CargarDatos()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbCerrar_Click(sender As System.Object, e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

#End Region


End Class
