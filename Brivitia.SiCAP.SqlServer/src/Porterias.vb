' Builds SQL text that reads rows of the Porterias table and passes it to the inherited
' GetDataTable, which returns a DataTable. Each query starts from SelectTexto, which empties the
' builder and writes the shared SELECT of IdPorteria and NombrePorteria. Callers then append their
' WHERE or ORDER BY. Text values go into the SQL as quoted literals after Escapar, and the
' searched column name goes through NombreColumna.
Imports System.Text
Imports Brivitia.Datos
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Common

Public Class Porterias
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubling each quote keeps the value inside its literal, so O'Neil is written as 'O''Neil'.
    ''' Nothing becomes an empty string, so it is compared with ''.
    ''' </summary>
    Private Shared Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps the name in brackets after doubling any closing bracket. Prefix P with NombrePorteria
    ''' gives P.[NombrePorteria], and a]b gives P.[a]]b].
    ''' </summary>
    Private Shared Function NombreColumna(ByVal prefijo As String, ByVal nombre As String) As String
        If nombre Is Nothing Then nombre = ""
        Return prefijo & ".[" & nombre.Replace("]", "]]") & "]"
    End Function

#Region "Obtención de datos"
    ''' <summary>
    ''' Setting Length to zero discards whatever the builder held, so the SELECT always sits at its
    ''' start.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0

        With stb
            .AppendLine("SELECT P.IdPorteria")
            .AppendLine("      ,P.NombrePorteria")
            .AppendLine(" FROM Porterias P")
        End With
    End Sub

    Public Function Porterias_GA() As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  ORDER BY P.NombrePorteria")
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    Public Function Porterias_G1(ByVal idPorteria As String) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE P.IdPorteria = '" & Escapar(idPorteria) & "'")
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    Public Function GetPorNombre(ByVal nombrePorteria As String) As DataTable

        Dim stb As New StringBuilder
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE P.NombrePorteria LIKE '%" & Escapar(nombrePorteria) & "%'")
            .AppendLine(" ORDER BY P.NombrePorteria")
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Matches any part of the column's value: abc gives LIKE '%abc%'. An empty or Nothing valor
    ''' gives '%%', which matches every non-null value.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        columna = NombreColumna("P", columna)

        Dim sql As New StringBuilder("")

        With sql
            SelectTexto(sql)
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Escapar(valor))
            .Append("%'")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function
#End Region

End Class
