Imports System.Reflection

''' <summary>
''' Creates the sync_win database once (database/Brivitia.sql, which holds Parametros) and puts the adb stand-in
''' (stubs/adb) on the PATH, as `bash start.sh sync` does for the program.
''' </summary>
Public Class BaseSync
    Public Shared ReadOnly Raiz As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."))

    Public Sub New()
        SqlServerStandIn.StandInDatabase.CreateDatabase("sync_win", Path.Combine(Raiz, "database", "Brivitia.sql"))
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Raiz, "stubs", "adb") & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ''' <summary>Runs a statement with its values as @p0, @p1... on the program's database and returns the first value.</summary>
    Public Shared Function Sql(ByVal texto As String, ParamArray valores As Object()) As Object
        Dim cn As Common.DbConnection = New Brivitia.Datos.DataAccess(Brivitia.Datos.DataAccess.Cadenas.SimovilWS).Connection
        cn.Open()
        Try
            Using cmd As Common.DbCommand = cn.CreateCommand()
                cmd.CommandText = texto
                For i As Integer = 0 To valores.Length - 1
                    Dim p As Common.DbParameter = cmd.CreateParameter()
                    p.ParameterName = "@p" & i
                    p.Value = valores(i)
                    cmd.Parameters.Add(p)
                Next
                Return cmd.ExecuteScalar()
            End Using
        Finally
            cn.Close()
        End Try
    End Function
End Class

<CollectionDefinition("sync_win")>
Public Class ColeccionSync
    Implements ICollectionFixture(Of BaseSync)
End Class

''' <summary>
''' SyncForm as the program's start creates it, working in a folder of its own (its current directory, where backup\
''' and the request files go) with a handheld of its own (the adb stand-in's storage, connected unless told). The
''' message boxes it shows are recorded and answered Yes; its file and folder dialogs get the paths queued in
''' Respuestas, in order, and are cancelled when none is left.
''' </summary>
Public Class PantallaSync
    Implements IDisposable

    Public ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "sync_win_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Dispositivo As String = Path.Combine(Carpeta, "device")
    Public ReadOnly Mensajes As New List(Of String)
    Public ReadOnly Respuestas As New Queue(Of String)
    Public ReadOnly Form As Sync.SyncForm
    Private ReadOnly _respondidos As New HashSet(Of Form)
    Private ReadOnly _vistos As New HashSet(Of Form)
    Private ReadOnly _timer As New Timer With {.Interval = 50}
    Private ReadOnly _directorioAnterior As String = Environment.CurrentDirectory

    Public Sub New(Optional ByVal conectado As Boolean = True)
        Directory.CreateDirectory(Carpeta)
        If conectado Then Directory.CreateDirectory(Sinergia)
        Environment.SetEnvironmentVariable("ADB_DEVICE_STORAGE", Dispositivo)
        Environment.CurrentDirectory = Carpeta
        AddHandler _timer.Tick, AddressOf Responder
        _timer.Start()
        Form = New Sync.SyncForm()
        Form.Show()
        Application.DoEvents()
        ' Mono's combo box does not raise SelectedValueChanged when its ValueMember is set, as .NET does; so the saved
        ' method, when it is the first entry, makes no command: the user picks the other method and then this one.
        Dim metodo = Ctl(Of ComboBox)("cmbMetodoConexion")
        Dim elegido As Integer = metodo.SelectedIndex
        metodo.SelectedIndex = If(elegido = 0, 1, 0)
        metodo.SelectedIndex = elegido
        Application.DoEvents()
    End Sub

    ''' <summary>The app's folder on the handheld.</summary>
    Public ReadOnly Property Sinergia As String
        Get
            Return Path.Combine(Dispositivo, "sinergia")
        End Get
    End Property

    ''' <summary>The names of the files in the app's folder on the handheld, sorted.</summary>
    Public Function EnDispositivo() As String()
        Return Directory.GetFiles(Sinergia).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray()
    End Function

    Public Function Ctl(Of T As Control)(ByVal nombre As String) As T
        Return Form.Controls.Find(nombre, True).OfType(Of T)().Single()
    End Function

    Public Sub Pulsar(ByVal boton As String)
        Ctl(Of Button)(boton).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Writes a file of the given lines in the work folder and returns its path.</summary>
    Public Function Archivo(ByVal nombre As String, ParamArray lineas As String()) As String
        Dim ruta As String = Path.Combine(Carpeta, nombre)
        File.WriteAllLines(ruta, lineas)
        Return ruta
    End Function

    Private Sub Responder(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not _respondidos.Add(f) Then Continue For
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    Dim campo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    Mensajes.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                    f.DialogResult = DialogResult.Yes
                Case "DialogForm"
                    ' Mono's file dialogs take an answer once they have been shown: the next tick gives it.
                    If _vistos.Add(f) Then
                        _respondidos.Remove(f)
                        Continue For
                    End If
                    Dim dialogo = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
                    If TypeOf dialogo Is FileDialog Then
                        ' The path typed in the name box and the Open/Save button pressed, or Cancel.
                        Dim boton As String = "OnClickCancelButton"
                        If Respuestas.Count > 0 Then
                            CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo), ComboBox).Text = Respuestas.Dequeue()
                            boton = "OnClickOpenSaveButton"
                        End If
                        GetType(FileDialog).GetMethod(boton, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dialogo, New Object() {Nothing, EventArgs.Empty})
                    ElseIf Respuestas.Count > 0 Then
                        GetType(FolderBrowserDialog).GetField("selectedPath", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(dialogo, Respuestas.Dequeue())
                        f.DialogResult = DialogResult.OK
                    Else
                        f.DialogResult = DialogResult.Cancel
                    End If
            End Select
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
        Form.Dispose()
        Environment.CurrentDirectory = _directorioAnterior
        Directory.Delete(Carpeta, True)
    End Sub
End Class
