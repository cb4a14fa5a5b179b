Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Keeps the table named by TipoVencimientoEmbarcacion.NombreTabla, whose rows pair an integer id
''' with a name. Each method builds SQL text in a StringBuilder and passes it to the inherited
''' Execute or GetDataTable. Insert, update and delete take column names from the Columnas enum
''' member names and quote the name with its apostrophes doubled. Reads start from SelectTexto,
''' which selects every column under alias T, and each caller then appends its WHERE or search
''' filter.
''' </summary>
Public Class TiposVencimientosEmbarcaciones
    Inherits Comunes

#Region "Constructores"
    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "ABM"

    Public Sub TiposVencimientosEmbarcaciones_I(idTipoVencimientoEmbarcacion As Integer, nombreTipoVencimientoEmbarcacion As String)
        Dim Query As New StringBuilder
        With Query
            .AppendFormatLine("INSERT INTO {0}", TipoVencimientoEmbarcacion.NombreTabla)
            .AppendFormatLine("    ({0}", TipoVencimientoEmbarcacion.Columnas.IdTipoVencimientoEmbarcacion.ToString)
            .AppendFormatLine("    ,{0}", TipoVencimientoEmbarcacion.Columnas.NombreTipoVencimientoEmbarcacion.ToString)
            .AppendFormatLine(" ) VALUES (")
            ' The id goes in unquoted and the name in quotes, so the name it's is sent as 'it''s'.
            .AppendFormatLine("     {0} ", idTipoVencimientoEmbarcacion)
            .AppendFormatLine("   ,'{0}'", Replace(nombreTipoVencimientoEmbarcacion, "'", "''"))
            .AppendLine(" )")
        End With
        Execute(Query.ToString)
    End Sub

    Public Sub TiposVencimientosEmbarcaciones_U(idTipoVencimientoEmbarcacion As Integer, nombreTipoVencimientoEmbarcacion As String)
        Dim Query As New StringBuilder
        With Query
            .AppendFormatLine("UPDATE {0}", TipoVencimientoEmbarcacion.NombreTabla)
            .AppendFormatLine("   SET {0} = '{1}'", TipoVencimientoEmbarcacion.Columnas.NombreTipoVencimientoEmbarcacion.ToString, Replace(nombreTipoVencimientoEmbarcacion, "'", "''"))
            ' Only the name changes. The id in the WHERE clause picks the row, and if no row
            ' matches, nothing is updated.
            .AppendFormatLine(" WHERE {0} =  {1} ", TipoVencimientoEmbarcacion.Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
        End With
        Execute(Query.ToString)
    End Sub

    Public Sub TiposVencimientosEmbarcaciones_D(idTipoVencimientoEmbarcacion As Integer)
        Dim Query As New StringBuilder
        With Query
            ' Both parts go on one line, so the space that opens the second part keeps the table
            ' name apart from WHERE.
            .AppendFormat("DELETE FROM {0}", TipoVencimientoEmbarcacion.NombreTabla)
            .AppendFormat(" WHERE {0} = {1}", TipoVencimientoEmbarcacion.Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
        End With
        Execute(Query.ToString)
    End Sub

#End Region

#Region "SELECT"
    Private Sub SelectTexto(stb As StringBuilder)
        With stb
            ' Names the table directly rather than through NombreTabla, and ends each line so that
            ' callers can append clauses.
            .AppendLine("SELECT T.*")
            .AppendLine("  FROM TiposVencimientosEmbarcaciones T")
        End With
    End Sub
#End Region

#Region "GET"

    ''' <summary>
    ''' WHERE 1 = 1 lets the optional id filter start with AND, and an id of zero or less adds no
    ''' filter. Rows come back sorted by name.
    ''' </summary>
    Private Function TiposVencimientosEmbarcaciones_G(idTipoVencimientoEmbarcacion As Integer) As DataTable
        Dim Query As New StringBuilder
        With Query
            Me.SelectTexto(Query)
            .AppendLine(" WHERE 1 = 1")
            If idTipoVencimientoEmbarcacion > 0 Then
                .AppendFormatLine("   AND T.{0} = {1}", TipoVencimientoEmbarcacion.Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
            End If
            .AppendFormatLine("  ORDER BY T.{0}", TipoVencimientoEmbarcacion.Columnas.NombreTipoVencimientoEmbarcacion.ToString)
        End With
        Return Me.GetDataTable(Query.ToString)
    End Function

    Public Function TiposVencimientosEmbarcaciones_GA() As DataTable
        Return Me.TiposVencimientosEmbarcaciones_G(0)
    End Function

    Public Function TiposVencimientosEmbarcaciones_G1(idTipoVencimientoEmbarcacion As Integer) As DataTable
        ' An id of zero or less returns every row, as TiposVencimientosEmbarcaciones_GA does.
        Return TiposVencimientosEmbarcaciones_G(idTipoVencimientoEmbarcacion)
    End Function

    Public Function Buscar(columna As String, valor As String) As DataTable
        ' The column text is only prefixed with alias T. FormatoBuscar from Comunes then receives
        ' it as {0} and the value, with its apostrophes doubled, as {1}.
        columna = "T." & columna
        Dim Query As New StringBuilder
        With Query
            Me.SelectTexto(Query)
            .AppendFormatLine(Comunes.FormatoBuscar, columna, Replace(valor, "'", "''"))
        End With
        Return GetDataTable(Query.ToString)
    End Function

    Public Overloads Function GetCodigoMaximo() As Integer
        ' Passes the id column name and the table name to the base overload and narrows its result
        ' with CInt.
        Return CInt(Me.GetCodigoMaximo(TipoVencimientoEmbarcacion.Columnas.IdTipoVencimientoEmbarcacion.ToString, TipoVencimientoEmbarcacion.NombreTabla))
    End Function
#End Region

End Class
