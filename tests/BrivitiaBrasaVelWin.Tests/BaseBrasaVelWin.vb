Imports System.Reflection
Imports Brivitia.Entidades

''' <summary>
''' The test database brasavel_win (database/Brivitia.sql + database/BrasaVel.sql), the shipped user
''' logged in, and the handhelds' folders that Interfase reads (under the user's documents folder).
''' </summary>
Public Class BaseBrasaVelWin
    ''' <summary>
    ''' Root of the handheld folders under the user's Personal special folder; InterfaseTests reads
    ''' it through this field, and the constructor creates its two subfolders.
    ''' </summary>
    Public Shared ReadOnly Live As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Documentos en Treo", "Live")

    ''' <summary>
    ''' xUnit builds one instance for the brasavel_win collection before its first test, so the
    ''' database, the logged-in user and the folders are shared by every class in that collection
    ''' and persist between tests.
    ''' </summary>
    Public Sub New()
        ' The scripts are looked up two folders above the test binaries' base directory, so this
        ' path depends on that output layout.
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("brasavel_win", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "BrasaVel.sql"))
        ' Screens and rules read Usuario.Actual; RutasTests compares the saved Usuario column
        ' against its Nombre.
        Usuario.Actual = New Brivitia.Reglas.Usuarios().GetUno("admin")
        Directory.CreateDirectory(Path.Combine(Live, "ArchivosFinales"))
        Directory.CreateDirectory(Path.Combine(Live, "ArchivosDatos"))
    End Sub

    ''' <summary>
    ''' Each call opens and closes its own connection, and the Finally closes it even when the SQL
    ''' throws.
    ''' </summary>
    Public Shared Function Consultar(ByVal sql As String) As DataTable
        Dim da As New Brivitia.Datos.DataAccess()
        da.OpenConection()
        Try
            Return da.GetDataTable(sql)
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' The SQL runs as given, with no parameters, so callers build their values into the text.
    ''' </summary>
    Public Shared Sub Ejecutar(ByVal sql As String)
        Dim da As New Brivitia.Datos.DataAccess()
        da.Command.CommandText = sql
        da.OpenConection()
        Try
            da.ExecuteNonQuery(da.Command)
        Finally
            da.CloseConection()
        End Try
    End Sub
End Class

''' <summary>
''' Binds the collection name to the fixture; xUnit does not run classes of one collection in
''' parallel, which these tests need because they share the database and Application.OpenForms.
''' </summary>
<CollectionDefinition("brasavel_win")>
Public Class ColeccionBrasaVelWin
    Implements ICollectionFixture(Of BaseBrasaVelWin)
End Class

''' <summary>Answers every message box (Yes/OK by default) and keeps its text.</summary>
Public Class Dialogos
    Implements IDisposable

    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer: its ticks are dispatched by whatever message loop is running,
    ''' including a message box's modal loop, which is how a box that blocks the caller still gets
    ''' answered.
    ''' </summary>
    Private ReadOnly _timer As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal respuesta As DialogResult = DialogResult.Yes)
        AddHandler _timer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        ' Only forms whose runtime type is named MessageBoxForm
                                        ' are answered; the screen under test and other forms are
                                        ' left alone.
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            Dim campo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                            ' The private field msgbox_text holds the message;
                                            ' when the field is absent, the form's caption is kept
                                            ' instead.
                                            Mensajes.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                                            ' Setting DialogResult closes the modal box and makes
                                            ' that value the result of the call that showed it.
                                            f.DialogResult = respuesta
                                        End If
                                    Next
                                End Sub
        ' Starts at construction, so a Dialogos created before the screen also catches boxes
        ' raised while the screen loads.
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

Public Module Pantallas
    ''' <summary>Opens the screen as its menu row does: the class from StartupPath\Brivitia.BrasaVel.Win.dll.</summary>
    Public Function Abrir(Of T As Form)(ByVal pantalla As String) As T
        Dim archivo As String = Path.Combine(Application.StartupPath, "Brivitia.BrasaVel.Win.dll")
        Dim f = CType(Activator.CreateInstanceFrom(archivo, "Brivitia.BrasaVel.Win." & pantalla).Unwrap(), T)
        ' Show, not ShowDialog, so control returns at once; DoEvents then lets Load and pending
        ' messages run before the caller reads controls.
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Function Ctl(Of T As Control)(ByVal f As Control, ByVal nombre As String) As T
        ' Searches all descendants by Name; Single throws unless exactly one match is of type T.
        Return f.Controls.Find(nombre, True).OfType(Of T)().Single()
    End Function

    ''' <summary>Runs accion on the dialog of type T as soon as it is shown (modal dialogs block the caller).</summary>
    Public Sub CuandoAparezca(Of T As Form)(ByVal accion As Action(Of T))
        ' Must be called before the click that opens the dialog, because that click blocks until
        ' the dialog closes; the timer then ticks inside the dialog's modal loop.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If f Is Nothing OrElse Not f.Visible Then Return
                                   ' Stopped before the action so it runs once, even if the action
                                   ' pumps messages by clicking buttons that open further boxes.
                                   timer.Stop()
                                   accion(f)
                                   ' Closes the dialog if the action left it open, which ends its
                                   ' modal loop and releases the blocked caller.
                                   If f.Visible Then f.Close()
                               End Sub
        timer.Start()
    End Sub
End Module
