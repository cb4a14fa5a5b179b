Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports Brivitia.Datos

''' <summary>
''' Keeps rows of CategoriasTorneos. Writes are built as SQL text, run with Execute and then passed
''' to Sincroniza_I, while reads share the CT-aliased SELECT from SelectTexto.
''' </summary>
Public Class CategoriasTorneos
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles single quotes for use inside a quoted literal; Nothing passes through unchanged.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Produces prefix.[columna], doubling any closing bracket in the name; Nothing yields
    ''' prefix.[].
    ''' </summary>
    Private Shared Function CitarColumna(ByVal prefijo As String, ByVal columna As String) As String
        If columna Is Nothing Then columna = String.Empty
        Return prefijo & ".[" & columna.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' The id is written exactly as the caller supplies it, and nothing here generates it.
    ''' </summary>
    Public Sub CategoriasTorneos_I(ByVal idCategoriaTorneo As Integer, ByVal nombreCategoriaTorneo As String)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("INSERT INTO CategoriasTorneos")
            .Append("           (IdCategoriaTorneo")
            .Append("           ,NombreCategoriaTorneo)")
            .Append("     VALUES")
            .AppendFormat("           ({0}", idCategoriaTorneo)
            ' The name is quoted after its quotes are doubled, so a name containing an apostrophe
            ' is stored as typed.
            .AppendFormat("           ,'{0}')", EscaparTexto(nombreCategoriaTorneo))
        End With

        ' Sincroniza_I receives the identical text, but only after Execute returns without error.
        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "CategoriasTorneos")

        Return
    End Sub

    ''' <summary>
    ''' Only the name changes. The WHERE on IdCategoriaTorneo limits the update to that id, and an
    ''' unknown id simply updates nothing.
    ''' </summary>
    Public Sub CategoriasTorneos_U(ByVal idCategoriaTorneo As Integer, ByVal nombreCategoriaTorneo As String)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("UPDATE CategoriasTorneos")
            .Append("   SET ")
            .AppendFormat("      NombreCategoriaTorneo = '{0}'", EscaparTexto(nombreCategoriaTorneo))
            .Append(" WHERE ")
            .AppendFormat(" IdCategoriaTorneo = {0}", idCategoriaTorneo)
        End With

        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "CategoriasTorneos")

        Return
    End Sub

    ''' <summary>
    ''' Removes only the row with this id. Rows in TorneosCategorias that refer to it are not
    ''' touched here.
    ''' </summary>
    Public Sub CategoriasTorneos_D(ByVal idCategoriaTorneo As Integer)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("DELETE FROM CategoriasTorneos")
            .Append(" WHERE ")
            .AppendFormat(" IdCategoriaTorneo = {0}", idCategoriaTorneo)
        End With

        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "CategoriasTorneos")

        Return
    End Sub

    ''' <summary>
    ''' The table is aliased CT, so any condition callers append must use CT., as GetPorTorneo and
    ''' Buscar do.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        With stb
            .Append("SELECT CT.IdCategoriaTorneo")
            .Append("      ,CT.NombreCategoriaTorneo")
            .Append("  FROM CategoriasTorneos CT ")
        End With

        Return
    End Sub

    ''' <summary>
    ''' Matches any substring of the name; for example, "Sen" finds "Senior". A Nothing argument
    ''' leaves '%%', which matches every non-null name.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreCategoria As String) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendFormat(" WHERE CT.NombreCategoriaTorneo LIKE '%{0}%'", EscaparTexto(nombreCategoria))
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    Public Function CategoriasTorneos_GA() As DataTable
        Dim strSQL As New StringBuilder("")

        SelectTexto(strSQL)

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    ''' <summary>
    ''' Returns the rows with this id, or an empty table when there are none.
    ''' </summary>
    Public Function CategoriasTorneos_G1(ByVal idCategoriaTorneo As Integer) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendFormat(" WHERE CT.IdCategoriaTorneo = {0}", idCategoriaTorneo)
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' The prefix is the alias CT, matching the FROM clause written by SelectTexto.
        columna = CitarColumna("CT", columna)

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
    ''' With ids 1, 4 and 7 this returns 7. On an empty table MAX yields NULL, which arrives as
    ''' DBNull whose ToString is empty, so the method returns 0.
    ''' </summary>
    Public Function GetIdMaximo() As Integer
        Dim stb As New StringBuilder("")
        Dim dt As DataTable

        With stb
            .AppendLine("SELECT MAX(IdCategoriaTorneo) AS maximo ")
            .AppendLine(" FROM CategoriasTorneos")
        End With

        dt = Me.GetDataTable(stb.ToString)

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString) Then
            Return Int32.Parse(dt.Rows(0).Item("maximo").ToString)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' The inner join keeps only categories linked to the tournament in TorneosCategorias, one row
    ''' per link, so a category linked twice appears twice.
    ''' </summary>
    Public Function GetPorTorneo(ByVal IdTorneo As Integer) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            ' AppendFormat has no placeholder here, so it just appends the join text.
            .AppendFormat(" INNER JOIN TorneosCategorias TC ON CT.IdCategoriaTorneo = TC.IdCategoriaTorneo ")
            .Append("      WHERE ")
            .AppendFormat(" TC.IdTorneo = {0} ", IdTorneo)
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

End Class
