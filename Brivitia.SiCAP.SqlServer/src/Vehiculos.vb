' Builds and runs SQL text for the Vehiculos table, keyed by the plate column PatenteVehiculo. It
' covers insert, full update, delete, entry and exit stamps, listings and searches, plus
' Vehiculos_CC, which moves a vehicle and its Accesos rows from one plate to another. Statements
' are assembled by concatenation: text goes through EscaparTexto, dates through the inherited
' ObtenerFecha, and Date.MinValue, a non-positive idCliente or an empty document type become NULL.
' The readers start from SelectTexto, which resets the builder and writes the joined SELECT, and
' then append their own WHERE and ORDER BY.
Imports System.Text
Imports Brivitia.Datos

Public Class Vehiculos
    Inherits Brivitia.SqlServer.Comunes


    Public Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote and maps Nothing to an empty string, so a plate such as AB'1 is
    ''' written as 'AB''1' inside the literal.
    ''' </summary>
    Private Shared Function EscaparTexto(valor As String) As String
        Return If(valor, String.Empty).Replace("'", "''")
    End Function

#Region "Insert"
    ''' <summary>
    ''' Writes one row; the column list and the value list must stay in the same order. Optional
    ''' references are encoded by sentinels: an idCliente of zero or less, an empty visitor or
    ''' person document type, and Date.MinValue for RUTA or VTV each become NULL. VencimientoSeguro
    ''' has no such sentinel and is always written as a date.
    ''' </summary>
    Public Sub Vehiculos_I(ByVal PatenteVehiculo As String, ByVal IdMarcaVehiculo As Integer, ByVal IdModeloVehiculo As Integer, ByVal Color As String, _
                           ByVal VencimientoSeguro As Date, ByVal IdTipoAcceso As String, ByVal idCliente As Long, ByVal TipoDocVisitante As String, _
                           ByVal NroDocVisitante As Long, ByVal EstaAdentro As Boolean, RUTA As Date, VTV As Date, activo As Boolean, _
                           tipoDocPersona As String, nroDocPersona As Long)

        Dim sql As New StringBuilder
        With sql
            .Length = 0
            .AppendLine("INSERT INTO Vehiculos")
            .AppendLine("   (PatenteVehiculo")
            .AppendLine("   ,IdMarcaVehiculo")
            .AppendLine("   ,IdModeloVehiculo")
            .AppendLine("   ,Color")
            .AppendLine("   ,VencimientoSeguro")
            .AppendLine("   ,IdTipoAcceso")
            .AppendLine("   ,idCliente")
            .AppendLine("   ,TipoDocVisitante")
            .AppendLine("   ,NroDocVisitante")
            .AppendLine("   ,EstaAdentro")
            .AppendLine("   ,RUTA")
            .AppendLine("   ,VTV")
            .AppendLine("   ,Activo")
            .AppendLine("   ,TipoDocPersona")
            .AppendLine("   ,NroDocPersona")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   '" & EscaparTexto(PatenteVehiculo) & "'")
            .AppendLine("   ," & IdMarcaVehiculo.ToString)
            .AppendLine("   ," & IdModeloVehiculo.ToString)
            .AppendLine("   ,'" & EscaparTexto(Color) & "'")
            .AppendLine("   ,'" & ObtenerFecha(VencimientoSeguro, False) & "'")
            .AppendLine("   ,'" & EscaparTexto(IdTipoAcceso) & "'")
            ' A non-positive id, including the default 0 of an unset Long, is written as NULL
            ' rather than as a client reference.
            If idCliente > 0 Then
                .AppendLine("   ," & idCliente.ToString)
            Else
                .AppendLine("   ,NULL")
            End If
            ' In Visual Basic, Nothing compares equal to an empty string, so both Nothing and ""
            ' take the NULL branch. The type and the number are set or cleared together, and
            ' NroDocVisitante is ignored when the type is empty.
            If TipoDocVisitante <> "" Then
                .AppendLine("   ,'" & EscaparTexto(TipoDocVisitante) & "'")
                .AppendLine("   ," & NroDocVisitante.ToString)
            Else
                .AppendLine("   ,NULL")
                .AppendLine("   ,NULL")
            End If
            ' Boolean.ToString yields True or False, so the column receives the quoted text 'True'
            ' or 'False'; the readers below filter on that same text.
            .AppendLine("   ,'" & EstaAdentro.ToString & "'")
            If RUTA <> Date.MinValue Then
                .AppendLine("   ,'" & ObtenerFecha(RUTA, False) & "'")
            Else
                .AppendLine("   ,NULL")
            End If
            If VTV <> Date.MinValue Then
                .AppendLine("   ,'" & ObtenerFecha(VTV, False) & "'")
            Else
                .AppendLine("   ,NULL")
            End If
            ' AppendFormat adds no line break, but the next fragment begins with spaces and a
            ' comma, so the generated values stay separated.
            .AppendFormat("   ,'{0}'", GetStringFromBoolean(activo))
            If tipoDocPersona <> "" Then
                .AppendLine("   ,'" & EscaparTexto(tipoDocPersona) & "'")
                .AppendLine("   ," & nroDocPersona.ToString)
            Else
                .AppendLine("   ,NULL")
                .AppendLine("   ,NULL")
            End If
            .AppendLine(")")
        End With

        Execute(sql.ToString)

    End Sub
