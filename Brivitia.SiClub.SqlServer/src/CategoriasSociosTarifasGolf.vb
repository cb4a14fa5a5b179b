Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports Brivitia.Datos

''' <summary>
''' Reads and writes rows of CategoriasSociosTarifasGolf, which the delete and existence checks
''' identify by the pair IdCategoriaSocio and IdTarifaGolf. Each method builds SQL text in a
''' StringBuilder and runs it through the inherited Execute or GetDataTable.
''' </summary>
Public Class CategoriasSociosTarifasGolf
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal; for example,
    ''' O'Neil becomes O''Neil. A Nothing value is returned unchanged.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps a column name in brackets under a table prefix and doubles any closing bracket inside
    ''' the name. For example, ("T", "Nom]bre") gives T.[Nom]]bre], and Nothing becomes an empty
    ''' name, giving T.[].
    ''' </summary>
    Private Shared Function CitarColumna(ByVal prefijo As String, ByVal columna As String) As String
        If columna Is Nothing Then columna = String.Empty
        Return prefijo & ".[" & columna.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Both integers are formatted straight into the VALUES list, so neither needs quoting.
    ''' </summary>
    Public Sub CategoriasSociosTarifasGolf_I(ByVal idCategoriaSocio As Integer, ByVal idTarifaGolf As Integer)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("  INSERT INTO CategoriasSociosTarifasGolf")
            .Append("           (IdCategoriaSocio")
            .Append("           ,IdTarifaGolf)")
            .Append("     VALUES")
            .AppendFormat("           ({0}", idCategoriaSocio)
            .AppendFormat("           ,{0})", idTarifaGolf)
        End With

        ' The same statement text then goes to Sincroniza_I with the table name. If Execute
        ' throws, that call is never reached.
        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "CategoriasSociosTarifasGolf")

        Return
    End Sub

    Public Sub CategoriasSociosTarifasGolf_U(ByVal id As String, ByVal nombre As String)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("")
        End With

        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "CategoriasSociosTarifasGolf")

        Return
    End Sub

    ''' <summary>
    ''' Both ids must match, so only this one pairing is removed and other rates of the same
    ''' category stay.
    ''' </summary>
    Public Sub CategoriasSociosTarifasGolf_D(ByVal idCategoriaSocio As Integer, ByVal idTarifaGolf As Integer)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append(" DELETE FROM CategoriasSociosTarifasGolf ")
            .AppendFormat(" WHERE IdCategoriaSocio = {0} ", idCategoriaSocio)
            .AppendFormat(" AND IdTarifaGolf = {0} ", idTarifaGolf)
        End With

        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "CategoriasSociosTarifasGolf")

        Return
    End Sub

    ''' <summary>
    ''' Appends the shared two-column SELECT without clearing the builder. Callers append their
    ''' WHERE after it, relying on the trailing space.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        With stb
            .Append("SELECT IdCategoriaSocio")
            .Append("      ,IdTarifaGolf")
            .Append("  FROM CategoriasSociosTarifasGolf ")
        End With

        Return
    End Sub

    Public Function CategoriasSociosTarifasGolf_GA() As DataTable
        Dim strSQL As New StringBuilder("")

        SelectTexto(strSQL)

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    ''' <summary>
    ''' Lists every row paired with the given IdTarifaGolf, or returns an empty table when there are
    ''' none.
    ''' </summary>
    Public Function GetPorTarifaGolf(ByVal idTarifaGolf As Integer) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendFormat("  WHERE IdTarifaGolf = {0}", idTarifaGolf)
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    Public Function CategoriasSociosTarifasGolf_G1(ByVal id As String) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .Append(" WHERE id = @id")
        End With

        Return Brivitia.SqlServer.SqlParametrizado.ConsultarConParametros(_da, strSQL.ToString, "@id", id)
    End Function

    ''' <summary>
    ''' Builds "WHERE CategoriasSociosTarifasGolf.[columna] LIKE '%valor%'"; for example,
    ''' ("IdTarifaGolf", "3") matches 3, 13 and 30. Only quotes are doubled, so % and _ in valor
    ''' still act as wildcards, and a Nothing valor leaves LIKE '%%', which matches every non-null
    ''' value.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = CitarColumna("CategoriasSociosTarifasGolf", columna)

        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(EscaparTexto(valor))
            .Append("%'")
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    ''' <summary>
    ''' Returns True when at least one row holds exactly this pair.
    ''' </summary>
    Public Function Existe(ByVal idCategoriaSocio As Integer, ByVal idTarifaGolf As Integer) As Boolean
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("SELECT IdCategoriaSocio FROM CategoriasSociosTarifasGolf")
            .AppendFormat(" WHERE IdCategoriaSocio = {0} ", idCategoriaSocio)
            .AppendFormat(" AND IdTarifaGolf = {0} ", idTarifaGolf)
        End With

        If Me.GetDataTable(strSQL.ToString).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
