Imports System.IO
Imports Brivitia.Datos

''' <summary>
''' Crea la base brivitia_reglas desde database/Brivitia.sql con el comando del sustituto de SQL
''' Server, una vez para todas las pruebas, y ejecuta el SQL que cada prueba necesita.
''' </summary>
Public Class BaseDeDatos

    Public Sub New()
        Dim carpeta As String = AppDomain.CurrentDomain.BaseDirectory
        Dim script As String = Path.GetFullPath(Path.Combine(carpeta, "..", "..", "database", "Brivitia.sql"))
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(carpeta, "SqlServerStandIn.exe") & """ createdb brivitia_reglas """ & script & """") With {
            .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(psi)
            Dim errores As String = p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("createdb: " & errores)
        End Using
    End Sub

    Public Shared Sub Ejecutar(ByVal sql As String)
        Dim da As New DataAccess
        da.OpenConection()
        Try
            da.Command.CommandText = sql
            da.ExecuteNonQuery(da.Command)
        Finally
            da.CloseConection()
        End Try
    End Sub

End Class

<CollectionDefinition("Base")>
Public Class ColeccionBase
    Implements ICollectionFixture(Of BaseDeDatos)
End Class