#End Region

#Region "Update"

    ''' <summary>
    ''' Updates every column except the plate itself, locating the row by PatenteVehiculo; moving a
    ''' vehicle to a new plate goes through Vehiculos_CC instead. The same NULL sentinels as in
    ''' Vehiculos_I apply, so an empty person type here clears an existing person link, unlike
    ''' Vehiculos_EstaAdentroI, which leaves it untouched.
    ''' </summary>
    Public Sub Vehiculos_U(ByVal PatenteVehiculo As String, ByVal IdMarcaVehiculo As Integer, ByVal IdModeloVehiculo As Integer, ByVal Color As String, _
                           ByVal VencimientoSeguro As Date, ByVal IdTipoAcceso As String, ByVal idCliente As Long, ByVal TipoDocVisitante As String, _
                           ByVal NroDocVisitante As Long, ByVal EstaAdentro As Boolean, RUTA As Date, VTV As Date, activo As Boolean, _
                           tipoDocPersona As String, nroDocPersona As Long)

        Dim sql As New StringBuilder
        With sql
            .Length = 0
            .AppendLine("UPDATE Vehiculos SET ")
            .AppendLine("   IdMarcaVehiculo = " & IdMarcaVehiculo.ToString)
            .AppendLine("   ,IdModeloVehiculo = " & IdModeloVehiculo.ToString)
            .AppendLine("   ,Color = '" & EscaparTexto(Color) & "'")
            .AppendLine("   ,VencimientoSeguro = '" & ObtenerFecha(VencimientoSeguro, False) & "'")
            .AppendLine("   ,IdTipoAcceso = '" & EscaparTexto(IdTipoAcceso) & "'")
            If idCliente > 0 Then
                .AppendLine("   ,idCliente = " & idCliente.ToString)
            Else
                .AppendLine("   ,idCliente = NULL")
            End If
            If TipoDocVisitante <> "" Then
                .AppendLine("   ,TipoDocVisitante = '" & EscaparTexto(TipoDocVisitante) & "'")
                .AppendLine("   ,NroDocVisitante = " & NroDocVisitante.ToString)
            Else
                .AppendLine("   ,TipoDocVisitante = NULL")
                .AppendLine("   ,NroDocVisitante = NULL")
            End If
            ' Concatenating a Boolean to a string gives the same True or False text as ToString
            ' does in the insert.
            .AppendLine("   ,EstaAdentro = '" & EstaAdentro & "'")
            If RUTA <> Date.MinValue Then
                .AppendLine("   ,RUTA = '" & ObtenerFecha(RUTA, False) & "'")
            Else
                .AppendLine("   ,RUTA = NULL")
            End If
            If VTV <> Date.MinValue Then
                .AppendLine("   ,VTV = '" & ObtenerFecha(VTV, False) & "'")
            Else
                .AppendLine("   ,VTV = NULL")
            End If
            .AppendFormat("   ,Activo = '{0}'", GetStringFromBoolean(activo))
            If tipoDocPersona <> "" Then
                .AppendLine("   ,TipoDocPersona = '" & EscaparTexto(tipoDocPersona) & "'")
                .AppendLine("   ,NroDocPersona = " & nroDocPersona.ToString)
            Else
                .AppendLine("   ,TipoDocPersona = NULL")
                .AppendLine("   ,NroDocPersona = NULL")
            End If
            .AppendLine(" WHERE PatenteVehiculo = '" & EscaparTexto(PatenteVehiculo) & "'")

        End With

        Execute(sql.ToString)

    End Sub
