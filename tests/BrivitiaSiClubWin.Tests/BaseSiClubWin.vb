Imports System.Reflection
Imports Brivitia.Entidades

''' <summary>
''' Creates the siclub_win database once (database/Brivitia.sql + SiClub.sql) through the stand-in's command and signs in
''' the shipped user admin at the first branch, as the login does.
''' </summary>
Public Class BaseSiClubWin
    Public Sub New()
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("siclub_win", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "SiClub.sql"))
        Usuario.Actual = New Brivitia.Reglas.Usuarios().GetUno("admin")
    End Sub

    Public Shared Function Consultar(ByVal sql As String) As DataTable
        Dim da As New Brivitia.Datos.DataAccess()
        da.OpenConection()
        Try
            Return da.GetDataTable(sql)
        Finally
            da.CloseConection()
        End Try
    End Function
End Class

<CollectionDefinition("siclub_win")>
Public Class ColeccionSiClubWin
    Implements ICollectionFixture(Of BaseSiClubWin)
End Class

''' <summary>
''' Answers the message boxes a screen shows while a test presses its buttons: each one is recorded by its text and
''' closed with the given answer (Yes unless told; the screens read the answer of questions only).
''' </summary>
Public Class Dialogos
    Implements IDisposable

    Public ReadOnly Mensajes As New List(Of String)
    Private ReadOnly _timer As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal respuesta As DialogResult = DialogResult.Yes)
        AddHandler _timer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            Dim campo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                            Mensajes.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                                            f.DialogResult = respuesta
                                        End If
                                    Next
                                End Sub
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
