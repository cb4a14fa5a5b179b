Imports System.Text
Imports Brivitia.Datos

Namespace Ayudante

    ''' <summary>
    ''' Checks that each mirror table (a copy that a process fills from its table, such as an audit or
    ''' a period's snapshot) still has every column of its table. A program adds its own pairs by
    ''' overriding VerificaTablasEspejo.
    ''' </summary>
    Public Class VerificarTablasEspejo
        Inherits Base

        Public Sub New()
            Me.New(New DataAccess)
        End Sub

        Public Sub New(ByVal accesoDatos As DataAccess)
            NombreEntidad = "VerificarTablasEspejo"
            da = accesoDatos
        End Sub

        ''' <summary>The findings of every pair, one line each; empty when all mirrors are complete.</summary>
        Public Function Verificar() As String
            Dim result As New StringBuilder()
            EjecutaConConexion(Sub() VerificaTablasEspejo(result))
            Return result.ToString()
        End Function

        Protected Overridable Sub VerificaTablasEspejo(ByVal result As StringBuilder)
            Verifica_Clientes_Prospectos(result)
        End Sub

        Protected Overridable Sub Verifica_Clientes_Prospectos(ByVal result As StringBuilder)
            VerificaClientesProspectos(result)
        End Sub

        ''' <summary>The same pair under the name that BrasaVel overrides.</summary>
        Protected Overridable Sub VerificaClientesProspectos(ByVal result As StringBuilder)
            ControlaErrores(VerificaTablasEspejo("Clientes", "Prospectos"), result)
        End Sub

        ''' <summary>The columns of tabla that espejo lacks, as one line, or an empty text.</summary>
        Protected Function VerificaTablasEspejo(ByVal tabla As String, ByVal espejo As String) As String
            Dim sql As String = "SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = @tabla"
            Dim columnasEspejo As New HashSet(Of String)(
                SqlServer.ConsultarConParametros(da, sql, "@tabla", espejo).AsEnumerable().Select(Function(r) r(0).ToString()), StringComparer.OrdinalIgnoreCase)
            Dim faltan As New List(Of String)
            For Each r As DataRow In SqlServer.ConsultarConParametros(da, sql, "@tabla", tabla).Rows
                If Not columnasEspejo.Contains(r(0).ToString()) Then faltan.Add(r(0).ToString())
            Next
            If faltan.Count = 0 Then Return String.Empty
            Return String.Format("A la tabla {0} le faltan columnas de {1}: {2}", espejo, tabla, String.Join(", ", faltan))
        End Function

        Protected Sub ControlaErrores(ByVal mensaje As String, ByVal result As StringBuilder)
            If Not String.IsNullOrEmpty(mensaje) Then result.AppendLine(mensaje)
        End Sub

    End Class

End Namespace
