' Builds T-SQL statements as literal text for the EmbarcacionesVencimientos table and runs them
' through the Execute and GetDataTable methods inherited from Comunes. The operations are insert,
' update of the payment fields, merge (upsert), two kinds of delete, and filtered selects joined
' to TiposVencimientosEmbarcaciones. Each method assembles its statement in a StringBuilder,
' taking column names from the Columnas enum and formatting values inline. The triple
' IdEmbarcacion, IdTipoVencimientoEmbarcacion and FechaVencimiento locates a row in the update and
' the merge. Every select starts from SelectTexto, so all of them return the same column set and
' join.
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades.EmbarcacionVencimiento
Imports System.Text
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones

Public Class EmbarcacionesVencimientos : Inherits Comunes

    'Constructor
    Public Sub New(ByVal da As DataAccess)
        ' Comunes receives the DataAccess, and its Execute and GetDataTable run every statement
        ' built in this class.
        MyBase.New(da)
    End Sub

#Region "Insert"

    ''' <summary>
    ''' Inserts one row with all six columns. The due date is always rendered with ObtenerFecha(…,
    ''' False, False), the same flags used wherever the update, merge, deletes and selects compare
    ''' FechaVencimiento. Inserted and looked-up values are therefore built the same way.
    ''' </summary>
    Public Sub EmbarcacionesVencimientos_I(ByVal idEmbarcacion As Int64, idTipoVencimientoEmbarcacion As Int32, fechaVencimiento As Date, pagado As Boolean, idUsuarioPagado As String, fechaPagado As Nullable(Of Date))

        Dim stb As New StringBuilder

        With stb
            .AppendFormatLine("INSERT INTO {0}", "EmbarcacionesVencimientos")
            .AppendFormatLine("    ({0}", Columnas.IdEmbarcacion.ToString)
            .AppendFormatLine("    ,{0}", Columnas.IdTipoVencimientoEmbarcacion.ToString)
            .AppendFormatLine("    ,{0}", Columnas.FechaVencimiento.ToString)
            .AppendFormatLine("    ,{0}", Columnas.Pagado.ToString)
            .AppendFormatLine("    ,{0}", Columnas.IdUsuarioPagado.ToString)
            .AppendFormatLine("    ,{0}", Columnas.FechaPagado.ToString)
            .AppendFormatLine(" ) VALUES (")
            ' Numeric ids are written unquoted. String and date values are wrapped in single
            ' quotes by the templates.
            .AppendFormatLine("     {0} ", idEmbarcacion)
            .AppendFormatLine("    ,{0} ", idTipoVencimientoEmbarcacion)
            .AppendFormatLine("   ,'{0}'", ObtenerFecha(fechaVencimiento, False, False))
            .AppendFormatLine("    ,{0} ", GetStringFromBoolean(pagado))
            ' Each single quote is doubled, so an apostrophe in the user id stays inside the
            ' quoted literal.
            .AppendFormatLine("   ,'{0}'", Replace(idUsuarioPagado, "'", "''"))

            ' A missing payment date becomes an unquoted SQL NULL instead of a quoted date string.
            If fechaPagado.HasValue Then
                .AppendFormatLine("   ,'{0}'", ObtenerFecha(fechaPagado.Value, True, False))
            Else
                .AppendFormatLine("   ,NULL")
            End If


            .AppendLine(" )")
        End With

        Me.Execute(stb.ToString)
    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' Changes only Pagado, IdUsuarioPagado and FechaPagado. The three key columns are used only in
    ''' the WHERE clause and are never rewritten. If no row matches the triple, the statement
    ''' affects zero rows.
    ''' </summary>
    Public Sub EmbarcacionesVencimientos_U(ByVal idEmbarcacion As Int64, idTipoVencimientoEmbarcacion As Int32, fechaVencimiento As Date, pagado As Boolean, idUsuarioPagado As String, fechaPagado As Nullable(Of Date))

        Dim stb As New StringBuilder

        With stb
            .AppendFormatLine("UPDATE {0}", "EmbarcacionesVencimientos")
            .AppendFormatLine("   SET {0} =  {1} ", Columnas.Pagado.ToString, GetStringFromBoolean(pagado))
            .AppendFormatLine("     , {0} = '{1}'", Columnas.IdUsuarioPagado.ToString, Replace(idUsuarioPagado, "'", "''"))
            If fechaPagado.HasValue Then
                .AppendFormatLine("     , {0} = '{1}'", Columnas.FechaPagado.ToString, ObtenerFecha(fechaPagado.Value, True, False))
            Else
                .AppendFormatLine("     , {0} = NULL", Columnas.FechaPagado.ToString)
            End If
            .AppendFormatLine(" WHERE {0} =  {1} ", Columnas.IdEmbarcacion.ToString, idEmbarcacion)
            .AppendFormatLine("   AND {0} =  {1} ", Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
            ' The due date must equal the stored value exactly, so it uses the same ObtenerFecha
            ' flags as the insert.
            .AppendFormatLine("   AND {0} = '{1}'", Columnas.FechaVencimiento.ToString, ObtenerFecha(fechaVencimiento, False, False))
        End With

        Me.Execute(stb.ToString)
    End Sub

#End Region

#Region "Merge"

    ''' <summary>
    ''' Upsert keyed on the same triple. The source O is a one-row derived table of literal values.
    ''' When a row matches, only the three payment columns are overwritten. Otherwise the whole row
    ''' is inserted. Calling this twice with the same key but different pagado values leaves one row
    ''' holding the second call's values.
    ''' </summary>
    Public Sub EmbarcacionesVencimientos_M(ByVal idEmbarcacion As Int64, idTipoVencimientoEmbarcacion As Int32, fechaVencimiento As Date, pagado As Boolean, idUsuarioPagado As String, fechaPagado As Nullable(Of Date))
        Dim stb As New StringBuilder

        With stb
            .AppendFormatLine("MERGE INTO {0} AS D", "EmbarcacionesVencimientos")
            .AppendFormatLine("        USING (SELECT  {1}  AS {0}", Columnas.IdEmbarcacion.ToString, idEmbarcacion)
            .AppendFormatLine("                    ,  {1}  AS {0}", Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
            .AppendFormatLine("                    , '{1}' AS {0}", Columnas.FechaVencimiento.ToString, ObtenerFecha(fechaVencimiento, False, False))
            .AppendFormatLine("                    ,  {1}  AS {0}", Columnas.Pagado.ToString, GetStringFromBoolean(pagado))
            ' Unlike the insert and update, this template puts no quotes around the value. The
            ' literal therefore comes entirely from what GetStringParaQueryConComillas returns.
            .AppendFormatLine("                    ,  {1}  AS {0}", Columnas.IdUsuarioPagado.ToString, GetStringParaQueryConComillas(idUsuarioPagado))
            If fechaPagado.HasValue Then
                .AppendFormatLine("                    , '{1}' AS {0}", Columnas.FechaPagado.ToString, ObtenerFecha(fechaPagado.Value, True, False))
            Else
                .AppendFormatLine("                    , NULL  AS {0}", Columnas.FechaPagado.ToString)
            End If
            .AppendFormatLine("              ) AS O ON O.{0} = D.{0} AND O.{1} = D.{1} AND O.{2} = D.{2}", Columnas.IdEmbarcacion.ToString, Columnas.IdTipoVencimientoEmbarcacion.ToString, Columnas.FechaVencimiento.ToString)
            .AppendFormatLine("    WHEN MATCHED THEN")
            .AppendFormatLine("        UPDATE SET D.{0} = O.{0}, D.{1} = O.{1}, D.{2} = O.{2}", Columnas.Pagado.ToString, Columnas.IdUsuarioPagado.ToString, Columnas.FechaPagado.ToString)
            .AppendFormatLine("    WHEN NOT MATCHED THEN ")
            .AppendFormat("        INSERT ({0}, {1}, {2}, {3}, {4}, {5}) VALUES (O.{0}, O.{1}, O.{2}, O.{3}, O.{4}, O.{5})",
                          Columnas.IdEmbarcacion.ToString, Columnas.IdTipoVencimientoEmbarcacion.ToString, Columnas.FechaVencimiento.ToString,
                          Columnas.Pagado.ToString, Columnas.IdUsuarioPagado.ToString, Columnas.FechaPagado.ToString)
            ' SQL Server requires a MERGE statement to end with a semicolon. AppendFormat above
            ' adds no line break, so the semicolon follows the VALUES list directly.
            .AppendFormatLine(";")
        End With

        Me.Execute(stb.ToString)
    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' Deletes rows of one vessel, optionally narrowed by type and due date. A type of 0 or less
    ''' drops the type filter, and Nothing or Date.MinValue drops the date filter. For example, (5,
    ''' 0, Nothing) deletes every due date of vessel 5, while (5, 3, Nothing) deletes only type 3
    ''' rows of vessel 5, whatever their dates.
    ''' </summary>
    Public Sub EmbarcacionesVencimientos_D(ByVal idEmbarcacion As Int64, idTipoVencimientoEmbarcacion As Int32, fechaVencimiento As Nullable(Of Date))

        Dim stb As New StringBuilder

        With stb
            .AppendFormatLine("DELETE FROM {0}", "EmbarcacionesVencimientos")
            .AppendFormatLine(" WHERE {0} =  {1} ", Columnas.IdEmbarcacion.ToString, idEmbarcacion)
            If idTipoVencimientoEmbarcacion > 0 Then
                .AppendFormatLine("   AND {0} =  {1} ", Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
            End If
            If fechaVencimiento.HasValue AndAlso fechaVencimiento.Value > Date.MinValue Then
                .AppendFormatLine("   AND {0} = '{1}'", Columnas.FechaVencimiento.ToString, ObtenerFecha(fechaVencimiento.Value, False, False))
            End If
        End With

        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Deletes rows of one due-date type across all vessels within an inclusive range. The upper
    ''' bound passes through UltimoSegundoDelDia and the True flag, the same way the select bounds
    ''' its range. Unlike the other delete, both dates are required here and no filter is skipped.
    ''' </summary>
    Public Sub EmbarcacionesVencimientos_D(ByVal idTipoVencimientoEmbarcacion As Int64, fechaVencimientoDesde As Date, fechaVencimientoHasta As Date)

        Dim stb As New StringBuilder

        With stb
            .AppendFormatLine("DELETE FROM {0}", "EmbarcacionesVencimientos")
            .AppendFormatLine(" WHERE {0}  =  {1} ", Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
            .AppendFormatLine("   AND {0} >= '{1}'", Columnas.FechaVencimiento.ToString, ObtenerFecha(fechaVencimientoDesde, False, False))
            .AppendFormatLine("   AND {0} <= '{1}'", Columnas.FechaVencimiento.ToString, ObtenerFecha(fechaVencimientoHasta.UltimoSegundoDelDia, True, False))
        End With

        Me.Execute(stb.ToString)
    End Sub

#End Region

#Region "Select"

    ''' <summary>
    ''' Shared head of every select: all row columns plus the type name from the join. It has no
    ''' WHERE, so callers append one. Rows whose type has no match in TiposVencimientosEmbarcaciones
    ''' are excluded by the INNER JOIN.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)
        With stb
            .AppendLine("SELECT EV.*")
            .AppendLine("     , T.NombreTipoVencimientoEmbarcacion")
            .AppendLine("  FROM EmbarcacionesVencimientos EV")
            .AppendLine(" INNER JOIN TiposVencimientosEmbarcaciones T ON T.IdTipoVencimientoEmbarcacion = EV.IdTipoVencimientoEmbarcacion")
        End With
    End Sub

    ''' <summary>
    ''' Central query behind the public getters. A filter is added only when its argument is set:
    ''' ids greater than 0 and dates with a value. Any combination is allowed. For example, (7, 0,
    ''' Nothing, d1, d2) filters vessel 7, FechaVencimiento &gt;= d1 and &lt;= d2 after
    ''' UltimoSegundoDelDia. Results are ordered by due date.
    ''' </summary>
    Private Function EmbarcacionesVencimientos_G(ByVal idEmbarcacion As Int64, idTipoVencimientoEmbarcacion As Int32, fechaVencimiento As Nullable(Of Date), fechaVencimientoDesde As Nullable(Of Date), fechaVencimientoHasta As Nullable(Of Date)) As DataTable

        Dim stb As New StringBuilder

        With stb
            SelectTexto(stb)
            ' An always-true condition lets each optional filter begin with AND, whichever filters
            ' end up present.
            .AppendLine(" WHERE 1 = 1")
            If idEmbarcacion > 0 Then
                .AppendFormatLine("   AND EV.{0} = {1}", Columnas.IdEmbarcacion.ToString, idEmbarcacion)
            End If
            If idTipoVencimientoEmbarcacion > 0 Then
                .AppendFormatLine("   AND EV.{0} = {1}", Columnas.IdTipoVencimientoEmbarcacion.ToString, idTipoVencimientoEmbarcacion)
            End If
            If fechaVencimiento.HasValue Then
                .AppendFormatLine("   AND EV.{0} = '{1}'", Columnas.FechaVencimiento.ToString, ObtenerFecha(fechaVencimiento.Value, False, False))
            End If
            If fechaVencimientoDesde.HasValue Then
                .AppendFormatLine("   AND EV.{0} >= '{1}'", Columnas.FechaVencimiento.ToString, ObtenerFecha(fechaVencimientoDesde.Value, False, False))
            End If
            If fechaVencimientoHasta.HasValue Then
                .AppendFormatLine("   AND EV.{0} <= '{1}'", Columnas.FechaVencimiento.ToString, ObtenerFecha(fechaVencimientoHasta.Value.UltimoSegundoDelDia, True, False))
            End If
            .AppendFormatLine("  ORDER BY EV.{0}", Columnas.FechaVencimiento.ToString)
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' No filters, so every row is returned.
    ''' </summary>
    Public Function EmbarcacionesVencimientos_GA() As DataTable
        Return Me.EmbarcacionesVencimientos_G(0, 0, Nothing, Nothing, Nothing)
    End Function

    ''' <summary>
    ''' Passing 0 or a negative id drops the filter and returns all rows.
    ''' </summary>
    Public Function EmbarcacionesVencimientos_GA(ByVal idEmbarcacion As Int64) As DataTable
        Return Me.EmbarcacionesVencimientos_G(idEmbarcacion, 0, Nothing, Nothing, Nothing)
    End Function

    ''' <summary>
    ''' Either bound may be Nothing, which leaves that side of the range open.
    ''' </summary>
    Public Function EmbarcacionesVencimientos_GA(fechaVencimientoDesde As Nullable(Of Date), fechaVencimientoHasta As Nullable(Of Date)) As DataTable
        Return Me.EmbarcacionesVencimientos_G(0, 0, Nothing, fechaVencimientoDesde, fechaVencimientoHasta)
    End Function

    ''' <summary>
    ''' Meant to look up a single row, but a zero id or type, or a Nothing date, drops that filter.
    ''' In that case more than one row can come back.
    ''' </summary>
    Public Function EmbarcacionesVencimientos_G1(ByVal idEmbarcacion As Int64, idTipoVencimientoEmbarcacion As Int32, fechaVencimiento As Nullable(Of Date)) As DataTable
        Return Me.EmbarcacionesVencimientos_G(idEmbarcacion, idTipoVencimientoEmbarcacion, fechaVencimiento, Nothing, Nothing)
    End Function

#Region "Buscar"

    ''' <summary>
    ''' The column name is checked against an allow-list before any SQL is built: the joined type
    ''' name or a Columnas member name, where Enum.IsDefined compares names case-sensitively.
    ''' Anything else throws ArgumentException. The alias prefix tells the query which joined table
    ''' the column belongs to.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable

        If columna = "NombreTipoVencimientoEmbarcacion" Then
            columna = "T." + columna
        ElseIf [Enum].IsDefined(GetType(Columnas), columna) Then
            columna = "EV." + columna
        Else
            Throw New ArgumentException("Columna no válida.", NameOf(columna))
        End If

        ' Single quotes in the search value are doubled before it is placed into FormatoBuscar,
        ' which receives the column as {0} and the value as {1}.
        valor = Replace(valor, "'", "''")

        Dim stb As New StringBuilder
        With stb
            SelectTexto(stb)
            .AppendFormatLine(FormatoBuscar, columna, valor)
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

#End Region

#End Region

End Class