#End Region


#Region "Delete"
    ''' <summary>
    ''' Deletes only the Vehiculos row; this statement does not touch rows in other tables that
    ''' carry the same plate.
    ''' </summary>
    Public Sub Vehiculos_D(ByVal PatenteVehiculo As String)
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("DELETE FROM Vehiculos")
            .AppendLine(" WHERE PatenteVehiculo = '" & EscaparTexto(PatenteVehiculo) & "'")
        End With

        Execute(sql.ToString)
    End Sub
#End Region


#Region "Copy"
    ''' <summary>
    ''' Moves a vehicle from PatenteOrigen to patenteDestino across Vehiculos and Accesos by reading
    ''' the schema at run time. tablas holds one row per table: column 0 is the table name, or
    ''' **SALTAR** when the table does not exist; column 1 is the plate column; column 4 is SI when
    ''' the plate is part of that table's primary key. A first pass, Vehiculos then Accesos, copies
    ''' primary-keyed rows under the new plate. A second pass, Accesos then Vehiculos, deletes the
    ''' originals of copied tables and updates the plate in place elsewhere.
    ''' </summary>
    Public Sub Vehiculos_CC(ByVal PatenteOrigen As String, ByVal patenteDestino As String)
        Dim sql As New StringBuilder("")

        Dim tablas(1, 5) As String

        'NOMBRE DE LA TABLA
        tablas(0, 0) = "Vehiculos"
        tablas(1, 0) = "Accesos"

        'INICIO TABAL 0

        Dim iTabla As Integer = 0
        Do
            Dim sqlTabla As String

            ' COUNT(*) always returns exactly one row, which is why a single unchecked Read is
            ' enough before reading the count.
            sqlTabla = "SELECT count(*) as Registros FROM INFORMATION_SCHEMA.TABLES "
            sqlTabla = sqlTabla & "WHERE TABLE_NAME='" & tablas(iTabla, 0) & "'"

            Dim dr As Common.DbDataReader = ExecuteReadear(sqlTabla)
            dr.Read()
            Dim registros As Int32 = dr.GetInt32(0)
            dr.Close()

            ' A missing table is marked so that both passes skip it; no columns are read for it
            ' and column 4 stays unset, so no statement runs for it.
            If registros = 0 Then
                tablas(iTabla, 0) = "**SALTAR**"
            Else
                sqlTabla = "select COLUMN_NAME from INFORMATION_SCHEMA.COLUMNS "
                sqlTabla = sqlTabla & "where TABLE_NAME='" & tablas(iTabla, 0) & "'"

                dr = ExecuteReadear(sqlTabla)
                Dim listaColumn As List(Of String) = New List(Of String)
                Dim columnSelect As String = ""
                Dim columnInsert As String = ""
                Dim whereSelect As String = " 1=1 "

                tablas(iTabla, 3) = "NO"
                tablas(iTabla, 5) = "NO"

                ' The Using block closes the reader before the loop below issues further queries.
                Using dr
                    While dr.Read
                        listaColumn.Add(dr.GetString(0))
                    End While
                End Using

                ' columnSelect collects every column name and becomes the INSERT target list.
                ' columnInsert mirrors it as the SELECT list, with the plate column replaced by
                ' the quoted destination plate. For columns A, PatenteVehiculo and B with
                ' destination XY1, they end as ", A, PatenteVehiculo, B" and ", A, 'XY1', B".
                For Each value As String In listaColumn
                    columnSelect = columnSelect & ", " & value

                    If value = "PatenteVehiculo" Then
                        columnInsert = columnInsert & ", '" & EscaparTexto(patenteDestino) & "'"
                        tablas(iTabla, 1) = value
                        ' whereSelect starts as 1=1 so this condition can be appended with AND; it
                        ' limits the copy to rows that carry the origin plate.
                        whereSelect = whereSelect & " AND " & value & " = '" & EscaparTexto(PatenteOrigen) & "'"

                        ' Counts whether PatenteVehiculo appears among the columns of a PRIMARY
                        ' KEY constraint of this table; a count above zero sets column 4 to SI.
                        sqlTabla = "select count(*) as Registros from INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE"
                        sqlTabla = sqlTabla & " where TABLE_NAME='" & tablas(iTabla, 0) & "'"
                        sqlTabla = sqlTabla & "   and COLUMN_NAME='" & tablas(iTabla, 1) & "'"
                        sqlTabla = sqlTabla & "   and CONSTRAINT_NAME in "
                        sqlTabla = sqlTabla & "(select CONSTRAINT_NAME from INFORMATION_SCHEMA.TABLE_CONSTRAINTS"
                        sqlTabla = sqlTabla & " where TABLE_NAME='" & tablas(iTabla, 0) & "'"
                        sqlTabla = sqlTabla & "   and CONSTRAINT_TYPE='PRIMARY KEY'"
                        sqlTabla = sqlTabla & ")"
                        If Integer.Parse(ExecuteScalar(sqlTabla).ToString) > 0 Then
                            tablas(iTabla, 4) = "SI"
                        Else
                            tablas(iTabla, 4) = "NO"
                        End If

                    Else
                        columnInsert = columnInsert & ", " & value
                    End If
                Next

                ' Substring(1) drops the leading comma that every entry added and leaves a leading
                ' space, so ", A, B" becomes " A, B".
                columnSelect = columnSelect.Substring(1)
                columnInsert = columnInsert.Substring(1)

                sql.Length = 0
                With sql
                    ' The INSERT ... SELECT reads from the same table it writes to, producing one
                    ' copy of each origin-plate row with only the plate value changed.
                    .AppendLine("INSERT INTO " & tablas(iTabla, 0))
                    .AppendLine("      (" & columnSelect & ")")
                    .AppendLine("(")
                    .AppendLine("SELECT " & columnInsert)
                    .AppendLine("  FROM " & tablas(iTabla, 0))
                    .AppendLine(" WHERE " & whereSelect)
                    .AppendLine(");")
                End With
            End If

            ' The copy runs only for a table whose primary key includes the plate. A table without
            ' a PatenteVehiculo column never gets SI in column 4, so its unfiltered 1=1 SELECT is
            ' never executed.
            If tablas(iTabla, 4) = "SI" And tablas(iTabla, 0) <> "**SALTAR**" Then
                Execute(sql.ToString)
            End If

            iTabla = iTabla + 1
        Loop Until iTabla > 1
        'FIN TABLA 0

        'INICIO TABALA 1
        iTabla = 1

        ' The second pass walks the tables in reverse, Accesos before Vehiculos, so the Accesos
        ' rows carrying the origin plate are removed or re-pointed before the origin Vehiculos row
        ' is deleted.
        Do
            If tablas(iTabla, 0) <> "**SALTAR**" Then

                If tablas(iTabla, 5) = "SI" Then
                    sql.Length = 0
                    With sql
                        .AppendLine("UPDATE " & tablas(iTabla, 0) & " SET ")
                        .AppendLine("   PatenteVehiculo = '" & EscaparTexto(patenteDestino) & "' ")
                        .AppendLine(" WHERE PatenteVehiculo = '" & EscaparTexto(PatenteOrigen) & "'")
                    End With

                    Execute(sql.ToString)
                End If

                sql.Length = 0

                With sql
                    ' Where the first pass copied the rows, the originals are deleted; otherwise
                    ' the rows are kept and their plate column is rewritten to the destination.
                    ' For Vehiculos with the plate as its primary key, the net effect is one row
                    ' with the new plate and none with the old one.
                    If tablas(iTabla, 4) = "SI" Then
                        .AppendLine("DELETE " & tablas(iTabla, 0))
                    Else
                        .AppendLine("UPDATE " & tablas(iTabla, 0) & " SET ")
                        .AppendLine(tablas(iTabla, 1) & " = '" & EscaparTexto(patenteDestino) & "' ")
                    End If
                    .AppendLine(" WHERE " & tablas(iTabla, 1) & " = '" & EscaparTexto(PatenteOrigen) & "'")
                End With

                Execute(sql.ToString)
            End If

            iTabla = iTabla - 1
        Loop Until iTabla < 0
        'FIN TABAL 1

    End Sub
