' Drives the adb command-line tool to read device details and to push, list, pull and delete files
' on an Android device. Every operation goes through comando, which starts adb, reads its standard
' output to the end, waits for exit and returns the text. The device's external storage path is
' asked for with an echo of $EXTERNAL_STORAGE and cached in external, which SinergiaFolder and
' Push share; file operations work in its sinergia subfolder. Pull finds the file through adb_ls
' and nombre_archivo, then copies it into a backup folder under the given local path.
Imports System.IO
Imports Sync.Helpers
Imports System.Diagnostics

Class ADBCommand
    Implements ICommand
    ''' <summary>
    ''' Cached storage path; while it stays empty, SinergiaFolder and Push ask the device again on
    ''' each call.
    ''' </summary>
    Dim external As String = ""

    Public Property MostrarProgreso As SyncForm.IMostrarProceso Implements ICommand.MostrarProgreso

    ''' <summary>
    ''' Only whether Start throws matters, for example when adb cannot be found; the started
    ''' process's output is read and discarded.
    ''' </summary>
    Friend Shared Function Disponible() As Boolean
        Try
            Using p As New Process()
                Dim psi As New ProcessStartInfo("adb")
                psi.UseShellExecute = False
                psi.RedirectStandardOutput = True
                psi.CreateNoWindow = False
                p.StartInfo = psi
                p.Start()
                p.StandardOutput.ReadToEnd()
                p.WaitForExit()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function comando(ByVal arg As String) As String
        Using p As New Process()
            Dim psi As New ProcessStartInfo("adb", arg)
            psi.UseShellExecute = False
            psi.RedirectStandardOutput = True
            psi.CreateNoWindow = False
            p.StartInfo = psi
            p.Start()

            Dim output As String
            ' Output is read to the end before WaitForExit, since waiting first can block once adb
            ' fills the output pipe; standard error is not redirected, so it never appears in the
            ' returned text.
            Using sOut As StreamReader = p.StandardOutput
                output = sOut.ReadToEnd()
            End Using
            p.WaitForExit()
            Return output
        End Using
    End Function

    Public Function ConnectedDevices() As String Implements ICommand.ConnectedDevices

        Dim name, model, brand As String
        ' Three separate adb runs; each reply ends with a line break, hence the Trim calls before
        ' joining brand, model and device name with single spaces.
        name = comando("shell getprop ro.product.device")
        model = comando("shell getprop ro.product.model")
        brand = comando("shell getprop ro.product.brand")
        Return brand.Trim & " " & model.Trim & " " & name.Trim
    End Function

    Public Function SinergiaFolder() As String Implements ICommand.SinergiaFolder
        If external = "" Then
            Dim ext As String = comando("shell echo $EXTERNAL_STORAGE")
            ' The first branch handles replies with a CRLF ending, the second any other non-blank
            ' reply; a blank reply leaves external empty, so a later call retries.
            If ext.Length > 0 And ext.IndexOf(vbCrLf) > 0 Then
                external = ext.Substring(0, ext.IndexOf(vbCrLf) - 1)
            ElseIf ext.Trim().Length > 0 Then
                external = ext.Trim()
            End If
        End If
        Return external
    End Function

    Public Function Push(ByVal file As String, ByVal destino As String) As String Implements ICommand.Push
        ' Same path lookup as SinergiaFolder; Push returns the storage path, not adb's output.
        If external = "" Then
            Dim ext As String = comando("shell echo $EXTERNAL_STORAGE")
            If ext.Length > 0 And ext.IndexOf(vbCrLf) > 0 Then
                external = ext.Substring(0, ext.IndexOf(vbCrLf) - 1)
            ElseIf ext.Trim().Length > 0 Then
                external = ext.Trim()
            End If
        End If
        ' The local file is quoted so paths with spaces work; the remote path is
        ' external/sinergia/destino, unquoted.
        comando("push """ & file & """ " & external & "/sinergia/" & destino)
        Return external
    End Function

    Function Pull(ByVal path As String) As String() Implements ICommand.Pull
        ' An empty listing gives no file, so that Extraer Ventas asks the device for its export.
        If nombre_archivo() = "" Then Return New String() {}
        ' Each nombre_archivo call reruns adb_ls, so one Pull lists the device folder four times;
        ' the local target is path\backup\ followed by the file name.
        Dim argumentos As String = "pull " & adb_ls() & " """ & path & "\backup\" & nombre_archivo() & """"
        comando(argumentos)
        Return New String() {nombre_archivo()}
    End Function

    Function adb_pull_backup(ByVal path As String) As String
        ' No remote folder is given, so adb resolves backup_ventas.txt against its default
        ' directory on the device; only the file name is returned.
        Dim pull As String = "pull backup_ventas.txt """ & path & "\backup\backup_ventas.txt"""
        comando(pull)
        Return "backup_ventas.txt"
    End Function

    Public Function Delete() As String Implements ICommand.Delete
        ' The device shell expands the wildcard; the result is rm's standard output.
        Return comando("shell rm " & SinergiaFolder() & "/sinergia/*.*")
    End Function

    Function adb_rmq(ByVal query As String) As String
        ' Removes only files whose names begin with query.
        Return comando("shell rm " & SinergiaFolder() & "/sinergia/" & query & "*.*")
    End Function

    Public Function Delete(ByVal file As String) As String Implements ICommand.Delete
        Return comando("shell rm " & SinergiaFolder() & "/sinergia/" & file)
    End Function

    Public Function adb_ls() As String
        ' Trim(Cr) strips carriage returns at both ends before whitespace is trimmed; when several
        ' files match, all of them stay in the result.
        Dim res As String = comando("shell ls " & SinergiaFolder() & "/sinergia/android*.*")
        Return res.Trim(ControlChars.Cr).Trim
    End Function

    Public Function Disconnect() As String Implements ICommand.Disconnect
        ' kill-server stops the adb server on the host, not just this connection.
        Return comando("kill-server")
    End Function

    Function nombre_archivo() As String
        ' Keeps the text after the last "/", for example "/sdcard/sinergia/android_1.txt" gives
        ' "android_1.txt"; an empty listing gives "".
        Dim lsarr As String() = adb_ls().Split("/"c)
        Dim nombre As String = ""
        For Each archivo As String In lsarr
            nombre = archivo
        Next

        Return nombre
    End Function

End Class
