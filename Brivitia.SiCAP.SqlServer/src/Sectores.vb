' Writes insert, update, delete and read statements for the Sectores table as plain SQL text and
' passes them to the inherited Execute or GetDataTable. Rows are identified by IdSector, which the
' writes and the single-row read compare as a quoted string literal. Every read begins with
' SelectTexto, which resets the builder before writing the common SELECT, so callers append their
' WHERE or ORDER BY after calling it. Values go into the text after Escapar doubles their quotes,
' and Buscar brackets its column name through NombreColumna.
Imports System.Text
Imports Brivitia.Datos
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Common

Public Class Sectores
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Private Shared Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function

    Private Shared Function NombreColumna(ByVal prefijo As String, ByVal nombre As String) As String
        If nombre Is Nothing Then nombre = ""
        Return prefijo & ".[" & nombre.Replace("]", "]]") & "]"
    End Function

#Region "Altas, Bajas y Cambios (ABC)"
    ''' <summary>
    ''' Escapar turns a Nothing argument into an empty string, so it is stored as '' rather than
    ''' NULL.
    ''' </summary>
    Public Sub Sectores_I(ByVal idSector As String, ByVal nombreSector As String)
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0

            .AppendLine("INSERT INTO Sectores")
            .AppendLine("   (IdSector")
            .AppendLine("   ,NombreSector")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   '" & Escapar(idSector) & "'")
            .AppendLine("   ,'" & Escapar(nombreSector) & "'")
            .AppendLine(")")
        End With

        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Only NombreSector changes here. IdSector is the match key, so an unknown id leaves every row
    ''' as it was.
    ''' </summary>
    Public Sub Sectores_U(ByVal idSector As String, ByVal nombreSector As String)
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0

            .AppendLine("UPDATE Sectores SET ")
            .AppendLine("   NombreSector = '" & Escapar(nombreSector) & "'")
            .AppendLine(" WHERE IdSector = '" & Escapar(idSector) & "'")
        End With

        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Removes the row whose IdSector equals the given text; a Nothing id is compared with ''.
    ''' </summary>
    Public Sub Sectores_D(ByVal idSector As String)
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0

            .AppendLine("DELETE FROM Sectores")
            .AppendLine(" WHERE IdSector = '" & Escapar(idSector) & "'")

        End With

        Me.Execute(sql.ToString)

    End Sub

#End Region

#Region "Obtención de datos"
    ''' <summary>
    ''' Clears the builder before writing, so any text appended earlier is lost; callers add their
    ''' clauses only afterwards.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0

        With stb

            .AppendLine("SELECT S.IdSector")
            .AppendLine("      ,S.NombreSector")
            .AppendLine(" FROM Sectores S")

        End With
    End Sub

    Public Function Sectores_GA() As DataTable

        Dim sql As New StringBuilder("")

        With sql
            SelectTexto(sql)
            .Append("  ORDER BY S.NombreSector")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    Public Function Sectores_G1(ByVal idSector As String) As DataTable

        Dim sql As New StringBuilder("")

        With sql
            SelectTexto(sql)
            .AppendLine(" WHERE S.IdSector = '" & Escapar(idSector) & "'")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Filters by a substring of the name, so casa finds every sector whose name contains casa
    ''' anywhere, sorted by name.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreSector As String) As DataTable

        Dim stb As New StringBuilder
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE S.NombreSector LIKE '%" & Escapar(nombreSector) & "%'")
            .AppendLine(" ORDER BY S.NombreSector")

        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' The column name comes from the caller and is bracketed under the S alias, so NombreSector
    ''' becomes S.[NombreSector]. The value is matched as '%valor%'.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        columna = NombreColumna("S", columna)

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