#End Region

#Region "Otros Updates"


    ''' <summary>
    ''' Records an entry: it stamps FechaUltimoIngreso, clears FechaUltimoEgreso to NULL and
    ''' refreshes VencimientoSeguro, leaving EstaAdentro unchanged.
    ''' </summary>
    Public Sub Vehiculos_Ingreso(ByVal PatenteVehiculo As String, ByVal FechaUltimoIngreso As Date, ByVal VencimientoSeguro As Date)
        Dim sql As New StringBuilder("")

        sql.Length = 0
        With sql
            .AppendLine("UPDATE Vehiculos SET ")
            .AppendLine("   FechaUltimoIngreso = '" & ObtenerFecha(FechaUltimoIngreso, True) & "'")
            .AppendLine("   ,FechaUltimoEgreso = null ")
            .AppendLine("   ,VencimientoSeguro = '" & ObtenerFecha(VencimientoSeguro, False) & "'")
            .AppendLine(" WHERE PatenteVehiculo = '" & EscaparTexto(PatenteVehiculo) & "'")
        End With

        Execute(sql.ToString)
    End Sub

    ''' <summary>
    ''' Applies the same entry stamp as Vehiculos_Ingreso and also sets EstaAdentro from the
    ''' argument. The person link is overwritten only when tipoDocPersona is non-empty, with Nothing
    ''' counting as empty; otherwise the existing TipoDocPersona and NroDocPersona are kept.
    ''' </summary>
    Public Sub Vehiculos_EstaAdentroI(ByVal PatenteVehiculo As String, ByVal FechaUltimoIngreso As Date, ByVal VencimientoSeguro As Date, ByVal EstaAdentro As Boolean, _
                                      ByVal tipoDocPersona As String, ByVal nroDocPersona As Long)
        Dim sql As New StringBuilder("")

        With sql
            .Length = 0
            .AppendLine("UPDATE Vehiculos SET ")
            .AppendLine("   FechaUltimoIngreso = '" & ObtenerFecha(FechaUltimoIngreso, True) & "'")
            .AppendLine("   ,FechaUltimoEgreso = null ")
            .AppendLine("   ,VencimientoSeguro = '" & ObtenerFecha(VencimientoSeguro, False) & "'")
            .AppendLine("   ,EstaAdentro = '" & EstaAdentro.ToString & "'")
            If tipoDocPersona <> "" Then
                .AppendLine("   ,TipoDocPersona = '" & EscaparTexto(tipoDocPersona) & "'")
                .AppendLine("   ,NroDocPersona = " & nroDocPersona.ToString)
            End If
            .AppendLine(" WHERE PatenteVehiculo = '" & EscaparTexto(PatenteVehiculo) & "'")
        End With

        Execute(sql.ToString)
    End Sub

    ''' <summary>
    ''' Records an exit together with EstaAdentro. It sets FechaUltimoEgreso but keeps
    ''' FechaUltimoIngreso, so both dates stay filled after a visit.
    ''' </summary>
    Public Sub Vehiculos_EstaAdentroS(ByVal PatenteVehiculo As String, ByVal FechaUltimoEgreso As Date, ByVal VencimientoSeguro As Date, ByVal EstaAdentro As Boolean)
        Dim sql As New StringBuilder("")

        sql.Length = 0
        With sql
            .AppendLine("UPDATE Vehiculos SET ")
            .AppendLine("   FechaUltimoEgreso = '" & ObtenerFecha(FechaUltimoEgreso, True) & "'")
            .AppendLine("   ,VencimientoSeguro = '" & ObtenerFecha(VencimientoSeguro, False) & "'")
            .AppendLine("   ,EstaAdentro = '" & EstaAdentro.ToString & "'")
            .AppendLine(" WHERE PatenteVehiculo = '" & EscaparTexto(PatenteVehiculo) & "'")
        End With

        Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Applies the exit stamp without touching EstaAdentro, as the counterpart of
    ''' Vehiculos_Ingreso.
    ''' </summary>
    Public Sub Vehiculos_Egreso(ByVal PatenteVehiculo As String, ByVal FechaUltimoEgreso As Date, ByVal VencimientoSeguro As Date)
        Dim sql As New StringBuilder("")

        sql.Length = 0
        With sql
            .AppendLine("UPDATE Vehiculos SET ")
            .AppendLine("   FechaUltimoEgreso = '" & ObtenerFecha(FechaUltimoEgreso, True) & "'")
            .AppendLine("   ,VencimientoSeguro = '" & ObtenerFecha(VencimientoSeguro, False) & "'")
            .AppendLine(" WHERE PatenteVehiculo = '" & EscaparTexto(PatenteVehiculo) & "'")
        End With

        Execute(sql.ToString)

    End Sub
#End Region

    ''' <summary>
    ''' Resets the builder and writes the shared SELECT. The INNER JOINs drop any vehicle whose
    ''' brand, model or access type has no matching row, so such a vehicle appears in no listing or
    ''' search. The LEFT JOINs keep vehicles without a client, visitor or person and return NULL
    ''' names for them. The aliases V, MaV, MoV, TA, C, Vs and P are the ones Buscar maps onto.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT V.PatenteVehiculo")
            .AppendLine("      ,V.IdMarcaVehiculo")
            .AppendLine("      ,MaV.NombreMarcaVehiculo")
            .AppendLine("      ,V.IdModeloVehiculo")
            .AppendLine("      ,MoV.NombreModeloVehiculo")
            .AppendLine("      ,V.Color")
            .AppendLine("      ,V.VencimientoSeguro")
            .AppendLine("      ,V.IdTipoAcceso")
            .AppendLine("      ,TA.NombreTipoAcceso")
            .AppendLine("      ,V.IdCliente")
            ' The client name is exposed as NombrePropietario; SQL cannot use a select alias like
            ' this in WHERE, which is why Buscar rewrites it to C.NombreCliente.
            .AppendLine("      ,C.NombreCliente AS NombrePropietario")
            .AppendLine("      ,V.TipoDocVisitante")
            .AppendLine("      ,V.NroDocVisitante")
            .AppendLine("      ,Vs.NombreVisitante")
            .AppendLine("      ,V.FechaUltimoIngreso")
            .AppendLine("      ,V.FechaUltimoEgreso")
            .AppendLine("      ,V.EstaAdentro")
            .AppendLine("      ,V.RUTA")
            .AppendLine("      ,V.VTV")
            .AppendLine("      ,V.Activo")
            .AppendLine("      ,P.TipoDocPersona")
            .AppendLine("      ,P.NroDocPersona")
            .AppendLine("      ,P.NombrePersona")
            .AppendLine(" FROM Vehiculos V")
            .AppendLine(" INNER JOIN MarcasVehiculos MaV ON MaV.IdMarcaVehiculo = V.IdMarcaVehiculo ")
            .AppendLine(" INNER JOIN ModelosVehiculos MoV ON MoV.IdModeloVehiculo = V.IdModeloVehiculo ")
            .AppendLine(" INNER JOIN TiposAccesos TA ON TA.IdTipoAcceso = V.IdTipoAcceso ")
            .AppendLine(" LEFT JOIN Clientes C ON C.IdCliente = V.IdCliente")
            .AppendLine(" LEFT JOIN Visitantes Vs ON Vs.TipoDocVisitante = V.TipoDocVisitante AND Vs.NroDocVisitante = V.NroDocVisitante")
            .AppendLine(" LEFT JOIN Personas P ON P.TipoDocPersona = V.TipoDocPersona AND P.NroDocPersona = V.NroDocPersona")
        End With
    End Sub
