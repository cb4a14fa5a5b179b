Imports System.Text
Imports Brivitia.Datos

Namespace Ayudante
    ''' <summary>
    ''' Checks that each table and its mirror copy hold the same number of rows; Verificar returns
    ''' one line per pair that differs (empty when all agree). A vertical drops a pair with an empty
    ''' override of its method.
    ''' </summary>
    Public Class VerificarTablasEspejo

        Protected da As DataAccess

        Public Sub New()
            da = New DataAccess()
        End Sub

        Public Function Verificar() As String
            Dim result As New StringBuilder()
            da.OpenConection()
            Try
                VerificaTablasEspejo(result)
            Finally
                da.CloseConection()
            End Try
            Return result.ToString()
        End Function

        Protected Overridable Sub VerificaTablasEspejo(ByVal result As StringBuilder)
            VerificaClientesProspectos(result)
        End Sub

        Protected Overridable Sub VerificaClientesProspectos(ByVal result As StringBuilder)
            ControlaErrores(VerificaTablasEspejo("Clientes", "Prospectos"), result)
        End Sub

        ''' <summary>A message when the two tables hold a different number of rows, else an empty text.</summary>
        Protected Function VerificaTablasEspejo(ByVal tabla As String, ByVal espejo As String) As String
            Dim comunes As New Brivitia.SqlServer.Comunes(da)
            Dim filas As Long = CLng(comunes.ExecuteScalar("SELECT COUNT(*) FROM " & tabla))
            Dim filasEspejo As Long = CLng(comunes.ExecuteScalar("SELECT COUNT(*) FROM " & espejo))
            If filas = filasEspejo Then Return String.Empty
            Return String.Format("{0} tiene {1} filas y {2} tiene {3}.", tabla, filas, espejo, filasEspejo)
        End Function

        Protected Sub ControlaErrores(ByVal mensaje As String, ByVal result As StringBuilder)
            If Not String.IsNullOrEmpty(mensaje) Then result.AppendLine(mensaje)
        End Sub

    End Class
End Namespace
