' Builds SQL Server statements as plain text for the IngresosEgresos table, which records entries
' and exits, and runs them through the inherited GetDataTable and Execute helpers. TextoSql,
' ColumnaSql and ListaSql quote the values that callers pass in before they are placed in the
' text. Most read methods call SelectTexto first, which fills a shared SELECT with all its joins,
' and then add their own WHERE and ORDER BY clauses. Rows without an IdCliente are the ones the
' Contratistas flag selects, so the insert stores a zero IdCliente as NULL for those filters to
' work. The hours report builds one inner query that is either ordered and run directly, or
' wrapped and summed per person.
Imports Brivitia.SqlServer
Imports Brivitia.Datos
Imports System.Text
Imports System.Data.SqlClient
Imports Brivitia.Entidades

Public Class IngresosEgresos
    Inherits Brivitia.SqlServer.Comunes
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' literal, e.g. O'Hara becomes
    ''' O''Hara. Nothing is returned as Nothing, and VB concatenation then turns it into an empty
    ''' literal ''.
    ''' </summary>
    Private Function TextoSql(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Brackets the part after the first dot and doubles any ] in it, e.g. PI.NombrePorteria
    ''' becomes PI.[NombrePorteria]. With no dot, IndexOf gives -1, the prefix is empty and the
    ''' whole name is bracketed. Buscar always passes a dotted name, so its alias stays outside the
    ''' brackets.
    ''' </summary>
    Private Function ColumnaSql(ByVal columna As String) As String
        Dim punto As Integer = columna.IndexOf("."c)
        Return columna.Substring(0, punto + 1) & "[" & columna.Substring(punto + 1).Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Checks a comma-separated list item by item and rebuilds it for an IN (...) clause. Each item
    ''' is either a single-quoted string, where '' stands for a quote, or a plain decimal number.
    ''' Anything else throws ArgumentException. Example: " 'a''b', 3" reads a'b, quotes it again as
    ''' 'a''b', keeps 3, and returns 'a''b',3.
    ''' </summary>
    Private Function ListaSql(ByVal valores As String) As String
        ' A Nothing or empty input skips the loop, so the method returns an empty string.
        Dim texto As String = If(valores, String.Empty)
        Dim items As New System.Collections.Generic.List(Of String)
        Dim i As Integer = 0
        While i < texto.Length
            Dim item As String
            Dim fin As Integer
            ' Skips leading whitespace so " 'x'" and " 5" are read the same way as "'x'" and "5".
            While i < texto.Length AndAlso Char.IsWhiteSpace(texto(i))
                i += 1
            End While
            If i < texto.Length AndAlso texto(i) = "'"c Then
                Dim valor As New StringBuilder()
                i += 1
                ' Stops only on a quote that is not followed by another quote. A doubled quote ''
                ' is part of the value, while a single quote closes the string.
                While i < texto.Length AndAlso Not (texto(i) = "'"c AndAlso (i + 1 >= texto.Length OrElse texto(i + 1) <> "'"c))
                    valor.Append(texto(i))
                    ' For a doubled quote, one quote is appended and both characters are skipped.
                    ' The i += 1 below then moves past the second one.
                    If texto(i) = "'"c Then i += 1
                    i += 1
                End While
                ' Reaching the end of the input means the closing quote is missing, e.g. "'abc".
                ' This is rejected.
                If i >= texto.Length Then Throw New ArgumentException("Lista de valores no válida.", "valores")
                i += 1
                ' The raw value is escaped again through TextoSql, so the output always uses
                ' doubled quotes, whatever the input looked like.
                item = "'" & TextoSql(valor.ToString()) & "'"
                fin = texto.IndexOf(","c, i)
                If fin < 0 Then fin = texto.Length
                ' Only whitespace may appear between the closing quote and the next comma. For
                ' example, "'a' x, 2" throws.
                If texto.Substring(i, fin - i).Trim().Length > 0 Then Throw New ArgumentException("Lista de valores no válida.", "valores")
            Else
                fin = texto.IndexOf(","c, i)
                If fin < 0 Then fin = texto.Length
                item = texto.Substring(i, fin - i).Trim()
                Dim numero As Decimal
                ' Accepts only an optional sign and a decimal point in invariant culture. "-1.5"
                ' passes, while "1e3", "abc" and an empty item, as in "1,,2", throw. The trimmed
                ' text is kept as given, so "007" stays "007".
                If Not Decimal.TryParse(item, System.Globalization.NumberStyles.AllowLeadingSign Or System.Globalization.NumberStyles.AllowDecimalPoint,
                                        System.Globalization.CultureInfo.InvariantCulture, numero) Then
                    Throw New ArgumentException("Lista de valores no válida.", "valores")
                End If
            End If
            items.Add(item)
            ' Moves past the comma. A final comma with nothing after it, as in "1,", ends the loop
            ' without adding an item. "1, " instead reaches the number branch with an empty item
            ' and throws.
            i = fin + 1
        End While
        Return String.Join(",", items)
    End Function

    ''' <summary>
    ''' Obtener el numero de identificador maximo.
    '''  </summary>
    Public Function IngresosEgresos_GetIdMaximo() As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        Query.Length = 0
        With Query
            ' MAX returns one row. Its maximo column is NULL when the table has no rows.
            .AppendLine("SELECT MAX(NumeroIngresoEgreso) AS maximo ")
            .AppendLine(" FROM IngresosEgresos")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Inserts one entry row by concatenating every value into the VALUES list. Empty strings and
    ''' zero numbers become NULL in the optional columns.
    ''' </summary>
    Public Sub IngresosEgresos_I(ByVal NumeroIngresoEgreso As Long, ByVal FechaIngreso As Date, _
                               ByVal TipoDocPersona As String, ByVal NroDocPersona As Long, _
                               ByVal CaminandoIngreso As Boolean, _
                               ByVal PatenteVehiculoIngreso As String, _
                               ByVal TipoDocResponsable As String, ByVal NroDocResponsable As Long, _
                               ByVal FechaEgreso As Date, ByVal CaminandoEgreso As Boolean, _
                               ByVal PatenteVehiculoEgreso As String, ByVal Comentarios As String, _
                               ByVal AccesoPermitido As Boolean, ByVal LogIngreso As String, ByVal IdUsuario As String, _
                               ByVal IdPorteriaIngreso As String, ByVal IdAreaComun As String, _
                               ByVal CantidadPersonas As Integer, ByVal IdPorteriaEgreso As String, _
                               ByVal IdTipoAcceso As String, ByVal carga As String,
                               ByVal nroRemito As Long, ByVal TipoDocEntrevistante As String, _
                               ByVal NroDocEntrevistante As Long,
                               ByVal tipoDocAutorizante As String, ByVal nroDocAutorizante As Long,
                               ByVal kilos As Decimal, ByVal IdCliente As Long)

        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        Query.Length = 0
        With Query
            ' The column list and the values appended below must stay in the same order, 28
            ' entries on each side. Every optional branch emits exactly as many values as it has
            ' columns.
            .AppendLine("INSERT INTO IngresosEgresos ")
            .AppendLine("  (NumeroIngresoEgreso ")
            .AppendLine("  ,FechaIngreso ")
            .AppendLine("  ,TipoDocPersona ")
            .AppendLine("  ,NroDocPersona ")
            .AppendLine("  ,CaminandoIngreso")
            .AppendLine("  ,PatenteVehiculoIngreso ")
            .AppendLine("  ,TipoDocResponsable ")
            .AppendLine("  ,NroDocResponsable ")
            .AppendLine("  ,FechaEgreso ")
            .AppendLine("  ,CaminandoEgreso")
            .AppendLine("  ,PatenteVehiculoEgreso ")
            .AppendLine("  ,Comentarios ")
            .AppendLine("  ,AccesoPermitido ")
            .AppendLine("  ,LogIngreso ")
            .AppendLine("   ,IdUsuario")
            .AppendLine("  ,IdPorteriaIngreso ")
            .AppendLine("  ,IdAreaComun ")
            .AppendLine("  ,CantidadPersonas ")
            .AppendLine("  ,IdPorteriaEgreso ")
            .AppendLine("  ,IdTipoAcceso ")
            .AppendLine("  ,Carga ")
            .AppendLine("  ,NroRemito ")
            .AppendLine("  ,TipoDocEntrevistante ")
            .AppendLine("  ,NroDocEntrevistante ")
            .AppendLine("  ,TipoDocAutorizante ")
            .AppendLine("  ,NroDocAutorizante ")
            .AppendLine("  ,Kilos ")
            .AppendLine("  ,IdCliente ")
            .AppendLine(") VALUES (")
            .AppendLine(NumeroIngresoEgreso.ToString)
            ' ObtenerFecha comes from the base class. Its output is wrapped here as a quoted
            ' literal.
            .AppendLine(", '" & Me.ObtenerFecha(FechaIngreso, True, False) & "' ")
            .AppendLine(", '" & TextoSql(TipoDocPersona) & "' ")
            .AppendLine(", " & NroDocPersona.ToString)
            ' Booleans are written as the text 'True' or 'False'. The read filters compare
            ' AccesoPermitido and the Caminando columns against those same strings.
            .Append(" ,'" & CaminandoIngreso.ToString & "'")
            If Not String.IsNullOrEmpty(PatenteVehiculoIngreso) Then
                .AppendLine(", '" & TextoSql(PatenteVehiculoIngreso) & "' ")
            Else
                .AppendLine(", NULL ")
            End If

            ' Both the document type and the number must be present. Otherwise two NULLs are
            ' written, so TipoDocResponsable and NroDocResponsable stay aligned. The same pattern
            ' is used for the interviewer and the authoriser below.
            If Not String.IsNullOrEmpty(TipoDocResponsable) And NroDocResponsable <> 0 Then
                .AppendFormat(", '{0}'", TextoSql(TipoDocResponsable))
                .AppendFormat(", {0}", NroDocResponsable)
            Else
                .AppendLine(", NULL ")
                .AppendLine(", NULL ")
            End If

            ' #12:00:00 AM# is the default Date value, so a caller that never set FechaEgreso gets
            ' NULL. The open-entry queries look for exactly that NULL.
            If FechaEgreso = #12:00:00 AM# Then
                'Si la fecha de egreso es la fecha por defecto, guarda un null
                .AppendLine(", NULL ")
            Else
                .AppendLine(", '" & Me.ObtenerFecha(FechaEgreso, True, False) & "' ")
            End If

            .AppendLine(", '" & CaminandoEgreso.ToString & "' ")
            If Not String.IsNullOrEmpty(PatenteVehiculoEgreso) Then
                .AppendLine(", '" & TextoSql(PatenteVehiculoEgreso) & "' ")
            Else
                .AppendLine(", NULL ")
            End If
            ' Comentarios, LogIngreso, IdUsuario and the other always-quoted texts are never NULL
            ' here. A Nothing value is stored as ''.
            .AppendLine(", '" & TextoSql(Comentarios) & "' ")
            .AppendLine(", '" & AccesoPermitido & "' ")
            .AppendLine(", '" & TextoSql(LogIngreso) & "' ")
            .AppendLine(", '" & TextoSql(IdUsuario) & "' ")
            .AppendLine(", '" & TextoSql(IdPorteriaIngreso) & "' ")
            .AppendLine(", '" & TextoSql(IdAreaComun) & "' ")
            .AppendLine(", " & CantidadPersonas.ToString)
            If Not String.IsNullOrEmpty(IdPorteriaEgreso) Then
                .AppendLine(", '" & TextoSql(IdPorteriaEgreso) & "' ")
            Else
                .AppendLine(", null ")
            End If
            .AppendLine(", '" & TextoSql(IdTipoAcceso) & "' ")
            If Not String.IsNullOrEmpty(carga) Then
                .AppendFormat(", '{0}'", TextoSql(carga))
            Else
                .AppendLine(", NULL ")
            End If
            ' For a Long, comparing with Nothing is the same as comparing with 0, so a remito
            ' number of 0 is stored as NULL.
            If nroRemito <> Nothing Then
                .AppendFormat(", {0}", nroRemito)
            Else
                .AppendLine(", NULL ")
            End If

            If Not String.IsNullOrEmpty(TipoDocEntrevistante) And NroDocEntrevistante <> 0 Then
                .AppendFormat(", '{0}'", TextoSql(TipoDocEntrevistante))
                .AppendFormat(", {0}", NroDocEntrevistante)
            Else
                .AppendLine(", NULL ")
                .AppendLine(", NULL ")
            End If

            If Not String.IsNullOrEmpty(tipoDocAutorizante) And nroDocAutorizante <> 0 Then
                .AppendFormat(", '{0}'", TextoSql(tipoDocAutorizante))
                .AppendFormat(", {0}", nroDocAutorizante)
            Else
                .AppendLine(", NULL ")
                .AppendLine(", NULL ")
            End If
            ' Invariant culture writes the decimal with a dot, e.g. 12.5 as "12.5". A
            ' comma-decimal culture would write "12,5", which SQL would read as two separate
            ' values. A value of 0 kilos is stored as NULL.
            If kilos <> 0 Then
                .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, ", {0}", kilos)
            Else
                .AppendLine(", NULL ")
            End If
            ' An IdCliente of 0 becomes NULL. The Contratistas filters in the read methods treat
            ' such rows as contractor rows.
            If IdCliente <> 0 Then
                .AppendFormat(", {0}", IdCliente)
            Else
                .AppendLine(", NULL ")
            End If
            .AppendLine(")")
        End With
        sp = Query.ToString()
        Me.Execute(sp)
    End Sub

    ''' <summary>
    ''' Deletes the single row with that number. If no row has that number, nothing is deleted.
    ''' </summary>
    Public Sub IngresosEgresos_D(ByVal NumeroIngresoEgreso As Long)

        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        Query.Length = 0
        With Query
            .AppendLine("DELETE FROM IngresosEgresos ")
            .AppendLine("  WHERE NumeroIngresoEgreso = " & NumeroIngresoEgreso.ToString)
        End With
        sp = Query.ToString()
        Me.Execute(sp)
    End Sub

    ''' <summary>
    ''' Clears the builder, then writes the shared SELECT and FROM with every join and no WHERE
    ''' clause. Callers must append their own conditions and ordering afterwards. Because the
    ''' builder is cleared, any earlier text in it is lost.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT IE.NumeroIngresoEgreso")
            .AppendLine("      ,IE.FechaIngreso")
            .AppendLine("      ,IE.TipoDocPersona")
            .AppendLine("      ,IE.NroDocPersona")
            .AppendLine("      ,PP.NombrePersona")
            .AppendLine("      ,IE.CaminandoIngreso")
            .AppendLine("      ,IE.PatenteVehiculoIngreso")
            .AppendLine("      ,IE.TipoDocResponsable")
            .AppendLine("      ,IE.NroDocResponsable")
            .AppendLine("      ,PR. NombrePersona")
            .AppendLine("      ,PR.Celular")
            .AppendLine("      ,PR.Telefono")
            .AppendLine("      ,IE.FechaEgreso")
            .AppendLine("      ,IE.CaminandoEgreso")
            .AppendLine("      ,IE.PatenteVehiculoEgreso")
            .AppendLine("      ,IE.Comentarios")
            .AppendLine("      ,IE.AccesoPermitido")
            .AppendLine("      ,IE.LogIngreso")
            .AppendLine("      ,VEHI.Color")
            .AppendLine("      ,VEHI.FechaUltimoIngreso")
            .AppendLine("      ,VEHI.VencimientoSeguro")
            .AppendLine("      ,MARCA.NombreMarcaVehiculo")
            .AppendLine("      ,MODE.NombreModeloVehiculo")
            .AppendLine("      ,IE.IdUsuario ")
            .AppendLine("      ,IE.IdPorteriaIngreso")
            .AppendLine("      ,PI.NombrePorteria AS NombrePorteriaIngreso")
            .AppendLine("      ,IE.IdTipoAcceso")
            .AppendLine("      ,TA.NombreTipoAcceso")
            .AppendLine("      ,IE.CantidadPersonas")
            .AppendLine("      ,IE.IdAreaComun")
            .AppendLine("      ,AC.NombreAreaComun")
            .AppendLine("      ,IE.IdPorteriaEgreso")
            .AppendLine("      ,PE.NombrePorteria AS NombrePorteriaEgreso")
            .AppendLine("      ,IE.Carga")
            .AppendLine("      ,IE.NroRemito")
            .AppendLine("      ,IE.TipoDocEntrevistante")
            .AppendLine("      ,IE.NroDocEntrevistante")
            .AppendLine("      ,IE.TipoDocAutorizante")
            .AppendLine("      ,IE.NroDocAutorizante")
            .AppendLine("      ,IE.Kilos")
            .AppendLine("      ,PRO.NombreProveedor")
            .AppendLine("     ,PP.FechaVtoInduccSeguridad")
            .AppendLine("     ,PT.IdTarjetaIdentificacion")
            .AppendLine("     ,PT.FechaValidaDesde")
            .AppendLine("     ,PT.FechaValidaHasta")
            .AppendLine("     , PT.Activa AS TarjetaActiva")
            .AppendLine("     , PT.Observacion AS ObservacionTarjeta")
            .AppendLine("    ,IE.IdCliente")
            .AppendLine(" FROM IngresosEgresos IE")
            .AppendLine(" LEFT JOIN Porterias PI ON PI.IdPorteria = IE.IdPorteriaIngreso ")
            .AppendLine(" LEFT JOIN Porterias PE ON PE.IdPorteria = IE.IdPorteriaEgreso ")
            .AppendLine(" LEFT JOIN TiposAccesos TA ON TA.IdTipoAcceso = IE.IdTipoAcceso ")
            .AppendLine(" LEFT JOIN AreasComunes AC ON AC.IdAreaComun = IE.IdAreaComun")
            ' Personas is joined twice. PP is the visitor matched on the person columns, and PR is
            ' the responsible person. Both return a NombrePersona column.
            .AppendLine(" LEFT JOIN Personas PP ON PP.TipoDocPersona = IE.TipoDocPersona AND PP.NroDocPersona = IE.NroDocPersona")
            .AppendLine(" LEFT JOIN Personas PR ON PR.TipoDocPersona = IE.TipoDocResponsable AND PR.NroDocPersona = IE.NroDocResponsable")
            ' Vehicle, make and model details come only from the entry plate. The exit plate is
            ' not joined.
            .AppendLine(" LEFT JOIN Vehiculos VEHI ON VEHI.PatenteVehiculo = IE.PatenteVehiculoIngreso")
            .AppendLine(" LEFT JOIN MarcasVehiculos MARCA ON MARCA.IdMarcaVehiculo = VEHI.IdMarcaVehiculo")
            .AppendLine(" LEFT JOIN ModelosVehiculos MODE ON MODE.IdModeloVehiculo = VEHI.IdModeloVehiculo")
            ' The supplier is reached through the visitor's own TipoDocProveedor and
            ' NroDocProveedor, not through any column of the entry.
            .AppendLine(" LEFT JOIN Proveedores PRO ON PRO.TipoDocProveedor = PP.TipoDocProveedor AND PRO.NroDocProveedor = PP.NroDocProveedor")
            ' Only cards stored with Activa = 'True' are joined. A person with several active
            ' cards produces one row per card for the same entry.
            .AppendLine("  LEFT JOIN PersonasTarjetas PT ON PT.TipoDocPersona = IE.TipoDocPersona AND PT.NroDocPersona = IE.NroDocPersona AND PT.Activa = 'True'")
            .AppendLine(" LEFT JOIN Clientes C ON C.IdCliente = IE.IdCliente")
        End With
    End Sub
    ''' <summary>
    ''' Returns entries from the last meses months, newest number first. Contratistas chooses
    ''' between rows with no client and rows with a client.
    ''' </summary>
    Public Function IngresosEgresos_GA(ByVal meses As Integer,
                                     ByVal Contratistas As Boolean) As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        SelectTexto(Query)
        With Query
            ' Style 120 gives yyyy-mm-dd hh:mi:ss, and varchar(11) keeps only the date part plus a
            ' space. The comparison is therefore by day. With meses = 3, the cutoff is the same
            ' calendar day three months before today, and that day is included.
            .AppendLine("  WHERE CONVERT(varchar(11), IE.FechaIngreso, 120) >= '" & DateTime.Now.AddMonths(meses * -1).ToString("yyyy-MM-dd") & "'")
            ' True keeps only rows whose IdCliente is NULL. False keeps only rows that have a
            ' client.
            If Contratistas Then
                .AppendLine("  AND IE.IdCliente IS NULL")
            Else
                .AppendLine("  AND IE.IdCliente IS NOT NULL")
            End If
            .AppendLine("  ORDER BY IE.NumeroIngresoEgreso DESC ")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function
    ''' <summary>
    ''' Records the exit on an existing entry. It sets the exit date, the walking flag, the plate
    ''' and the comments on the row with that number, and overwrites any earlier values.
    ''' </summary>
    Public Sub IngresosEgresos_Salida(ByVal NumeroIngresoEgreso As Long, ByVal Comentarios As String,
                                      ByVal FechaEgreso As Date, ByVal CaminandoEgreso As Boolean, ByVal PatenteVehiculoEgreso As String)
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            .AppendLine("UPDATE IngresosEgresos SET ")
            .AppendLine(" FechaEgreso = '" & Me.ObtenerFecha(FechaEgreso, True, False) & "'")
            .AppendLine(" ,CaminandoEgreso = '" & CaminandoEgreso.ToString & "'")
            ' An empty or Nothing plate clears the column to NULL rather than storing ''.
            If String.IsNullOrEmpty(PatenteVehiculoEgreso) Then
                .AppendLine(" ,PatenteVehiculoEgreso = NULL")
            Else
                .AppendLine(" ,PatenteVehiculoEgreso = '" & TextoSql(PatenteVehiculoEgreso) & "'")
            End If
            .AppendFormat(" ,Comentarios = '{0}'", TextoSql(Comentarios))
            .AppendLine(" WHERE NumeroIngresoEgreso = " & NumeroIngresoEgreso.ToString)
        End With
        sp = Query.ToString
        Me.Execute(sp)
    End Sub
    ''' <summary>
    ''' Lists entries that have no exit yet, restricted to the given common-area ids and the
    ''' Contratistas split, newest first.
    ''' </summary>
    Public Function GetTodosEnElInterior(ByVal areasComunes As String,
                                     ByVal Contratistas As Boolean) As DataTable
        Dim Query As New StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            SelectTexto(Query)
            .AppendLine(" WHERE IE.FechaEgreso is NULL ")
            If Contratistas Then
                .AppendLine("  AND IE.IdCliente is NULL")
            Else
                .AppendLine("  AND IE.IdCliente is NOT NULL")
            End If
            ' ListaSql throws ArgumentException on a malformed list before any SQL runs. An empty
            ' list gives IN ().
            .AppendFormat(" AND IE.IdAreaComun IN ({0}) ", ListaSql(areasComunes))
            .AppendLine(" ORDER BY IE.NumeroIngresoEgreso DESC ")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function


    ''' <summary>
    ''' Returns every entry from the shared select, in ascending number order.
    ''' </summary>
    Public Function GetTodosTodos(ByVal FechaDesde As Date) As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            SelectTexto(Query)
            .AppendLine(" ORDER BY IE.NumeroIngresoEgreso ASC")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Returns every entry whose access was refused, newest first, with no date limit.
    ''' </summary>
    Public Function GetNoAutorizados() As DataTable
        Dim Query As New StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            SelectTexto(Query)
            .AppendLine(" WHERE  IE.AccesoPermitido = 'False'")
            .AppendLine(" ORDER BY IE.NumeroIngresoEgreso DESC ")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Finds the person's open entries, meaning those with no exit, that began on or before the end
    ''' of the given day.
    ''' </summary>
    Public Function GetIngresosPorPersona(ByVal dia As Date, ByVal TipoDocPersona As String, ByVal NroDocPersona As Long) As DataTable
        Dim Query As New StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            SelectTexto(Query)
            ' AppendFormat is given fully built text here, so the filters are the concatenated
            ' strings themselves.
            .AppendFormat("  WHERE IE.FechaIngreso <= '" & dia.ToString("yyyyMMdd") & " 23:59:59'")
            .AppendLine(" AND IE.TipoDocPersona = '" & TextoSql(TipoDocPersona) & "'")
            .AppendFormat("    AND IE.NroDocPersona = " & NroDocPersona)
            .AppendLine("   AND IE.FechaEgreso is null ")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Same as GetIngresosPorPersona but without a date bound. It returns every open entry for the
    ''' person.
    ''' </summary>
    Public Function GetIngresosPorPersonaEnPlanta(ByVal TipoDocPersona As String, ByVal NroDocPersona As Long) As DataTable
        Dim Query As New StringBuilder()
        Dim sp As String
        With Query
            SelectTexto(Query)
            .AppendFormat("  WHERE IE.TipoDocPersona = '" & TextoSql(TipoDocPersona) & "'")
            .AppendFormat("    AND IE.NroDocPersona = " & NroDocPersona)
            .AppendLine("   AND IE.FechaEgreso is null ")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Returns the person's highest-numbered entry as raw table columns, or an empty table if they
    ''' have none.
    ''' </summary>
    Public Function GetUltimoIngresosPorPersona(ByVal TipoDocPersona As String, ByVal NroDocPersona As Long) As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            .AppendLine("SELECT TOP(1) *")
            .AppendLine("  FROM IngresosEgresos ")
            .AppendFormat("  WHERE TipoDocPersona = '" & TextoSql(TipoDocPersona) & "'")
            .AppendFormat("    AND NroDocPersona = " & NroDocPersona)
            .AppendLine("  ORDER BY NumeroIngresoEgreso DESC")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function


    ''' <summary>
    ''' Report query for an entry-date range with optional filters on person, supplier, walking
    ''' flags and plates, plus the Contratistas split. No ordering is applied.
    ''' </summary>
    Public Function GetIngresosEgresos(ByVal Desde As Date, ByVal Hasta As Date,
                                       ByVal TipoDocPersona As String, ByVal NroDocPersona As Long,
                                       ByVal TipoDocProveedor As String, ByVal NroDocProveedor As Long,
                                       ByVal caminandoIngreso As Boolean,
                                       ByVal caminandoEgreso As Boolean,
                                       ByVal PatenteIngreso As String,
                                       ByVal PatenteEgreso As String,
                                       ByVal Contratistas As Boolean) As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            SelectTexto(Query)
            ' The range covers whole days. The lower bound has the time at midnight, and the upper
            ' bound uses 23:59:59.997, the last value a SQL Server datetime can hold in a day.
            .AppendFormat("  WHERE IE.FechaIngreso >= '" & Desde.ToString("yyyyMMdd 00:00:000") & "'")
            .AppendFormat("  AND IE.FechaIngreso <= '" & Hasta.ToString("yyyyMMdd") & " 23:59:59.997'")
            ' The person number is only used when the document type is non-empty. A type with
            ' number 0 filters on number 0.
            If Not String.IsNullOrEmpty(TipoDocPersona) Then
                .AppendLine(" AND IE.TipoDocPersona = '" & TextoSql(TipoDocPersona) & "'")
                .AppendFormat("    AND IE.NroDocPersona = " & NroDocPersona)
            End If
            If Not String.IsNullOrEmpty(TipoDocProveedor) Then
                .AppendLine(" AND PP.TipoDocProveedor = '" & TextoSql(TipoDocProveedor) & "'")
                .AppendFormat("  AND PP.NroDocProveedor = " & NroDocProveedor)
            End If
            ' A false flag adds no condition, so it never narrows the result to walking = 'False'.
            If caminandoIngreso Then
                .AppendLine(" AND IE.CaminandoIngreso = '" & caminandoIngreso & "'")
            End If
            If caminandoEgreso Then
                .AppendLine(" AND IE.CaminandoEgreso = '" & caminandoEgreso & "'")
            End If
            ' An empty plate string skips the filter. Nothing also compares equal to "" in VB, so
            ' it skips the filter too.
            If PatenteIngreso <> "" Then
                .AppendLine(" AND IE.PatenteVehiculoIngreso = '" & TextoSql(PatenteIngreso) & "'")
            End If
            If PatenteEgreso <> "" Then
                .AppendLine(" AND IE.PatenteVehiculoEgreso = '" & TextoSql(PatenteEgreso) & "'")
            End If
            If Contratistas Then
                .AppendLine("  AND IE.IdCliente IS NULL")
            Else
                .AppendLine("  AND IE.IdCliente IS NOT NULL")
            End If


        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Same day-range and person or supplier filters as GetIngresosEgresos, limited to refused
    ''' entries. There is no Contratistas split here.
    ''' </summary>
    Public Function GetIngresosNoAutorizados(ByVal Desde As Date, ByVal Hasta As Date,
                                       ByVal TipoDocPersona As String, ByVal NroDocPersona As Long,
                                       ByVal TipoDocProveedor As String, ByVal NroDocProveedor As Long) As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            SelectTexto(Query)
            .AppendFormat("  WHERE IE.FechaIngreso >= '" & Desde.ToString("yyyyMMdd 00:00:000") & "'")
            .AppendFormat("  AND IE.FechaIngreso <= '" & Hasta.ToString("yyyyMMdd") & " 23:59:59.997'")
            If Not String.IsNullOrEmpty(TipoDocPersona) Then
                .AppendLine(" AND IE.TipoDocPersona = '" & TextoSql(TipoDocPersona) & "'")
                .AppendFormat("    AND IE.NroDocPersona = " & NroDocPersona)
            End If
            If Not String.IsNullOrEmpty(TipoDocProveedor) Then
                .AppendLine(" AND PP.TipoDocProveedor = '" & TextoSql(TipoDocProveedor) & "'")
                .AppendFormat("  AND PP.NroDocProveedor = " & NroDocProveedor)
            End If
            .AppendLine(" AND IE.AccesoPermitido = 'False'")

        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function


    ''' <summary>
    ''' Returns the shared select with no filter or ordering.
    ''' </summary>
    Public Function IngresosEgresos_GTodos() As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            SelectTexto(Query)
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Returns the single entry with that number, or an empty table.
    ''' </summary>
    Public Function IngresosEgresos_G1(numeroIngresoEgreso As Long) As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            SelectTexto(Query)
            .AppendFormat(" WHERE NumeroIngresoEgreso = {0}", numeroIngresoEgreso)
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function
    ''' <summary>
    ''' Last entry, by number, whose entry plate matches. Exit plates are not searched.
    ''' </summary>
    Public Function IngresosEgresos_GUltimoIngresoEgresoVehiculo(patenteVehiculo As String) As DataTable
        Dim Query As New StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            .AppendLine("SELECT TOP(1) *")
            .AppendLine("  FROM IngresosEgresos ")
            .AppendFormat(" WHERE PatenteVehiculoIngreso = '{0}'", TextoSql(patenteVehiculo))
            .AppendLine("  ORDER BY NumeroIngresoEgreso DESC")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function
    ''' <summary>
    ''' The unqualified PatenteVehiculo matches the Vehiculos join column. An open entry is found
    ''' only when its entry plate exists in Vehiculos.
    ''' </summary>
    Public Function IngresosEgresos_GVehiculoSinEgreso(patenteVehiculo As String) As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            SelectTexto(Query)
            .AppendFormat(" WHERE PatenteVehiculo = '{0}'", TextoSql(patenteVehiculo))
            .AppendLine("     AND FechaEgreso IS NULL")

        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Entry-date range search with optional plate, gate, access type, visitor, client and the
    ''' Contratistas split, ordered by ascending number.
    ''' </summary>
    Public Function IngresosEgresos_GPorRangoFechas(ByVal FechaIngresoDesde As Date,
                                                    ByVal FechaIngresoHasta As Date,
                                                    ByVal Contratistas As Boolean,
                                                    ByVal PatenteVehiculo As String,
                                                    ByVal Porteria As String,
                                                    ByVal TipoIngresoEgreso As String,
                                                    ByVal TipoDocVisitante As String,
                                                    ByVal NroDocVisitante As Long,
                                                    ByVal idCliente As Long) As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            SelectTexto(Query)
            ' Unlike the day-based reports, the times of day in both arguments are kept, so the
            ' bounds are exact timestamps.
            .AppendLine(" WHERE IE.FechaIngreso >= '" & FechaIngresoDesde.ToString("yyyyMMdd HH:mm:ss") & "'")
            .AppendLine("   AND IE.FechaIngreso <= '" & FechaIngresoHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            If Not String.IsNullOrEmpty(PatenteVehiculo) Then
                .AppendLine(vbTab & " AND IE.PatenteVehiculoIngreso = '" & TextoSql(PatenteVehiculo) & "'")
            End If
            If Not String.IsNullOrEmpty(Porteria) Then
                .AppendLine(vbTab & " AND IE.IdPorteriaIngreso = '" & TextoSql(Porteria) & "'")
            End If
            If Not String.IsNullOrEmpty(TipoIngresoEgreso) Then
                .AppendLine(vbTab & " AND IE.IdTipoAcceso = '" & TextoSql(TipoIngresoEgreso) & "'")
            End If
            If Not String.IsNullOrEmpty(TipoDocVisitante) Then
                .AppendLine(vbTab & " AND IE.TipoDocPersona = '" & TextoSql(TipoDocVisitante) & "'")
                .AppendLine(vbTab & " AND IE.NroDocPersona = " & NroDocVisitante.ToString)
            End If
            If Contratistas Then
                .AppendLine("  AND IE.IdCliente IS NULL")
            Else
                .AppendLine("  AND IE.IdCliente IS NOT NULL")
            End If
            ' An idCliente of zero or less adds no client filter.
            If idCliente > 0 Then
                .AppendLine(vbTab & " AND IE.idCliente = " & idCliente.ToString)
            End If
            .AppendLine("  ORDER BY IE.NumeroIngresoEgreso")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Lists entries whose exit fell on the given day, from 00:00:00 to 23:59:59, within the given
    ''' common areas.
    ''' </summary>
    Public Function GetEgresosPorDiaYArea(ByVal dia As Date, ByVal areasComunes As String) As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            SelectTexto(Query)
            .AppendFormat("  WHERE IE.FechaEgreso >= '{0} 00:00:00' ", dia.ToString("yyyyMMdd"))
            .AppendFormat("    AND IE.FechaEgreso <= '{0} 23:59:59' ", dia.ToString("yyyyMMdd"))
            .AppendFormat("    AND IE.IdAreaComun IN ({0}) ", ListaSql(areasComunes))
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Returns the person row behind one entry, enriched with locality, supplier and access type.
    ''' The same person columns are also exposed under visitor names.
    ''' </summary>
    Public Function GetPersonasPorAcceso(ByVal numeroIngresoEgreso As Long) As DataTable
        Dim Query As New StringBuilder()
        Dim sp As String
        With Query
            .AppendLine("SELECT IE.NumeroIngresoEgreso")
            .AppendLine(" ,P.TipoDocPersona TipoDocVisitante")
            .AppendLine(" ,P.NroDocPersona NroDocVisitante")
            .AppendLine(" ,P.NombrePersona NombreVisitante")
            .AppendLine(" ,P.TipoDocPersona")
            .AppendLine(" ,P.NroDocPersona")
            .AppendLine(" ,P.NombrePersona")
            .AppendLine(" ,P.Direccion")
            .AppendLine(" ,P.IdLocalidad")
            .AppendLine(" ,L.NombreLocalidad")
            .AppendLine(" ,P.Telefono")
            .AppendLine(" ,P.Celular")
            .AppendLine(" ,P.CorreoElectronico")
            .AppendLine(" ,P.FechaNacimiento")
            .AppendLine(" ,P.FechaAlta")
            .AppendLine(" ,P.Observacion")
            .AppendLine(" ,P.Foto")
            .AppendLine(" ,P.Activo")
            .AppendLine(" ,IE.IdTipoAcceso")
            .AppendLine("  ,TA.NombreTipoAcceso ")
            .AppendLine(" ,P.TipoDocProveedor")
            .AppendLine(" ,P.NroDocProveedor")
            .AppendLine(" ,P.IdAreaComun")
            .AppendLine(" ,P.FechaVtoInduccSeguridad")
            .AppendLine(" ,PRO.IdProveedor")
            ' Adds a FechaUltimoAcceso column that is always NULL, so the result carries that
            ' column name.
            .AppendLine(" ,NULL FechaUltimoAcceso")
            .AppendLine("  FROM IngresosEgresos IE ")
            .AppendLine("  LEFT JOIN Personas P ON P.TipoDocPersona = IE.TipoDocPersona AND P.NroDocPersona = IE.NroDocPersona ")
            .AppendLine("  LEFT JOIN Localidades L ON L.IdLocalidad = P.IdLocalidad ")
            .AppendLine("  LEFT JOIN Proveedores PRO ON PRO.TipoDocProveedor = P.TipoDocProveedor AND PRO.NroDocProveedor = P.NroDocProveedor")
            .AppendLine("    LEFT JOIN TiposAccesos TA ON TA.IdTipoAcceso = IE.IdTipoAcceso")
            .AppendFormat(" WHERE IE.NumeroIngresoEgreso = {0}", numeroIngresoEgreso)
            .Append("  ORDER BY IE.TipoDocPersona, IE.NroDocPersona ")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Searches the last meses months with a LIKE match on a column chosen by its result name. The
    ''' name is first prefixed with IE. and then mapped to the alias of the join that supplies it.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String, ByVal meses As Integer) As DataTable
        ' The checks below compare against IE.-prefixed names. Once a name has been remapped it no
        ' longer matches any later check.
        columna = "IE." & columna
        If columna = "IE.NombrePorteriaIngreso" Then
            columna = "PI.NombrePorteria"
        End If
        If columna = "IE.NombrePorteriaEgreso" Then
            columna = "PE.NombrePorteria"
        End If
        If columna = "IE.NombreTipoAcceso" Then
            columna = columna.Replace("IE.", "TA.")
        End If
        If columna = "IE.NombrePersona" Then
            columna = columna.Replace("IE.", "PP.")
        End If
        If columna = "IE.NombrePropietario" Then
            columna = columna.Replace("IE.", "PR.")
        End If
        If columna = "IE.NombreMarcaVehiculo" Then
            columna = columna.Replace("IE.", "MARCA.")
        End If
        If columna = "IE.NombreModeloVehiculo" Then
            columna = columna.Replace("IE.", "MODE.")
        End If
        If columna = "IE.NombreAreaComun" Then
            columna = columna.Replace("IE.", "AC.")
        End If
        ' NombrePersona1 is mapped to the responsible person's name from the PR join.
        If columna = "IE.NombrePersona1" Then
            columna = columna.Replace("IE.NombrePersona1", "PR.NombrePersona")
        End If

        Dim Query As New StringBuilder("")
        Dim sp As String
        SelectTexto(Query)
        With Query
            .AppendLine("  WHERE CONVERT(varchar(11), IE.FechaIngreso, 120) >= '" & DateTime.Now.AddMonths(meses * -1).ToString("yyyy-MM-dd") & "'")
            If Not String.IsNullOrEmpty(valor) Then
                ' An empty valor skips the match and lists everything in the period. The % and _
                ' characters inside valor keep their LIKE meaning.
                .AppendLine("    AND " & ColumnaSql(columna) & " LIKE '%" & TextoSql(valor) & "%'")
            End If
            .AppendLine(" ORDER BY IE.NumeroIngresoEgreso DESC")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Returns the time spent per visit within a range, ordered by supplier, person and entry time.
    ''' </summary>
    Public Function GetHorasIngresosEgresos(ByVal fechaDesde As Date, ByVal fechaHasta As Date,
                                            ByVal tipoDocProveedor As String, ByVal nroDocProveedor As Long,
                                            ByVal tipoDocPersona As String, ByVal nroDocPersona As Long,
                                            ByVal tipoAcceso As String) As DataTable
        Return Me.GetDataTable(Me.GetHorasIngresosEgresosQuery(fechaDesde, fechaHasta,
                                                               tipoDocProveedor, nroDocProveedor,
                                                               tipoDocPersona, nroDocPersona,
                                                               tipoAcceso, True))
    End Function
    ''' <summary>
    ''' Sums the per-visit Tiempo for each supplier and person over the same filters as
    ''' GetHorasIngresosEgresos.
    ''' </summary>
    Public Function GetHorasIngresosEgresosResumido(ByVal fechaDesde As Date, ByVal fechaHasta As Date,
                                            ByVal tipoDocProveedor As String, ByVal nroDocProveedor As Long,
                                            ByVal tipoDocPersona As String, ByVal nroDocPersona As Long,
                                            ByVal tipoAcceso As String) As DataTable
        Dim Query As New System.Text.StringBuilder("")
        Dim sp As String
        With Query
            .Length = 0
            .AppendLine("SELECT detalle.TipoDocProveedor,")
            .AppendLine("       detalle.NroDocProveedor,")
            .AppendLine("       detalle.NombreProveedor,")
            .AppendLine("       detalle.TipoDocPersona,")
            .AppendLine("       detalle.NroDocPersona,")
            .AppendLine("       detalle.NombrePersona,")
            .AppendLine("       detalle.FechaVtoInduccSeguridad,")
            .AppendLine("       SUM(detalle.Tiempo) AS Tiempo")
            .AppendLine("  FROM (")
            ' The inner query is built with ordenar False because SQL Server rejects an ORDER BY
            ' inside a derived table that has no TOP.
            .AppendLine(Me.GetHorasIngresosEgresosQuery(fechaDesde, fechaHasta,
                                                        tipoDocProveedor, nroDocProveedor,
                                                        tipoDocPersona, nroDocPersona,
                                                        tipoAcceso, False))
            .AppendLine("         ) AS detalle")
            .AppendLine(" GROUP BY detalle.TipoDocProveedor, detalle.NroDocProveedor, detalle.NombreProveedor, detalle.TipoDocPersona, detalle.NroDocPersona, detalle.NombrePersona, detalle.FechaVtoInduccSeguridad")
        End With
        sp = Query.ToString
        Return Me.GetDataTable(sp)
    End Function

    ''' <summary>
    ''' Builds, without running it, the per-visit time query shared by the two hours methods.
    ''' ordenar adds the ORDER BY only for standalone use.
    ''' </summary>
    Private Function GetHorasIngresosEgresosQuery(ByVal fechaDesde As Date, ByVal fechaHasta As Date,
                                          ByVal tipoDocProveedor As String, ByVal nroDocProveedor As Long,
                                          ByVal tipoDocPersona As String, ByVal nroDocPersona As Long,
                                          ByVal tipoAcceso As String, ByVal ordenar As Boolean) As String
        Dim Query As New System.Text.StringBuilder("")
        With Query
            .Length = 0
            .Append("SELECT" & vbTab & "Pr.TipoDocProveedor,")
            .Append(vbTab & vbTab & "Pr.NroDocProveedor,")
            .Append(vbTab & vbTab & "Pr.NombreProveedor,")
            .Append(vbTab & vbTab & "IE.TipoDocPersona,")
            .Append(vbTab & vbTab & "IE.NroDocPersona,")
            .Append(vbTab & vbTab & "P.NombrePersona,")
            .Append("       P.FechaVtoInduccSeguridad,")
            .Append(vbTab & vbTab & "IE.FechaIngreso,")
            .Append(vbTab & vbTab & "IE.FechaEgreso,")
            ' Tiempo is hours as a float. Whole days are truncated by ROUND with a nonzero third
            ' argument and multiplied by 24, then the hour and minutes/60 are added, and seconds
            ' are dropped. An entry at 08:00 with exit at 10:30 the next day gives 24 + 2 + 0.5 =
            ' 26.5.
            .Append("(ROUND(CONVERT(float, IE.FechaEgreso - IE.FechaIngreso ), 0, 1) * 24) + DATEPART(hh, IE.FechaEgreso - IE.FechaIngreso) + (CONVERT(float, DATEPART(mi, IE.FechaEgreso - IE.FechaIngreso)) / 60) as Tiempo")

            .Append(" FROM IngresosEgresos IE")
            .Append(" LEFT JOIN Personas P ")
            .Append(vbTab & "ON IE.TipoDocPersona = P.TipoDocPersona AND P.NroDocPersona = IE.NroDocPersona")
            .Append(" LEFT JOIN Proveedores Pr")
            .Append(vbTab & "ON Pr.TipoDocProveedor = P.TipoDocProveedor AND Pr.NroDocProveedor = P.NroDocProveedor")
            ' The entry must be on or after fechaDesde and the exit on or before fechaHasta. An
            ' entry with a NULL exit fails the second test, so visits still open are left out.
            .AppendFormat(" WHERE IE.FechaIngreso >= '{0}'", fechaDesde.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat(vbTab & "AND IE.FechaEgreso <= '{0}'", fechaHasta.ToString("yyyyMMdd HH:mm:ss"))

            ' Supplier and person filters apply only when their document type is non-empty, and
            ' the number is formatted as a plain integer.
            If Not String.IsNullOrEmpty(tipoDocProveedor) Then
                .AppendFormat(" " & vbTab & "AND Pr.TipoDocProveedor = '{0}' AND Pr.NroDocProveedor = {1} ", TextoSql(tipoDocProveedor), nroDocProveedor)
            End If
            If Not String.IsNullOrEmpty(tipoDocPersona) Then
                .AppendFormat(" " & vbTab & "AND P.TipoDocPersona = '{0}' AND P.NroDocPersona = {1} ", TextoSql(tipoDocPersona), nroDocPersona)
            End If
            If Not String.IsNullOrEmpty(tipoAcceso) Then
                .AppendLine(vbTab & " AND IE.IdTipoAcceso = '" & TextoSql(tipoAcceso) & "'")
            End If
            If ordenar Then
                .Append(" ORDER BY Pr.TipoDocProveedor, Pr.NroDocProveedor, IE.TipoDocPersona, IE.NroDocPersona, IE.FechaIngreso ")
            End If
        End With
        Return Query.ToString
    End Function

End Class