#Region "Select"

    Public Function Vehiculos_GA() As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendLine(" ORDER BY V.PatenteVehiculo")
        End With
        Return GetDataTable(sql.ToString)
    End Function

    Public Function Vehiculos_G1(ByVal PatenteVehiculo As String) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendLine(" WHERE V.PatenteVehiculo = '" & EscaparTexto(PatenteVehiculo) & "'")
        End With

        Return GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' WHERE 1=1 lets each filter start with AND. The plate is a contains match, so an empty or
    ''' Nothing plate matches every vehicle that has a plate. The person filter is added only when
    ''' tipoDocPersona has non-blank text, and only rows whose Activo text is True are returned.
    ''' </summary>
    Public Function GetPorNombre(PatenteVehiculo As String, tipoDocPersona As String, nroDocPersona As Long) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendLine(" WHERE 1=1 ")
            .AppendLine(" AND V.PatenteVehiculo LIKE '%" & EscaparTexto(PatenteVehiculo) & "%'")
            If Not String.IsNullOrWhiteSpace(tipoDocPersona) Then
                .AppendLine("    AND V.TipoDocPersona = '" & EscaparTexto(tipoDocPersona) & "'")
                .AppendLine("    AND V.NroDocPersona = " & nroDocPersona.ToString)
            End If
            .AppendLine(" AND V.Activo = 'True' ")
            .AppendLine(" ORDER BY V.PatenteVehiculo")
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Does a contains match on the plate, restricted to vehicles whose EstaAdentro text is True,
    ''' whatever their Activo value.
    ''' </summary>
    Public Function GetPorNombreAdentro(PatenteVehiculo As String) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendLine(" WHERE V.PatenteVehiculo LIKE '%" & EscaparTexto(PatenteVehiculo) & "%'")
            .AppendLine(" AND V.EstaAdentro = 'True' ")
            .AppendLine(" ORDER BY V.PatenteVehiculo")
        End With

        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Matches both document parts exactly and has no ORDER BY, so the server decides the row
    ''' order.
    ''' </summary>
    Public Function GetPorPersona(tipoDocPersona As String, nroDocPersona As Long) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendLine(" WHERE  V.TipoDocPersona = '" & EscaparTexto(tipoDocPersona) & "'")
            .AppendLine("    AND V.NroDocPersona = " & nroDocPersona.ToString)
        End With
        Return GetDataTable(sql.ToString)
    End Function


    ''' <summary>
    ''' Keeps only the letters, digits and underscores of columna, prefixes the vehicle alias V,
    ''' then maps the joined names onto their table aliases. For example "Nombre Tipo Acceso"
    ''' becomes NombreTipoAcceso, then V.NombreTipoAcceso, then TA.NombreTipoAcceso; any other name
    ''' stays on V. The result is not ordered.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable
        columna = New String(If(columna, "").Where(Function(c) Char.IsLetterOrDigit(c) OrElse c = "_"c).ToArray())
        columna = "V." & columna
        If columna = "V.NombreMarcaVehiculo" Then
            columna = columna.Replace("V.", "MaV.")
        End If
        If columna = "V.NombreModeloVehiculo" Then
            columna = columna.Replace("V.", "MoV.")
        End If
        If columna = "V.NombreTipoAcceso" Then
            columna = columna.Replace("V.", "TA.")
        End If
        ' NombrePropietario is only a select alias, so it is replaced by the real column rather
        ' than by a change of prefix.
        If columna = "V.NombrePropietario" Then
            columna = "C.NombreCliente"
        End If
        If columna = "V.NombreVisitante" Then
            columna = columna.Replace("V.", "Vs.")
        End If
        If columna = "V.NombrePersona" Then
            columna = columna.Replace("V.", "P.")
        End If

        Dim sql As New StringBuilder("")

        With sql
            SelectTexto(sql)
            .Append("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(EscaparTexto(valor))
            .AppendLine("%'")
        End With

        Return GetDataTable(sql.ToString)

    End Function


#End Region

End Class
