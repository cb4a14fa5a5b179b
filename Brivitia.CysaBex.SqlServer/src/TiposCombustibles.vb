Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.Entidades.Extensiones

''' <summary>
''' Keeps the table named by Entidades.TipoCombustible.NombreTabla, whose rows pair an integer id
''' with a description. Each method builds SQL text in a StringBuilder and runs it through the
''' inherited Execute or GetDataTable. Column names come from the Columnas enum member names, and
''' every text value is quoted with its apostrophes doubled. Every read starts from SelectTexto,
''' which writes the SELECT with alias TipoCombustible and ends the line, so each caller appends its
''' own WHERE clause after it.
''' </summary>
Public Class TiposCombustibles
    Inherits Comunes

    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub

#Region "ABM"
    ''' <summary>
    ''' The id goes in unquoted and the description goes in quotes, so a description such as it's is
    ''' written as 'it''s'.
    ''' </summary>
    Public Sub TipoCombustible_I(idTipoCombustible As Integer, descripcionTipoCombustible As String)
        Dim Query As New StringBuilder

        With Query
            .AppendFormatLine("INSERT INTO {0} (", Entidades.TipoCombustible.NombreTabla)
            .AppendFormatLine("{0}, {1})", Entidades.TipoCombustible.Columnas.IdTipoCombustible.ToString, Entidades.TipoCombustible.Columnas.DescripcionTipoCombustible.ToString)
            .AppendFormat("   VALUES ({1}, '{2}')", Entidades.TipoCombustible.NombreTabla, idTipoCombustible, Replace(descripcionTipoCombustible, "'", "''"))
        End With
        Me.Execute(Query.ToString)
    End Sub

    Public Sub TipoCombustible_U(idTipoCombustible As Integer, descripcionTipoCombustible As String)
        Dim Query As New StringBuilder

        With Query
            ' The SET line gets no line break, so the leading space in " WHERE" is what separates
            ' the two clauses.
            .AppendFormat("UPDATE {0}", Entidades.TipoCombustible.NombreTabla).AppendLine()
            .AppendFormat("   SET {0} = '{1}'", Entidades.TipoCombustible.Columnas.DescripcionTipoCombustible.ToString, Replace(descripcionTipoCombustible, "'", "''"))
            .AppendFormat(" WHERE {0} = {1}", Entidades.TipoCombustible.Columnas.IdTipoCombustible.ToString, idTipoCombustible).AppendLine()
        End With
        Me.Execute(Query.ToString)
    End Sub

    Public Sub TipoCombustible_D(idTipoCombustible As Integer, descripcionTipoCombustible As String)
        Dim Query As New StringBuilder

        With Query
            .AppendFormat("DELETE FROM {0} WHERE {1} = {2}", Entidades.TipoCombustible.NombreTabla, Entidades.TipoCombustible.Columnas.IdTipoCombustible.ToString, idTipoCombustible)
        End With
        Me.Execute(Query.ToString)
    End Sub
#End Region

#Region "SELECT"
    Private Sub SelectTexto(stb As StringBuilder)
        With stb
            .AppendFormat("SELECT TipoCombustible.* FROM {0} AS TipoCombustible", Entidades.TipoCombustible.NombreTabla).AppendLine()
        End With
    End Sub
#End Region

#Region "GET"
    ''' <summary>
    ''' WHERE 1 = 1 lets each optional filter begin with AND. An id of zero or less adds no filter,
    ''' and neither does a blank or whitespace-only description. Otherwise descripcionExacta picks
    ''' equality or a contains match, so "oil" with False matches any description holding oil.
    ''' </summary>
    Private Function TipoCombustible_G(idTipoCombustible As Integer, descripcionTipoCombustible As String, descripcionExacta As Boolean) As DataTable
        Dim Query As New StringBuilder
        With Query
            Me.SelectTexto(Query)
            .AppendLine("WHERE 1 = 1")
            If idTipoCombustible > 0 Then
                .AppendFormat("   AND TipoCombustible.IdTipoCombustible = {0}", idTipoCombustible).AppendLine()
            End If
            If Not String.IsNullOrWhiteSpace(descripcionTipoCombustible) Then
                If descripcionExacta Then
                    .AppendFormat("   AND TipoCombustible.DescripcionTipoCombustible = '{0}'", Replace(descripcionTipoCombustible, "'", "''")).AppendLine()
                Else
                    .AppendFormat("   AND TipoCombustible.DescripcionTipoCombustible LIKE '%{0}%'", Replace(descripcionTipoCombustible, "'", "''")).AppendLine()
                End If
            End If
        End With
        Return Me.GetDataTable(Query.ToString)
    End Function

    Public Function TipoCombustible_GA() As DataTable
        ' A zero id and an empty description add no condition, so every row is returned.
        Return Me.TipoCombustible_G(0, String.Empty, False)
    End Function

    Public Function TipoCombustible_G1(idTipoCombustible As Integer) As DataTable
        ' An id of zero or less returns every row rather than none.
        Return Me.TipoCombustible_G(idTipoCombustible, String.Empty, False)
    End Function

    Public Function Buscar(columna As String, valor As String) As DataTable
        ' The brackets keep the caller's text as one identifier, and any ] inside is doubled, so
        ' a]b becomes TipoCombustible.[a]]b].
        columna = "TipoCombustible.[" & Replace(columna, "]", "]]") & "]"
        Dim Query As New StringBuilder
        With Query
            Me.SelectTexto(Query)
            ' FormatoBuscar from Comunes receives the qualified column as {0} and the escaped
            ' value as {1}.
            .AppendFormatLine(Comunes.FormatoBuscar, columna, Replace(valor, "'", "''"))
        End With
        Return GetDataTable(Query.ToString)
    End Function

    Public Overloads Function GetCodigoMaximo() As Integer
        ' The base overload takes the id column name and the table name, and its result is
        ' narrowed with CInt.
        Return CInt(Me.GetCodigoMaximo(Entidades.TipoCombustible.Columnas.IdTipoCombustible.ToString, Entidades.TipoCombustible.NombreTabla))
    End Function

    Public Function GetPorTipoCombustible(tipoCombustible As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            ' Exact match on the description, appended after the line that SelectTexto already
            ' ended.
            .AppendFormat(" WHERE {0} = '{1}'", Entidades.TipoCombustible.Columnas.DescripcionTipoCombustible.ToString, Replace(tipoCombustible, "'", "''"))
        End With
        Return GetDataTable(stb.ToString)
    End Function

#End Region

#Region "Personalizados Agrupadores"

#End Region

#Region "Personalizados"

#End Region

End Class
