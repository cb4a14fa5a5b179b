' Builds SQL Server statements as text for the Reservas table and its ReservasEstados history, and
' runs them through Execute and GetDataTable inherited from Comunes. Writes splice entity values
' straight into the text, doubling single quotes in strings and formatting dates as yyyyMMdd
' HH:mm:ss; each ActualizarEstado overload follows its UPDATE with a history row from
' InsertarReservasEstados. Reads either reuse the column list written by SelectTexto or build
' their own LEFT JOINs to boats, clients, destinations, camas, naves and motors, and return
' DataTables, two of them copied into tables with fixed column types. The Estado column carries a
' flow visible in the queries: GetParaBotar lists ACTIVA reservations, the six-argument
' ActualizarEstado stamps launch details when moving one to BOTADO, GetParaIzar lists BOTADO ones,
' and FINALIZADA stamps the izado details. The report queries at the end read the same columns
' without changing anything.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports System.Text

''' <summary>
''' Clase para manipular las reservas en la base de datos.
''' </summary>

Public Class Reservas
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts one reservation as a single INSERT whose column list and VALUES list are matched by
    ''' position: there are 28 of each, and a column added to one list must go at the same position
    ''' in the other or every later value shifts into the wrong column. IdReserva comes from the
    ''' caller, while FechaAlta and UsuarioAlta come from the current time and current user, not
    ''' from res. Embarcacion, Cliente, DestinoENT and Timonel must not be Nothing, since their ids
    ''' are read while the text is built, before anything runs.
    ''' </summary>
    Public Sub Reservas_I(ByVal res As Reserva)
        Dim txt As New System.Text.StringBuilder
        With txt
            ' No line breaks are appended anywhere in this statement, so every fragment begins
            ' with spaces, a comma or a parenthesis to keep its tokens apart from the previous
            ' fragment on the one long line.
            txt.Append("INSERT INTO Reservas")
            txt.AppendFormat("      ({0}", Reserva.Columnas.IdReserva.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.IdEmbarcacion.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.IdCliente.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.CantidadPasajeros.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.FechaHoraSalida.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.FechaHoraLlegada.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.IdDestino.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.DestinoLibre.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.EsEfectiva.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.Estado.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.Activo.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.IdTimonel.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.FechaAlta.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.FechaHoraBotada.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.FechaHoraIzada.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.IdNave.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.UsuarioAlta.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.UsuarioBotado.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.UsuarioIzado.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.DeviceIdBotado.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.DeviceIdIzado.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.VersionCodeBotado.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.VersionCodeIzado.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.VersionNameBotado.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.VersionNameIzado.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.SaldoCtaCte.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.CantidadFactPendientes.ToString)
            txt.AppendFormat("      ,{0}", Reserva.Columnas.Semaforo.ToString)
            txt.Append("           )")
            txt.Append("     VALUES")
            ' The values below follow the column list above item for item, with FechaHoraBotada
            ' and FechaHoraIzada sitting before IdNave, so the two null entries after FechaAlta
            ' belong to those two timestamps.
            txt.AppendFormat("           ({0}", res.IdReserva)
            txt.AppendFormat("           ,{0}", res.Embarcacion.IdEmbarcacion)
            txt.AppendFormat("           ,{0}", res.Cliente.IdCliente)
            txt.AppendFormat("           ,{0}", res.CantidadPasajeros)
            ' Dates use the unseparated yyyyMMdd form, which SQL Server reads the same way under
            ' any language or DATEFORMAT setting; seconds are kept and fractions of a second are
            ' dropped.
            txt.AppendFormat("           ,'{0}'", res.FechaHoraSalida.ToString("yyyyMMdd HH:mm:ss"))
            txt.AppendFormat("           ,'{0}'", res.FechaHoraLlegada.ToString("yyyyMMdd HH:mm:ss"))
            txt.AppendFormat("           ,{0}", res.DestinoENT.IdDestino)
            ' If(x, "") turns Nothing into an empty string, so DestinoLibre is stored as '' rather
            ' than NULL; doubling the quotes keeps the literal closed, so it's is written as
            ' 'it''s'.
            txt.AppendFormat("           ,'{0}'", If(res.DestinoLibre, "").Replace("'", "''"))
            txt.AppendFormat("           ,{0}", GetStringFromBoolean(res.EsEfectiva))
            txt.AppendFormat("           ,'{0}'", If(res.Estado, "").Replace("'", "''"))
            txt.AppendFormat("           ,{0}", GetStringFromBoolean(res.Activo))
            ' The timonel is stored through the IdCliente of res.Timonel, so a timonel is a client
            ' record; GetPorEmbarcacion and GetPorCliente join Clientes a second time on IdTimonel
            ' to read that name.
            txt.AppendFormat("           ,{0}", res.Timonel.IdCliente)
            ' FechaAlta is stamped with the clock of the machine running this code, not the
            ' database server's clock.
            txt.AppendFormat("           ,'{0}'", Now.ToString("yyyyMMdd HH:mm:ss"))
            ' The launch and izado timestamps, and the user, device and version columns of both
            ' events, all start as NULL here; the six-argument ActualizarEstado fills one set when
            ' the state moves to BOTADO and the other when it moves to FINALIZADA.
            txt.AppendFormat("           ,null")
            txt.AppendFormat("           ,null")
            txt.AppendFormat("           ,{0}", res.IdNave)
            txt.AppendFormat("           ,'{0}'", If(Usuario.Actual.Nombre, "").Replace("'", "''"))  'UsuarioAlta
            txt.AppendFormat("           ,NULL")  'UsuarioBotado
            txt.AppendFormat("           ,NULL")  'UsuarioIzado
            txt.AppendFormat("           ,NULL")  'DeviceIdBotado
            txt.AppendFormat("           ,NULL")  'DeviceIdIzado
            txt.AppendFormat("           ,NULL")  'VersionCodeBotado
            txt.AppendFormat("           ,NULL")  'VersionCodeIzado
            txt.AppendFormat("           ,NULL")  'VersionNameBotado
            txt.AppendFormat("           ,NULL")  'VersionNameIzado
            ' Each nullable value becomes SQL NULL when it has no value. SaldoCtaCte is formatted
            ' with the invariant culture, so a fractional balance such as 1234.5 is written
            ' 1234.5; under a culture whose decimal separator is a comma it would come out as
            ' 1234,5 and be read as two separate values.
            If res.SaldoCtaCte.HasValue Then
                txt.AppendFormat(System.Globalization.CultureInfo.InvariantCulture, ", {0}", res.SaldoCtaCte)
            Else
                txt.AppendFormat("           ,NULL")
            End If
            If res.CantidadFactPendientes.HasValue Then
                txt.AppendFormat(", {0}", res.CantidadFactPendientes)
            Else
                txt.AppendFormat("           ,NULL")
            End If
            If res.Semaforo.HasValue Then
                txt.AppendFormat(", {0}", res.Semaforo)
            Else
                txt.AppendFormat("           ,NULL")
            End If
            txt.Append("           )")
        End With
        ' The statement runs first and the same text is then handed to Sincroniza_I together with
        ' the table name; if Execute throws, Sincroniza_I is never reached.
        Execute(txt.ToString)
        Me.Sincroniza_I(txt.ToString, "Reservas")
    End Sub

    ''' <summary>
    ''' Rewrites every editable column of the row keyed by res.IdReserva, including Estado and
    ''' IdNave, and sets the three nullable columns to NULL when res has no value for them.
    ''' FechaAlta, UsuarioAlta and all launch and izado columns are not part of the SET list, so the
    ''' values written by Reservas_I and ActualizarEstado survive an edit. No ReservasEstados row is
    ''' written here, even when Estado changes.
    ''' </summary>
    Public Sub Reservas_U(res As Reserva)
        Dim txt As New StringBuilder
        ' Inside the With block the dot calls and the txt. calls append to the same builder; the
        ' SET list has no line breaks, so each piece carries its own leading space or comma.
        With txt
            .Append("UPDATE Reservas")
            .Append("   SET ")
            .AppendFormat("      IdEmbarcacion = {0}", res.Embarcacion.IdEmbarcacion)
            .AppendFormat("      ,IdCliente = {0}", res.Cliente.IdCliente)
            .AppendFormat("      ,CantidadPasajeros = {0}", res.CantidadPasajeros)
            .AppendFormat("      ,FechaHoraSalida = '{0}'", res.FechaHoraSalida.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,FechaHoraLlegada = '{0}'", res.FechaHoraLlegada.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,IdDestino = {0}", res.DestinoENT.IdDestino)
            .AppendFormat("      ,DestinoLibre = '{0}'", If(res.DestinoLibre, "").Replace("'", "''"))
            .AppendFormat("      ,EsEfectiva = {0}", GetStringFromBoolean(res.EsEfectiva))
            .AppendFormat("      ,Estado = '{0}'", If(res.Estado, "").Replace("'", "''"))
            .AppendFormat("      ,Activo = {0}", GetStringFromBoolean(res.Activo))
            .AppendFormat("      ,IdTimonel = {0}", res.Timonel.IdCliente)
            .AppendFormat("      ,IdNave = {0}", res.IdNave)
            ' The optional columns follow the same rule as in Reservas_I: the invariant culture
            ' for SaldoCtaCte, and an explicit NULL when the nullable is empty, which clears any
            ' value stored earlier.
            If res.SaldoCtaCte.HasValue Then
                txt.AppendFormat(System.Globalization.CultureInfo.InvariantCulture, ", SaldoCtaCte = {0}", res.SaldoCtaCte)
            Else
                txt.AppendFormat("           ,SaldoCtaCte = NULL")
            End If
            If res.CantidadFactPendientes.HasValue Then
                txt.AppendFormat(", CantidadFactPendientes = {0}", res.CantidadFactPendientes)
            Else
                txt.AppendFormat("           ,CantidadFactPendientes = NULL")
            End If
            If res.Semaforo.HasValue Then
                txt.AppendFormat(", Semaforo = {0}", res.Semaforo)
            Else
                txt.AppendFormat("           ,Semaforo = NULL")
            End If
            ' IdReserva is the only key; this method does not check how many rows the UPDATE
            ' changed, so an id that matches nothing passes without any sign from here.
            .AppendFormat(" WHERE IdReserva = {0}", res.IdReserva)
        End With
        Execute(txt.ToString)
    End Sub

    ''' <summary>
    ''' Appends one history row for a reservation. FechaHora is always the current local time rather
    ''' than a value from res, and Nothing in Estado or Usuario is stored as an empty string.
    ''' IdReserva and IdClienteOperacion are joined into the text with &amp;, which converts them to
    ''' digits written unquoted.
    ''' </summary>
    Public Sub InsertarReservasEstados(ByVal res As ReservaEstado)
        Dim txt As New System.Text.StringBuilder
        With txt
            .AppendLine("INSERT INTO ReservasEstados")
            .AppendLine("      (" & ReservaEstado.Columnas.IdReserva.ToString)
            .AppendLine("      ," & ReservaEstado.Columnas.FechaHora.ToString)
            .AppendLine("      ," & ReservaEstado.Columnas.Estado.ToString)
            .AppendLine("      ," & ReservaEstado.Columnas.Usuario.ToString)
            .AppendLine("      ," & ReservaEstado.Columnas.IdClienteOperacion.ToString)
            .AppendLine("  ) VALUES (")
            .AppendLine("      " & res.IdReserva)
            .AppendLine("      ,'" & Now.ToString("yyyyMMdd HH:mm:ss") & "'")
            .AppendLine("      ,'" & If(res.Estado, "").Replace("'", "''") & "'")
            .AppendLine("      ,'" & If(res.Usuario, "").Replace("'", "''") & "'")
            .AppendLine("      ," & res.IdClienteOperacion)
            .AppendLine("      )")
        End With
        Execute(txt.ToString)
    End Sub

    ''' <summary>
    ''' Changes only Estado and IdNave of the reservation and then records the change in
    ''' ReservasEstados, taking the operating client from res.Cliente and the user from res.Usuario.
    ''' The UPDATE and the history insert are two separate Execute calls, and res.Cliente is read
    ''' only after the UPDATE has run, so a Nothing Cliente or a failing insert leaves the new state
    ''' stored without its history row.
    ''' </summary>
    Public Sub ActualizarEstado(ByVal res As Reserva)
        Dim txt As New System.Text.StringBuilder
        With txt
            .AppendFormatLine("UPDATE Reservas")
            .AppendFormatLine("   SET Estado    = '{0}'", If(res.Estado, "").Replace("'", "''"))
            .AppendFormatLine("     , IdNave    =  {0} ", res.IdNave)
            .AppendFormatLine(" WHERE IdReserva =  {0} ", res.IdReserva)
        End With
        Execute(txt.ToString)

        Dim reservaEstado As New ReservaEstado
        reservaEstado.IdReserva = res.IdReserva
        reservaEstado.Estado = res.Estado
        reservaEstado.IdClienteOperacion = res.Cliente.IdCliente
        reservaEstado.Usuario = res.Usuario
        InsertarReservasEstados(reservaEstado)
    End Sub

    ''' <summary>
    ''' Runs the same UPDATE as the single-argument overload, but stores the caller's history entry
    ''' as given; nothing checks that reservaEstado.IdReserva or reservaEstado.Estado match res, so
    ''' a mismatch is written unchanged.
    ''' </summary>
    Public Sub ActualizarEstado(ByVal res As Reserva, ByVal reservaEstado As ReservaEstado)
        Dim txt As New System.Text.StringBuilder("")
        With txt
            .Append("UPDATE Reservas")
            .Append("   SET ")
            .AppendFormat("      Estado = '{0}'", If(res.Estado, "").Replace("'", "''"))
            .AppendFormat("    , IdNave = {0}", res.IdNave)
            .AppendFormat(" WHERE IdReserva = {0}", res.IdReserva)
        End With
        Execute(txt.ToString)
        InsertarReservasEstados(reservaEstado)
    End Sub

    ''' <summary>
    ''' Marks the reservation inactive by setting Activo to 0 instead of removing the row; the row
    ''' and its ReservasEstados history remain, and Reservas_GA, Reservas_G1 and Buscar still return
    ''' it because none of them filter on Activo. No history row is written for this change.
    ''' </summary>
    Public Sub Reservas_D(ByVal IdReserva As Long)
        Dim txt As New System.Text.StringBuilder("")
        With txt
            .Append("UPDATE Reservas ")
            .Append("      SET Activo = 0")
            .AppendFormat(" WHERE IdReserva = {0}", IdReserva)
        End With
        Execute(txt.ToString)
    End Sub

    ''' <summary>
    ''' Writes the shared SELECT prefix used by Reservas_GA, Reservas_G1 and Buscar; callers append
    ''' their WHERE right after, which is why the FROM clause ends with a space and why their
    ''' filters refer to the alias R. It returns every stored column, including Observacion, which
    ''' neither Reservas_I nor Reservas_U writes.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        With stb
            .AppendFormat("SELECT R.{0}", Reserva.Columnas.IdReserva.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdCliente.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.CantidadPasajeros.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaHoraSalida.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaHoraLlegada.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdDestino.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.DestinoLibre.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.EsEfectiva.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.Estado.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.Activo.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdTimonel.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaAlta.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.UsuarioAlta.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaHoraBotada.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.UsuarioBotado.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.DeviceIdBotado.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.VersionNameBotado.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.VersionCodeBotado.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaHoraIzada.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.UsuarioIzado.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.DeviceIdIzado.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.VersionNameIzado.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.VersionCodeIzado.ToString)
            ' Only this item ends with a line break; the rest of the list stays on shared lines,
            ' and SQL Server treats the break as ordinary whitespace.
            .AppendFormatLine("      ,R.{0}", Reserva.Columnas.Observacion.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.SaldoCtaCte.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.CantidadFactPendientes.ToString)
            .AppendFormat("      ,R.{0}", Reserva.Columnas.Semaforo.ToString)
            .Append("  FROM Reservas R ")
        End With
    End Sub

    ''' <summary>
    ''' Returns every reservation, active or not, with no ORDER BY, so the row order is whatever the
    ''' server returns.
    ''' </summary>
    Public Function Reservas_GA() As DataTable
        Dim txt As New StringBuilder
        SelectTexto(txt)
        Return GetDataTable(txt.ToString)
    End Function

    ''' <summary>
    ''' Returns the rows whose IdReserva equals idReserva; the six-argument ActualizarEstado reads
    ''' IdCliente from the first of them to fill the history row.
    ''' </summary>
    Public Function Reservas_G1(ByVal idReserva As Long) As DataTable
        Dim txt As New StringBuilder
        With txt
            SelectTexto(txt)
            .AppendFormat(" WHERE R.IdReserva = {0}", idReserva)
        End With
        Return GetDataTable(txt.ToString)
    End Function

    ''' <summary>
    ''' Does a substring search on one column chosen by name. The name is wrapped in brackets with
    ''' any ] doubled, so Estado becomes R.[Estado] and a]b becomes R.[a]]b]; it must name a column
    ''' of Reservas for the server to accept the query. The value goes between % wildcards with
    ''' quotes doubled, so an empty or Nothing valor gives LIKE '%%', which matches every row where
    ''' that column is not NULL, and a % or _ inside valor keeps its LIKE meaning.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = "R.[" & If(columna, "").Replace("]", "]]") & "]"
        Dim txt As New System.Text.StringBuilder("")
        With txt
            SelectTexto(txt)
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(If(valor, "").Replace("'", "''"))
            .Append("%'")
        End With
        Return GetDataTable(txt.ToString)
    End Function

    ''' <summary>
    ''' Lists the reservations of one boat, newest departure first, with the client, destination and
    ''' timonel names looked up through LEFT JOINs, so a reservation whose client, destination or
    ''' timonel has no matching row is still listed with NULL names. Clientes is joined twice, as C
    ''' for the reservation's client and as T for the timonel, and T's name is renamed
    ''' NombreCompletoTimonel so the two name columns do not collide.
    ''' </summary>
    Public Function GetPorEmbarcacion(idEmbarcacion As Long) As DataTable
        Dim txt As New System.Text.StringBuilder
        txt.Length = 0
        With txt
            .AppendFormat("SELECT R.{0}", Reserva.Columnas.IdReserva.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdEmbarcacion.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdCliente.ToString).AppendLine()
            .AppendFormat("      ,C.{0}", Entidades.Cliente.Columnas.NombreCliente.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.CantidadPasajeros.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaHoraSalida.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaHoraLlegada.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdDestino.ToString).AppendLine()
            .AppendFormat("      ,D.{0}", Destino.Columnas.NombreDestino.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.DestinoLibre.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdTimonel.ToString).AppendLine()
            .AppendFormat("      ,T.{0} AS {1}", Entidades.Cliente.Columnas.NombreCliente.ToString, Reserva.Columnas.NombreCompletoTimonel.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.EsEfectiva.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.Estado.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.Activo.ToString).AppendLine()
            .AppendLine(" FROM Reservas R")
            ' The join conditions reuse Reserva's column names for the keys of Clientes and
            ' Destinos, so they hold only while those tables name their key columns the same way.
            .AppendLine(" LEFT JOIN Clientes C ON C." & Reserva.Columnas.IdCliente.ToString & " = R." & Reserva.Columnas.IdCliente.ToString)
            .AppendLine(" LEFT JOIN Destinos D ON D." & Reserva.Columnas.IdDestino.ToString & " = R." & Reserva.Columnas.IdDestino.ToString)
            .AppendLine(" LEFT JOIN Clientes T ON T." & Reserva.Columnas.IdCliente.ToString & " = R." & Reserva.Columnas.IdTimonel.ToString)
            ' The WHERE is appended without a line break, so the ORDER BY text starts with a space
            ' to stay separate from the boat id.
            .AppendFormat(" WHERE R.{0} = {1}", Reserva.Columnas.IdEmbarcacion.ToString, idEmbarcacion)
            .AppendLine(" ORDER BY R." & Reserva.Columnas.FechaHoraSalida.ToString & " DESC")
        End With
        Return GetDataTable(txt.ToString)
    End Function

    ''' <summary>
    ''' Lists the reservations made by one client, newest departure first, with boat, destination
    ''' and timonel names and a Banderin value. The optional dates bound FechaAlta, the creation
    ''' time, not the departure; each bound is applied only when it has a value and is inclusive,
    ''' and with both empty every reservation of the client is returned.
    ''' </summary>
    Public Function GetPorCliente(ByVal idCliente As Long, ByVal fechaDesde As DateTime?, ByVal fechaHasta As DateTime?) As DataTable
        Dim txt As New System.Text.StringBuilder
        With txt
            .Length = 0
            .AppendFormat("SELECT R.{0}", Reserva.Columnas.IdReserva.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdEmbarcacion.ToString).AppendLine()
            .AppendFormat("      ,E.{0}", Embarcacion.Columnas.NombreEmbarcacion.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdCliente.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.CantidadPasajeros.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaHoraSalida.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaHoraLlegada.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdDestino.ToString).AppendLine()
            .AppendFormat("      ,D.{0}", Destino.Columnas.NombreDestino.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.DestinoLibre.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdTimonel.ToString).AppendLine()
            .AppendFormat("      ,T.{0} AS {1}", Entidades.Cliente.Columnas.NombreCliente.ToString, Reserva.Columnas.NombreCompletoTimonel.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.EsEfectiva.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.Estado.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.Activo.ToString).AppendLine()
            .AppendFormat("      ,EC.{0}", EmbarcacionCliente.Columnas.Banderin.ToString).AppendLine()
            .AppendLine(" FROM Reservas R")
            .AppendLine(" LEFT JOIN Embarcaciones E ON E." & Reserva.Columnas.IdEmbarcacion.ToString & " = R." & Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendLine(" LEFT JOIN Destinos D ON D." & Reserva.Columnas.IdDestino.ToString & " = R." & Reserva.Columnas.IdDestino.ToString)
            .AppendLine(" LEFT JOIN Clientes T ON T." & Reserva.Columnas.IdCliente.ToString & " = R." & Reserva.Columnas.IdTimonel.ToString)
            ' EmbarcacionesClientes is matched on both the boat and the timonel, so Banderin comes
            ' from the link between the timonel and that boat, and is NULL when the timonel has no
            ' such link.
            .AppendFormat(" LEFT JOIN EmbarcacionesClientes EC ON EC.{0} = E.{1} AND EC.{2} = T.{3}",
                EmbarcacionCliente.Columnas.IdEmbarcacion.ToString, Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString,
                EmbarcacionCliente.Columnas.IdCliente.ToString, Entidades.Cliente.Columnas.IdCliente.ToString).AppendLine()
            .AppendFormat(" WHERE R.{0} = {1}", Reserva.Columnas.IdCliente.ToString, idCliente)
            If fechaDesde.HasValue Then
                .AppendFormat("   AND R.{0} >= '{1}'", Reserva.Columnas.FechaAlta.ToString, ObtenerFecha(fechaDesde.Value, True, False))
            End If
            If fechaHasta.HasValue Then
                .AppendFormat("   AND R.{0} <= '{1}'", Reserva.Columnas.FechaAlta.ToString, ObtenerFecha(fechaHasta.Value, True, False))
            End If
            .AppendLine(" ORDER BY R." & Reserva.Columnas.FechaHoraSalida.ToString & " DESC")
        End With

        Return GetDataTable(txt.ToString)
    End Function

    ''' <summary>
    ''' Returns one more than the highest IdReserva stored, so a maximum of 41 gives 42. The number
    ''' is only computed, not written or held anywhere; the caller places it in the Reserva passed
    ''' to Reservas_I.
    ''' </summary>
    Public Function GetProximoId() As Long
        Dim txt As New StringBuilder
        With txt
            .Append("SELECT MAX(" & Reserva.Columnas.IdReserva.ToString + ") NRO")
            .Append(" FROM Reservas R")
        End With
        Dim result As DataTable = Me.GetDataTable(txt.ToString)
        ' MAX over an empty table still returns one row whose NRO is NULL; its text is empty, so
        ' the result is 1. A result with no rows at all also gives 1.
        If result.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(result.Rows(0).Item("NRO").ToString) Then
                GetProximoId = Long.Parse(result.Rows(0).Item("NRO").ToString) + 1
            Else
                GetProximoId = 1
            End If
        Else
            GetProximoId = 1
        End If
    End Function

    ''' <summary>
    ''' ''Obtiene las reservas parar mostrar en el movil, inclumiendo los datos de la embarcación y el cliente
    ''' </summary>
    Public Function GetReservasParaMovil(idNave As Int16, fecha As DateTime) As DataTable
        ' Lists for one day the reservations that depart or arrive that day, with boat, cama, nave
        ' and first-motor details, in departure order. The window runs from the value ObtenerFecha
        ' gives for fecha up to, but not including, the one it gives for fecha plus one day; a
        ' reservation matches when either its departure or its arrival falls inside, so one
        ' departing the day before and arriving the day after is not listed. No state filter is
        ' applied.
        Dim txt As New StringBuilder
        With txt
            .AppendFormatLine("SELECT R.{0}", Reserva.Columnas.IdReserva.ToString)
            .AppendFormatLine("      ,R.{0}", Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendFormatLine("      ,E.{0}", Embarcacion.Columnas.CodigoEmbarcacion.ToString)
            .AppendFormatLine("      ,E.{0}", Embarcacion.Columnas.NombreEmbarcacion.ToString)
            ' The nave is reached through the boat's cama, not through R.IdNave, so a boat without
            ' a cama has NULL CodigoCama, IdNave and CodigoNave in this result.
            .AppendFormatLine("      ,C.{0}", Cama.Columnas.CodigoCama.ToString)
            .AppendFormatLine("      ,R.{0}", Reserva.Columnas.FechaHoraSalida.ToString)
            .AppendFormatLine("      ,R.{0}", Reserva.Columnas.FechaHoraLlegada.ToString)
            .AppendFormatLine("      ,C.{0}", Cama.Columnas.IdNave.ToString)
            .AppendFormatLine("      ,N.{0}", Nave.Columnas.CodigoNave.ToString)  'CodigoNave
            .AppendFormatLine("      ,E.{0}", Embarcacion.Columnas.Matricula.ToString)
            .AppendFormatLine("      ,MM.{0}", MarcaMotor.Columnas.NombreMarcaMotor.ToString)
            .AppendFormatLine("      ,EM.{0}", EmbarcacionMotor.Columnas.HorasActual.ToString)
            .AppendFormatLine("      ,R.{0}", Reserva.Columnas.Estado.ToString)
            .AppendFormatLine("  FROM Reservas R")
            .AppendFormatLine("  LEFT JOIN Embarcaciones E ON E.{0} = R.{1}",
                              Reserva.Columnas.IdEmbarcacion.ToString, Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendFormatLine("  LEFT JOIN Camas C ON C.{0} = E.{1}",
                              Cama.Columnas.IdCama.ToString, Embarcacion.Columnas.IdCama.ToString)
            .AppendFormatLine("  LEFT JOIN Naves N ON N.{0} = C.{1}",
                              Nave.Columnas.IdNave.ToString, Cama.Columnas.IdNave.ToString)
            ' Only motor rows at position 1 are joined, so motors at other positions add no extra
            ' copies of the reservation row; a boat without such a motor gets NULL brand and
            ' hours.
            .AppendFormatLine("  LEFT JOIN EmbarcacionesMotores EM ON EM.{0} = E.{1} AND EM.{2} = 1",
                              Embarcacion.Columnas.IdEmbarcacion.ToString,
                              EmbarcacionMotor.Columnas.IdEmbarcacion.ToString,
                              EmbarcacionMotor.Columnas.PosicionMotor.ToString)
            .AppendFormatLine("  LEFT JOIN MarcasMotores MM ON MM.{0} = EM.{1}",
                               MarcaMotor.Columnas.IdMarcaMotor.ToString,
                               EmbarcacionMotor.Columnas.IdMarcaMotor.ToString())
            ' WHERE 1 = 1 lets every later condition start with AND, whether or not the optional
            ' nave filter is added.
            .AppendFormatLine(" WHERE 1 = 1")
            .AppendFormatLine("   AND ((R.{0} >= '{2}' AND R.{0} < '{3}') OR (R.{1} >= '{2}' AND R.{1} < '{3}'))", Reserva.Columnas.FechaHoraSalida.ToString, Reserva.Columnas.FechaHoraLlegada.ToString, ObtenerFecha(fecha, False, False), ObtenerFecha(fecha.AddDays(1), False, False))
            ' An idNave of 0 or less means every nave; a positive value filters on the cama's
            ' nave, which also drops reservations whose boat has no cama, since their C.IdNave is
            ' NULL.
            If idNave > 0 Then
                .AppendLine("   AND C." & Cama.Columnas.IdNave.ToString & " = " & idNave.ToString)
            End If
            .AppendFormat("   ORDER BY R.{0}", Reserva.Columnas.FechaHoraSalida.ToString).AppendLine()
        End With
        Return GetDataTable(txt.ToString)
    End Function

    ''' <summary>
    ''' ''Obtiene las reservas parar mostrar en el movil para Botar, incluyendo los datos de embarcación e Motores
    ''' </summary>
    Public Function GetParaBotar(idNave As Int16, fechaHoraSalida As DateTime) As DataTable
        ' Lists the ACTIVA reservations departing within the given day, optionally for one nave,
        ' and returns them copied into a new table with fixed column types rather than as read. In
        ' the copy a missing nave becomes IdNave 0 with an empty CodigoNave, a missing motor brand
        ' becomes an empty string and missing motor hours become 0, so callers see no DBNull in
        ' those columns.
        Dim txt As New StringBuilder
        With txt
            .Length = 0
            .AppendFormat("SELECT R.{0}", Reserva.Columnas.IdReserva.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdEmbarcacion.ToString).AppendLine()
            .AppendFormat("      ,E.{0}", Embarcacion.Columnas.CodigoEmbarcacion.ToString).AppendLine()
            .AppendFormat("      ,E.{0}", Embarcacion.Columnas.NombreEmbarcacion.ToString).AppendLine()
            .AppendFormat("      ,C.{0}", Cama.Columnas.CodigoCama.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaHoraSalida.ToString).AppendLine()
            .AppendFormat("      ,C.{0}", Cama.Columnas.IdNave.ToString).AppendLine()
            .AppendFormat("      ,N.{0}", Nave.Columnas.CodigoNave.ToString).AppendLine()  'CodigoNave
            .AppendFormat("      ,E.{0}", Embarcacion.Columnas.Matricula.ToString).AppendLine()
            .AppendFormat("      ,MM.{0}", MarcaMotor.Columnas.NombreMarcaMotor.ToString).AppendLine()
            .AppendFormat("      ,EM.{0}", EmbarcacionMotor.Columnas.HorasActual.ToString).AppendLine()
            .AppendLine("  FROM Reservas R")
            .AppendLine("  LEFT JOIN Embarcaciones E ON E." &
                             Reserva.Columnas.IdEmbarcacion.ToString & " = R." & Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendLine("  LEFT JOIN Camas C ON C." &
                             Cama.Columnas.IdCama.ToString & " = E." & Embarcacion.Columnas.IdCama.ToString)
            .AppendLine("  LEFT JOIN Naves N ON N." &
                             Nave.Columnas.IdNave.ToString & " = C." & Cama.Columnas.IdNave.ToString)
            .AppendFormat("  LEFT JOIN EmbarcacionesMotores EM ON EM.{0} = E.{1} AND EM.{2} = 1",
                              Embarcacion.Columnas.IdEmbarcacion.ToString,
                              EmbarcacionMotor.Columnas.IdEmbarcacion.ToString,
                              EmbarcacionMotor.Columnas.PosicionMotor.ToString).AppendLine()
            .AppendFormat("  LEFT JOIN MarcasMotores MM ON MM.{0} = EM.{1}",
                               MarcaMotor.Columnas.IdMarcaMotor.ToString,
                               EmbarcacionMotor.Columnas.IdMarcaMotor.ToString()).AppendLine()
            ' Only reservations in state ACTIVA are candidates; the six-argument ActualizarEstado
            ' is what moves one to BOTADO and stamps FechaHoraBotada, UsuarioBotado and the device
            ' and version values.
            .AppendLine(" WHERE R." & Reserva.Columnas.Estado.ToString & " = '" & "ACTIVA" & "'")
            ' The window starts at the ObtenerFecha value for fechaHoraSalida and stops before the
            ' one for the next day, and it applies to the departure time only.
            .AppendFormat("   AND R.{0} >= '{1}' AND R.{0} < '{2}'", Reserva.Columnas.FechaHoraSalida.ToString,
                         ObtenerFecha(fechaHoraSalida, False, False), ObtenerFecha(fechaHoraSalida.AddDays(1), False, False)).AppendLine()
            ' As in GetReservasParaMovil, an idNave of 0 or less leaves out the nave filter.
            If idNave > 0 Then
                .AppendLine("   AND C." & Cama.Columnas.IdNave.ToString & " = " & idNave.ToString)
            End If
            .AppendFormat("   ORDER BY R.{0}", Reserva.Columnas.FechaHoraSalida.ToString).AppendLine()
        End With
        ' The copy fixes the types by parsing the text of each read value: ids become Long, the
        ' departure becomes a DateTime and IdNave and motor hours become Integer, so a NULL
        ' IdReserva, IdEmbarcacion or FechaHoraSalida would make its parse throw, and motor hours
        ' must be whole-number text.
        Dim dt As DataTable = Me.GetDataTable(txt.ToString)
        Dim dtCopia As DataTable
        Dim row As DataRow
        dtCopia = New DataTable
        With dtCopia
            .Columns.Add(Reserva.Columnas.IdReserva.ToString, GetType(Long))
            .Columns.Add(Reserva.Columnas.IdEmbarcacion.ToString, GetType(Long))
            .Columns.Add(Embarcacion.Columnas.CodigoEmbarcacion.ToString, GetType(Long))
            .Columns.Add(Embarcacion.Columnas.NombreEmbarcacion.ToString, GetType(String))
            .Columns.Add(Cama.Columnas.CodigoCama.ToString, GetType(String))
            .Columns.Add(Reserva.Columnas.FechaHoraSalida.ToString, GetType(DateTime))
            .Columns.Add(Cama.Columnas.IdNave.ToString, GetType(Integer))
            .Columns.Add(Nave.Columnas.CodigoNave.ToString, GetType(String))
            .Columns.Add(Embarcacion.Columnas.Matricula.ToString, GetType(String))
            .Columns.Add(MarcaMotor.Columnas.NombreMarcaMotor.ToString, GetType(String))
            .Columns.Add(EmbarcacionMotor.Columnas.HorasActual.ToString, GetType(Integer))
            For Each drr As DataRow In dt.Rows
                row = dtCopia.NewRow
                row(Reserva.Columnas.IdReserva.ToString) = Long.Parse(drr(Reserva.Columnas.IdReserva.ToString).ToString)
                row(Reserva.Columnas.IdEmbarcacion.ToString) = Long.Parse(drr(Reserva.Columnas.IdEmbarcacion.ToString).ToString)
                ' CodigoEmbarcacion is copied as read, without parsing, so a NULL from an
                ' unmatched boat stays DBNull in the Long column.
                row(Embarcacion.Columnas.CodigoEmbarcacion.ToString) = drr(Embarcacion.Columnas.CodigoEmbarcacion.ToString)
                row(Embarcacion.Columnas.NombreEmbarcacion.ToString) = drr(Embarcacion.Columnas.NombreEmbarcacion.ToString).ToString
                row(Cama.Columnas.CodigoCama.ToString) = drr(Cama.Columnas.CodigoCama.ToString).ToString
                row(Reserva.Columnas.FechaHoraSalida.ToString) = DateTime.Parse(drr(Reserva.Columnas.FechaHoraSalida.ToString).ToString)
                ' IdNave and CodigoNave are decided together from the IdNave value alone: when the
                ' boat has no cama or nave, IdNave becomes 0 and CodigoNave an empty string.
                If Not IsDBNull(drr(Cama.Columnas.IdNave.ToString)) Then
                    row(Cama.Columnas.IdNave.ToString) = Integer.Parse(drr(Cama.Columnas.IdNave.ToString).ToString)
                    row(Nave.Columnas.CodigoNave.ToString) = drr(Nave.Columnas.CodigoNave.ToString).ToString
                Else
                    row(Cama.Columnas.IdNave.ToString) = 0
                    row(Nave.Columnas.CodigoNave.ToString) = String.Empty
                End If
                row(Embarcacion.Columnas.Matricula.ToString) = drr(Embarcacion.Columnas.Matricula.ToString).ToString
                If Not drr(MarcaMotor.Columnas.NombreMarcaMotor.ToString).Equals(DBNull.Value) Then
                    row(MarcaMotor.Columnas.NombreMarcaMotor.ToString) = drr(MarcaMotor.Columnas.NombreMarcaMotor.ToString).ToString
                Else
                    row(MarcaMotor.Columnas.NombreMarcaMotor.ToString) = ""
                End If
                ' A NULL here comes from a boat with no motor at position 1 and is stored as 0
                ' hours.
                If Not drr(EmbarcacionMotor.Columnas.HorasActual.ToString).Equals(DBNull.Value) Then
                    row(EmbarcacionMotor.Columnas.HorasActual.ToString) = Integer.Parse(drr(EmbarcacionMotor.Columnas.HorasActual.ToString).ToString)
                Else
                    row(EmbarcacionMotor.Columnas.HorasActual.ToString) = 0
                End If
                .Rows.Add(row)
            Next
        End With
        Return dtCopia
    End Function

    ''' <summary>
    ''' ''Obtiene las reservas parar mostrar en el movil para Izar, incluyendo los datos de embarcación e Motores
    ''' </summary>
    Public Function GetParaIzar(idNave As Int16, fechaHoraLlegada As DateTime) As DataTable
        ' Works like GetParaBotar for the return leg: lists reservations in state BOTADO whose
        ' arrival falls within the given day, ordered by arrival, and copies them into a
        ' fixed-type table with FechaHoraLlegada in place of the departure column and the same
        ' NULL replacements.
        Dim txt As New StringBuilder
        With txt
            .Length = 0
            .AppendFormat("SELECT R.{0}", Reserva.Columnas.IdReserva.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.IdEmbarcacion.ToString).AppendLine()
            .AppendFormat("      ,E.{0}", Embarcacion.Columnas.CodigoEmbarcacion.ToString).AppendLine()
            .AppendFormat("      ,E.{0}", Embarcacion.Columnas.NombreEmbarcacion.ToString).AppendLine()
            .AppendFormat("      ,C.{0}", Cama.Columnas.CodigoCama.ToString).AppendLine()
            .AppendFormat("      ,R.{0}", Reserva.Columnas.FechaHoraLlegada.ToString).AppendLine()
            .AppendFormat("      ,C.{0}", Cama.Columnas.IdNave.ToString).AppendLine()
            .AppendFormat("      ,N.{0}", Nave.Columnas.CodigoNave.ToString).AppendLine()  'CodigoNave
            .AppendFormat("      ,E.{0}", Embarcacion.Columnas.Matricula.ToString).AppendLine()
            .AppendFormat("      ,MM.{0}", MarcaMotor.Columnas.NombreMarcaMotor.ToString).AppendLine()
            .AppendFormat("      ,EM.{0}", EmbarcacionMotor.Columnas.HorasActual.ToString).AppendLine()
            .AppendLine("  FROM Reservas R")
            .AppendLine("  LEFT JOIN Embarcaciones E ON E." &
                             Reserva.Columnas.IdEmbarcacion.ToString & " = R." & Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendLine("  LEFT JOIN Camas C ON C." &
                             Cama.Columnas.IdCama.ToString & " = E." & Embarcacion.Columnas.IdCama.ToString)
            .AppendLine("  LEFT JOIN Naves N ON N." &
                             Nave.Columnas.IdNave.ToString & " = C." & Cama.Columnas.IdNave.ToString)
            .AppendFormat("  LEFT JOIN EmbarcacionesMotores EM ON EM.{0} = E.{1} AND EM.{2} = 1",
                              Embarcacion.Columnas.IdEmbarcacion.ToString,
                              EmbarcacionMotor.Columnas.IdEmbarcacion.ToString,
                              EmbarcacionMotor.Columnas.PosicionMotor.ToString).AppendLine()
            .AppendFormat("  LEFT JOIN MarcasMotores MM ON MM.{0} = EM.{1}",
                               MarcaMotor.Columnas.IdMarcaMotor.ToString,
                               EmbarcacionMotor.Columnas.IdMarcaMotor.ToString()).AppendLine()
            .AppendLine(" WHERE R." & Reserva.Columnas.Estado.ToString & " = '" & "BOTADO" & "'")
            .AppendFormat("   AND R.{0} >= '{1}' AND R.{0} < '{2}'", Reserva.Columnas.FechaHoraLlegada.ToString,
                         ObtenerFecha(fechaHoraLlegada, False, False), ObtenerFecha(fechaHoraLlegada.AddDays(1), False, False)).AppendLine()
            ' For an Int16, Nothing is 0, so this filters on any non-zero idNave; unlike
            ' GetParaBotar, a negative value such as -1 adds AND C.IdNave = -1 instead of being
            ' ignored.
            If idNave <> Nothing Then
                .AppendLine("   AND C." & Cama.Columnas.IdNave.ToString & " = " & idNave.ToString)
            End If
            .AppendFormat("   ORDER BY R.{0}", Reserva.Columnas.FechaHoraLlegada.ToString).AppendLine()
        End With
        Dim dt As DataTable = Me.GetDataTable(txt.ToString)
        Dim dtCopia As DataTable
        Dim row As DataRow
        dtCopia = New DataTable
        With dtCopia
            .Columns.Add(Reserva.Columnas.IdReserva.ToString, GetType(Long))
            .Columns.Add(Reserva.Columnas.IdEmbarcacion.ToString, GetType(Long))
            .Columns.Add(Embarcacion.Columnas.CodigoEmbarcacion.ToString, GetType(Long))
            .Columns.Add(Embarcacion.Columnas.NombreEmbarcacion.ToString, GetType(String))
            .Columns.Add(Cama.Columnas.CodigoCama.ToString, GetType(String))
            .Columns.Add(Reserva.Columnas.FechaHoraLlegada.ToString, GetType(DateTime))
            .Columns.Add(Cama.Columnas.IdNave.ToString, GetType(Integer))
            .Columns.Add(Nave.Columnas.CodigoNave.ToString, GetType(String))
            .Columns.Add(Embarcacion.Columnas.Matricula.ToString, GetType(String))
            .Columns.Add(MarcaMotor.Columnas.NombreMarcaMotor.ToString, GetType(String))
            .Columns.Add(EmbarcacionMotor.Columnas.HorasActual.ToString, GetType(Integer))
            For Each drr As DataRow In dt.Rows
                row = dtCopia.NewRow
                row(Reserva.Columnas.IdReserva.ToString) = Long.Parse(drr(Reserva.Columnas.IdReserva.ToString).ToString)
                row(Reserva.Columnas.IdEmbarcacion.ToString) = Long.Parse(drr(Reserva.Columnas.IdEmbarcacion.ToString).ToString)
                row(Embarcacion.Columnas.CodigoEmbarcacion.ToString) = drr(Embarcacion.Columnas.CodigoEmbarcacion.ToString)
                row(Embarcacion.Columnas.NombreEmbarcacion.ToString) = drr(Embarcacion.Columnas.NombreEmbarcacion.ToString).ToString
                row(Cama.Columnas.CodigoCama.ToString) = drr(Cama.Columnas.CodigoCama.ToString).ToString
                row(Reserva.Columnas.FechaHoraLlegada.ToString) = DateTime.Parse(drr(Reserva.Columnas.FechaHoraLlegada.ToString).ToString)
                If Not IsDBNull(drr(Cama.Columnas.IdNave.ToString)) Then
                    row(Cama.Columnas.IdNave.ToString) = Integer.Parse(drr(Cama.Columnas.IdNave.ToString).ToString)
                    row(Nave.Columnas.CodigoNave.ToString) = drr(Nave.Columnas.CodigoNave.ToString).ToString
                Else
                    row(Cama.Columnas.IdNave.ToString) = 0
                    row(Nave.Columnas.CodigoNave.ToString) = String.Empty
                End If
                row(Embarcacion.Columnas.Matricula.ToString) = drr(Embarcacion.Columnas.Matricula.ToString).ToString
                If Not drr(MarcaMotor.Columnas.NombreMarcaMotor.ToString).Equals(DBNull.Value) Then
                    row(MarcaMotor.Columnas.NombreMarcaMotor.ToString) = drr(MarcaMotor.Columnas.NombreMarcaMotor.ToString).ToString
                Else
                    row(MarcaMotor.Columnas.NombreMarcaMotor.ToString) = ""
                End If
                If Not drr(EmbarcacionMotor.Columnas.HorasActual.ToString).Equals(DBNull.Value) Then
                    row(EmbarcacionMotor.Columnas.HorasActual.ToString) = Integer.Parse(drr(EmbarcacionMotor.Columnas.HorasActual.ToString).ToString)
                Else
                    row(EmbarcacionMotor.Columnas.HorasActual.ToString) = 0
                End If
                .Rows.Add(row)
            Next
        End With
        Return dtCopia
    End Function

    ''' <summary>
    ''' Sets a reservation's state and records it in ReservasEstados. For BOTADO it also stamps the
    ''' launch time, the current user and the device and version values; for FINALIZADA it stamps
    ''' the matching izado columns; any other state changes only Estado. IdNave is written only when
    ''' idNave has a value, so Nothing leaves the stored nave unchanged.
    ''' </summary>
    Public Sub ActualizarEstado(ByVal idReserva As Long, ByVal estado As String, ByVal idNave As Integer?,
                                ByVal deviceId As String, ByVal versionCode As String, ByVal versionName As String)
        Dim txt As New System.Text.StringBuilder("")
        With txt
            .AppendLine("UPDATE Reservas SET " & Reserva.Columnas.Estado.ToString & " = '" & If(estado, "").Replace("'", "''") & "'")
            If estado = "BOTADO" Then
                .AppendLine(" , " & Reserva.Columnas.FechaHoraBotada.ToString() & " = '" & Now.ToString("yyyyMMdd HH:mm:ss") & "'")
                .AppendLine(" , " & Reserva.Columnas.UsuarioBotado.ToString() & " = '" & If(Usuario.Actual.Nombre, "").Replace("'", "''") & "'")
                ' The checks run while the text is still being built, before Execute, so a missing
                ' device id or version leaves the reservation untouched and throws
                ' ArgumentNullException naming the parameter; a whitespace-only value counts as
                ' missing.
                If String.IsNullOrWhiteSpace(deviceId) Then
                    Throw New ArgumentNullException("deviceId", String.Format("La identificación de dispositivo no puede ser nula para realizar un BOTADO."))
                End If
                If String.IsNullOrWhiteSpace(versionCode) Then
                    Throw New ArgumentNullException("versionCode", String.Format("La código de versión no puede ser nula para realizar un BOTADO."))
                End If
                If String.IsNullOrWhiteSpace(versionName) Then
                    Throw New ArgumentNullException("versionName", String.Format("La nombre de versión no puede ser nula para realizar un BOTADO."))
                End If
                .AppendFormatLine(" , {0} = '{1}'", Reserva.Columnas.DeviceIdBotado.ToString, deviceId.Replace("'", "''"))
                .AppendFormatLine(" , {0} = '{1}'", Reserva.Columnas.VersionCodeBotado.ToString, versionCode.Replace("'", "''"))
                .AppendFormatLine(" , {0} = '{1}'", Reserva.Columnas.VersionNameBotado.ToString, versionName.Replace("'", "''"))
            ElseIf estado = "FINALIZADA" Then
                .AppendLine(" , " & Reserva.Columnas.FechaHoraIzada.ToString() & " = '" & Now.ToString("yyyyMMdd HH:mm:ss") & "'")
                .AppendLine(" , " & Reserva.Columnas.UsuarioIzado.ToString() & " = '" & If(Usuario.Actual.Nombre, "").Replace("'", "''") & "'")
                If String.IsNullOrWhiteSpace(deviceId) Then
                    Throw New ArgumentNullException("deviceId", String.Format("La identificación de dispositivo no puede ser nula para realizar un IZADO."))
                End If
                If String.IsNullOrWhiteSpace(versionCode) Then
                    Throw New ArgumentNullException("versionCode", String.Format("La código de versión no puede ser nula para realizar un IZADO."))
                End If
                If String.IsNullOrWhiteSpace(versionName) Then
                    Throw New ArgumentNullException("versionName", String.Format("La nombre de versión no puede ser nula para realizar un IZADO."))
                End If
                .AppendFormatLine(" , {0} = '{1}'", Reserva.Columnas.DeviceIdIzado.ToString, deviceId.Replace("'", "''"))
                .AppendFormatLine(" , {0} = '{1}'", Reserva.Columnas.VersionCodeIzado.ToString, versionCode.Replace("'", "''"))
                .AppendFormatLine(" , {0} = '{1}'", Reserva.Columnas.VersionNameIzado.ToString, versionName.Replace("'", "''"))
            End If
            If idNave.HasValue Then
                .AppendLine(" , " & Reserva.Columnas.IdNave.ToString & " = " & idNave.Value.ToString)
            End If
            .AppendLine(" WHERE " & Reserva.Columnas.IdReserva.ToString & " = " & idReserva.ToString)
        End With
        ' The reservation is read back only to get IdCliente for the history row. If idReserva
        ' matches nothing, the UPDATE changes no rows, Rows(0) then throws, and no history row is
        ' added. The history time comes from a later call to Now inside InsertarReservasEstados,
        ' so it is never earlier than FechaHoraBotada or FechaHoraIzada.
        Execute(txt.ToString)
        Dim infRes As DataTable = Reservas_G1(idReserva)
        Dim reservaEstado As New ReservaEstado
        reservaEstado.IdReserva = idReserva
        reservaEstado.Estado = estado
        reservaEstado.IdClienteOperacion = Long.Parse(infRes.Rows(0).Item("IdCliente").ToString)
        reservaEstado.Usuario = Usuario.Actual.Nombre
        InsertarReservasEstados(reservaEstado)
    End Sub

    ''' <summary>
    ''' ''Obtiene las reservas para mostrar en la consulta
    ''' </summary>
    Public Function GetPorRangoFechas(Desde As DateTime, Hasta As DateTime, TipoFecha As String, IdNave As Int32, codigoCliente As Long, codigoEmbarcacion As Long, IdDestino As Short, Estado As List(Of String)) As DataTable

        ' Builds the consultation list: reservations whose departure (TipoFecha SALIDA) or arrival
        ' (any other TipoFecha, Nothing included) lies between Desde and Hasta, both ends
        ' inclusive, ordered by that same date. Desde and Hasta keep their time of day, so passing
        ' midnight as Hasta drops anything later on that day. Every numeric filter is skipped when
        ' it is 0 or less.
        Dim txt As New System.Text.StringBuilder
        With txt
            .Length = 0
            .AppendLine("SELECT R." & Reserva.Columnas.IdReserva.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.IdCliente.ToString)
            .AppendLine("      ,C." & Entidades.Cliente.Columnas.NombreCliente.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendLine("      ,E." & Embarcacion.Columnas.NombreEmbarcacion.ToString)
            .AppendLine("      ,E." & Embarcacion.Columnas.Matricula.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.CantidadPasajeros.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.FechaHoraSalida.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.FechaHoraLlegada.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.IdDestino.ToString)
            .AppendLine("      ,D." & Destino.Columnas.NombreDestino.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.DestinoLibre.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.EsEfectiva.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.Activo.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.Estado.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.FechaAlta.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.UsuarioAlta.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.FechaHoraBotada.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.UsuarioBotado.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.FechaHoraIzada.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.UsuarioIzado.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.DeviceIdBotado.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.DeviceIdIzado.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.VersionCodeBotado.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.VersionCodeIzado.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.VersionNameBotado.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.VersionNameIzado.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.IdNave.ToString)
            .AppendLine("      ,N." & Nave.Columnas.CodigoNave.ToString)
            .AppendLine("      ,C." & Entidades.Cliente.Columnas.NroNavegacionCliente.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.SaldoCtaCte.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.CantidadFactPendientes.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.Semaforo.ToString)
            .AppendLine("  FROM Reservas R")
            .AppendLine("  LEFT JOIN Clientes C ON C." &
                Reserva.Columnas.IdCliente.ToString & " = R." & Reserva.Columnas.IdCliente.ToString)
            .AppendLine("  LEFT JOIN Embarcaciones E ON E." &
                Reserva.Columnas.IdEmbarcacion.ToString & " = R." & Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendLine("  LEFT JOIN Destinos D ON D." &
                Reserva.Columnas.IdDestino.ToString & " = R." & Reserva.Columnas.IdDestino.ToString)
            ' Naves is joined on the reservation's own IdNave here, unlike the mobile queries,
            ' which reach the nave through the boat's cama; the IdNave filter below uses this same
            ' column.
            .AppendLine("  LEFT JOIN Naves N ON N." &
                Nave.Columnas.IdNave.ToString & " = R." & Reserva.Columnas.IdNave.ToString)
            If TipoFecha = "SALIDA" Then
                .AppendLine(" WHERE R." & Reserva.Columnas.FechaHoraSalida.ToString & " >= '" & Desde.ToString("yyyyMMdd HH:mm:ss") & "'")
                .AppendLine("   AND R." & Reserva.Columnas.FechaHoraSalida.ToString & " <= '" & Hasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" WHERE R." & Reserva.Columnas.FechaHoraLlegada.ToString & " >= '" & Desde.ToString("yyyyMMdd HH:mm:ss") & "'")
                .AppendLine("   AND R." & Reserva.Columnas.FechaHoraLlegada.ToString & " <= '" & Hasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If
            ' The client and boat filters compare codes (CodigoCliente, CodigoEmbarcacion) on the
            ' joined rows, not the ids stored in Reservas.
            If codigoCliente > 0 Then
                .AppendLine("   AND C." & Entidades.Cliente.Columnas.CodigoCliente.ToString & " = " & codigoCliente.ToString)
            End If
            If codigoEmbarcacion > 0 Then
                .AppendLine("   AND E." & Embarcacion.Columnas.CodigoEmbarcacion.ToString & " = " & codigoEmbarcacion.ToString)
            End If
            If IdDestino > 0 Then
                .AppendLine("   AND R." & Reserva.Columnas.IdDestino.ToString & " = " & IdDestino.ToString)
            End If
            ' The non-empty entries of Estado become one parenthesised OR group: a list of ACTIVA,
            ' an empty string and BOTADO gives AND (R.Estado = 'ACTIVA' OR R.Estado = 'BOTADO'),
            ' and the parentheses stop the ORs from escaping the earlier AND conditions. An empty
            ' list, or one with only empty strings, adds no state filter, while an Estado of
            ' Nothing makes For Each throw.
            Dim primerVez As Boolean = False
            For Each str As String In Estado
                If Not String.IsNullOrEmpty(str) Then
                    If Not primerVez Then
                        txt.AppendLine(" AND (R." & Reserva.Columnas.Estado.ToString & " = '" & str.Replace("'", "''") & "'")
                        primerVez = True
                    Else
                        txt.AppendLine("   OR R." & Reserva.Columnas.Estado.ToString & " = '" & str.Replace("'", "''") & "'")
                    End If
                End If
            Next
            If primerVez Then
                txt.AppendLine(")")
            End If
            If IdNave > 0 Then
                .AppendLine("   AND R." & Reserva.Columnas.IdNave.ToString & " = " & IdNave.ToString)
            End If
            If TipoFecha = "SALIDA" Then
                .AppendLine("   ORDER BY R." & Reserva.Columnas.FechaHoraSalida.ToString)
            Else
                .AppendLine("   ORDER BY R." & Reserva.Columnas.FechaHoraLlegada.ToString)
            End If

        End With

        Return GetDataTable(txt.ToString)

    End Function

    ''' <summary>
    ''' ''Obtiene las reservas para mostrar en la consulta por rango de fechas
    ''' </summary>
    Public Function GetInfReservasEstados(Desde As DateTime, Hasta As DateTime, TipoFecha As String, IdCliente As Long,
                                           IdEmbarcacion As Long, IdDestino As Short, IdReserva As Long, IdEstado As String) As DataTable
        ' Reports the state history: one row per ReservasEstados entry, joined to its reservation,
        ' that reservation's client, boat and destination, and the client recorded in
        ' IdClienteOperacion, whose name is renamed NombreClienteOperacion. Because the history
        ' table drives the query, a reservation appears once for each state entry it has.
        Dim txt As New System.Text.StringBuilder
        Dim txtOrderBy As String = String.Empty
        With txt
            .Length = 0
            .AppendLine("SELECT R." & Reserva.Columnas.IdReserva.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.IdCliente.ToString)
            .AppendLine("      ,C." & Entidades.Cliente.Columnas.NombreCliente.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendLine("      ,E." & Embarcacion.Columnas.NombreEmbarcacion.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.CantidadPasajeros.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.FechaHoraSalida.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.FechaHoraLlegada.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.IdDestino.ToString)
            .AppendLine("      ,D." & Destino.Columnas.NombreDestino.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.DestinoLibre.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.EsEfectiva.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.Activo.ToString)
            .AppendLine("      ,RE." & ReservaEstado.Columnas.FechaHora.ToString)
            .AppendLine("      ,RE." & ReservaEstado.Columnas.Estado.ToString)
            .AppendLine("      ,RE." & ReservaEstado.Columnas.Usuario.ToString)
            .AppendLine("      ,RE." & ReservaEstado.Columnas.IdClienteOperacion.ToString)
            .AppendLine("      ,CO." & Entidades.Cliente.Columnas.NombreCliente.ToString & " AS " & ReservaEstado.Columnas.NombreClienteOperacion.ToString)
            .AppendLine("  FROM ReservasEstados RE")
            ' The LEFT JOIN keeps history rows whose reservation is missing, but any condition on
            ' an R column, including the SALIDA and LLEGADA date ranges and the optional filters,
            ' removes them again because comparisons with NULL are not true.
            .AppendLine("  LEFT JOIN Reservas R ON R." &
                Reserva.Columnas.IdReserva.ToString & " = RE." & Reserva.Columnas.IdReserva.ToString)
            .AppendLine("  LEFT JOIN Clientes C ON C." &
                Reserva.Columnas.IdCliente.ToString & " = R." & Reserva.Columnas.IdCliente.ToString)
            .AppendLine("  LEFT JOIN Embarcaciones E ON E." &
                Reserva.Columnas.IdEmbarcacion.ToString & " = R." & Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendLine("  LEFT JOIN Destinos D ON D." &
                Reserva.Columnas.IdDestino.ToString & " = R." & Reserva.Columnas.IdDestino.ToString)
            .AppendLine("  LEFT JOIN Clientes CO ON CO." & Entidades.Cliente.Columnas.IdCliente.ToString & " = RE." & ReservaEstado.Columnas.IdClienteOperacion.ToString)
            ' "SALIDA" and "LLEGADA" filter on the reservation's dates; any other value filters on
            ' the time of the history entry. The ORDER BY is held in txtOrderBy so it can follow the
            ' optional filters.
            Select Case TipoFecha
                Case Is = "SALIDA"
                    .AppendLine(" WHERE R." & Reserva.Columnas.FechaHoraSalida.ToString & " >= '" & Desde.ToString("yyyyMMdd HH:mm:ss") & "'")
                    .AppendLine("   AND R." & Reserva.Columnas.FechaHoraSalida.ToString & " <= '" & Hasta.ToString("yyyyMMdd HH:mm:ss") & "'")
                    txtOrderBy = "   ORDER BY R." & Reserva.Columnas.FechaHoraSalida.ToString
                Case Is = "LLEGADA"
                    .AppendLine(" WHERE R." & Reserva.Columnas.FechaHoraLlegada.ToString & " >= '" & Desde.ToString("yyyyMMdd HH:mm:ss") & "'")
                    .AppendLine("   AND R." & Reserva.Columnas.FechaHoraLlegada.ToString & " <= '" & Hasta.ToString("yyyyMMdd HH:mm:ss") & "'")
                    txtOrderBy = "   ORDER BY R." & Reserva.Columnas.FechaHoraLlegada.ToString
                Case Else
                    .AppendLine(" WHERE RE." & ReservaEstado.Columnas.FechaHora.ToString & " >= '" & Desde.ToString("yyyyMMdd HH:mm:ss") & "'")
                    .AppendLine("   AND RE." & ReservaEstado.Columnas.FechaHora.ToString & " <= '" & Hasta.ToString("yyyyMMdd HH:mm:ss") & "'")
                    txtOrderBy = "   ORDER BY RE." & ReservaEstado.Columnas.FechaHora.ToString
            End Select
            ' Each numeric filter is applied only when positive, so 0 means no restriction on that
            ' field.
            If IdReserva > 0 Then
                .AppendLine("  AND R." & Reserva.Columnas.IdReserva.ToString & " = " & IdReserva.ToString)
            End If
            If IdCliente > 0 Then
                .AppendLine("   AND R." & Reserva.Columnas.IdCliente.ToString & " = " & IdCliente.ToString)
            End If
            If IdEmbarcacion > 0 Then
                .AppendLine("   AND R." & Reserva.Columnas.IdEmbarcacion.ToString & " = " & IdEmbarcacion.ToString)
            End If
            If IdDestino > 0 Then
                .AppendLine("   AND R." & Reserva.Columnas.IdDestino.ToString & " = " & IdDestino.ToString)
            End If
            ' IdEstado is compared to the reservation's current Estado, not to RE.Estado, so every
            ' history entry of a reservation now in that state is listed, whatever state each
            ' entry records.
            If Not String.IsNullOrEmpty(IdEstado) Then
                .AppendLine("   AND R." & Reserva.Columnas.Estado.ToString & " = '" & IdEstado.Replace("'", "''") & "'")
            End If
            ' The ORDER BY chosen in the Select Case goes last so that it follows every optional
            ' AND.
            .AppendLine(txtOrderBy)
        End With

        Return GetDataTable(txt.ToString)

    End Function

    ''' <summary>
    ''' ''Obtiene las reservas vencidas (sin izar)
    ''' </summary>
    Public Function GetReservasVencidas(MinutosMargen As Double) As DataTable

        ' Finds reservations still in ALTA or ACTIVA whose arrival time is at least MinutosMargen
        ' minutes in the past by this machine's clock. At 14:00 with a margin of 30 the cutoff is
        ' 13:30, so a reservation due back at 13:30 or earlier is returned. A negative margin
        ' moves the cutoff into the future; Activo is not filtered and only reservation columns
        ' come back.
        Dim txt As New System.Text.StringBuilder
        With txt
            .Length = 0
            .AppendLine("SELECT R." & Reserva.Columnas.IdReserva.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.IdCliente.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.IdEmbarcacion.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.CantidadPasajeros.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.FechaHoraSalida.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.FechaHoraLlegada.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.IdDestino.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.DestinoLibre.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.EsEfectiva.ToString)
            .AppendLine("      ,R." & Reserva.Columnas.Activo.ToString)
            .AppendLine("  FROM Reservas R")
            .AppendLine(" WHERE R." & Reserva.Columnas.FechaHoraLlegada.ToString & " <= '" & DateTime.Now.AddMinutes(-MinutosMargen).ToString("yyyyMMdd HH:mm:ss") & "'")
            .AppendLine("   AND R." & Reserva.Columnas.Estado.ToString & " IN ('ALTA','ACTIVA')")
        End With

        Return GetDataTable(txt.ToString)

    End Function

    ''' <summary>
    ''' Obtiene las patidas
    ''' </summary>
    Public Function GetParaTableroPartidas(fecha As DateTime, idNave As Integer, CantidadBotados As Integer) As DataTable
        ' Builds the departures board for one day and one nave as two halves joined by UNION ALL:
        ' the latest CantidadBotados reservations already in BOTADO, and every reservation still
        ' in ACTIVA. The final ORDER BY sorts the whole union, with Estado DESC putting BOTADO
        ' before ACTIVA because B sorts after A, then by departure time ascending. Orden is an
        ' empty placeholder column in both halves.
        Dim txt As New StringBuilder
        With txt
            .Length = 0
            .AppendLine("SELECT * FROM (")
            ' TOP with the inner ORDER BY ... DESC keeps the most recent BOTADO departures; that
            ' inner order only decides which rows are kept, while the displayed order comes from
            ' the outer ORDER BY. A CantidadBotados of 0 gives TOP(0), leaving only the ACTIVA
            ' rows.
            .AppendLine("SELECT TOP(" & CantidadBotados.ToString & ") E.NombreEmbarcacion")
            .AppendLine("      ,C.IdNave")
            .AppendLine("      ,R.FechaHoraSalida")
            .AppendLine("       ,R.Estado")
            .AppendLine("       ,'' as Orden")
            .AppendLine("  FROM Reservas R")
            .AppendLine("  LEFT JOIN Embarcaciones E ON E.IdEmbarcacion = R.IdEmbarcacion")
            .AppendLine("  LEFT JOIN Camas C ON C.IdCama = E.IdCama")
            .AppendLine(" WHERE R.Estado = 'BOTADO'")
            ' Style 120 renders a datetime as yyyy-mm-dd hh:mi:ss; cutting it to varchar(11)
            ' leaves the date and one space, and SQL Server ignores trailing spaces when comparing
            ' strings, so it equals the yyyy-MM-dd literal built from fecha. The time part of
            ' fecha therefore plays no role.
            .AppendLine("   AND CONVERT(varchar(11), R.FechaHoraSalida, 120) = '" & fecha.ToString("yyyy-MM-dd") & "'")
            ' The nave comes from the boat's cama, so reservations whose boat has no cama carry
            ' NULL here and are left out.
            .AppendLine("   AND C.IdNave = " & idNave.ToString)
            .AppendLine("ORDER BY R.Estado DESC, R.FechaHoraSalida DESC) AS R")
            .AppendLine("UNION ALL")
            .AppendLine("SELECT E.NombreEmbarcacion")
            .AppendLine("      ,C.IdNave")
            .AppendLine("      ,R.FechaHoraSalida")
            .AppendLine("       ,R.Estado")
            .AppendLine("       ,'' as Orden")
            .AppendLine("  FROM Reservas R")
            .AppendLine("  LEFT JOIN Embarcaciones E ON E.IdEmbarcacion = R.IdEmbarcacion")
            .AppendLine("  LEFT JOIN Camas C ON C.IdCama = E.IdCama")
            .AppendLine(" WHERE R.Estado = 'ACTIVA'")
            .AppendLine("   AND CONVERT(varchar(11), R.FechaHoraSalida, 120) = '" & fecha.ToString("yyyy-MM-dd") & "'")
            .AppendLine("   AND C.IdNave = " & idNave.ToString)
            .AppendLine("   ORDER BY R.Estado DESC, R.FechaHoraSalida")
        End With
        Return GetDataTable(txt.ToString)
    End Function

    ''' <summary>
    ''' Counts reservations per boat and weekday over a date range, giving one row per boat with a
    ''' column for each day and a Total. nombreCampo picks which date bounds the range (departure
    ''' for SALIDA, arrival for any other tipoFecha), but the weekday is always taken from
    ''' FechaHoraSalida. When sinBotados is set, every boat matching the filters is also added with
    ''' zero counts, so boats without reservations appear too.
    ''' </summary>
    Public Function GetCantidadBotadosRangoFechaNombreDia(desde As DateTime, hasta As DateTime, tipoFecha As String,
                                                          idNave As Int32, idCliente As Long, idEmbarcacion As Long,
                                                          idDestino As Short, sinBotados As Boolean) As DataTable
        Dim nombreCampo As String = If(tipoFecha = "SALIDA", Reserva.Columnas.FechaHoraSalida.ToString, Reserva.Columnas.FechaHoraLlegada.ToString)
        Dim txt As New StringBuilder
        With txt
            ' DATEFIRST 7 makes Sunday day 1, so DATEPART(dw) gives 1 for Sunday through 7 for
            ' Saturday whatever the session's language; the day columns below rely on that
            ' numbering.
            .AppendLine("SET DATEFIRST 7")
            .AppendLine("SELECT CodigoEmbarcacion")
            .AppendLine("      ,NombreEmbarcacion")
            .AppendLine("      ,Matricula")
            .AppendLine("      ,NombreCategoria")
            .AppendLine("      ,Cama")
            .AppendLine("      ,Sum(Lunes) AS Lunes")
            .AppendLine("      ,Sum(Martes) AS Martes")
            .AppendLine("      ,Sum(Miercoles) AS Miercoles")
            .AppendLine("      ,Sum(Jueves) AS Jueves")
            .AppendLine("      ,Sum(Viernes) AS Viernes")
            .AppendLine("      ,Sum(Sabado) AS Sabado")
            .AppendLine("      ,Sum(Domingo) AS Domingo")
            .AppendLine("      ,Sum(Lunes)+Sum(Martes)+Sum(Miercoles)+Sum(Jueves)+Sum(Viernes)+Sum(Sabado)+Sum(Domingo)  as Total")
            .AppendLine("FROM  (SELECT * FROM")
            .AppendLine("        (SELECT CodigoEmbarcacion")
            .AppendLine("               ,NombreEmbarcacion")
            .AppendLine("               ,Matricula")
            .AppendLine("               ,NombreCategoria")
            .AppendLine("               ,Cama")
            ' PIVOT sums the dia value itself, so each day column holds the day number times the
            ' count, and dividing by the day number gives the count back. Three Tuesday
            ' reservations have dia 3 each, summing to 9, and [3]/3 gives 3. Sunday, numbered 1,
            ' needs no division, and ISNULL turns days with no reservations into 0.
            .AppendLine("               ,IsNull([2]/2, 0) AS 'Lunes'")
            .AppendLine("               ,IsNull([3]/3, 0) AS 'Martes'")
            .AppendLine("               ,IsNull([4]/4, 0) AS 'Miercoles'")
            .AppendLine("               ,IsNull([5]/5, 0) AS 'Jueves'")
            .AppendLine("               ,IsNull([6]/6, 0) AS 'Viernes'")
            .AppendLine("               ,IsNull([7]/7, 0) AS 'Sabado'")
            .AppendLine("               ,IsNull([1], 0) AS 'Domingo'")
            .AppendLine("        FROM  ")
            .AppendLine("                 (SELECT E.CodigoEmbarcacion")
            .AppendLine("                        ,E.NombreEmbarcacion")
            .AppendLine("                        ,E.Matricula")
            .AppendLine("                        ,CTE.NombreCategoriaEmbarcacion AS NombreCategoria")
            .AppendLine("                        ,R.FechaHoraSalida")
            .AppendLine("                        ,R.FechaHoraLlegada")
            .AppendLine("                        ,R.IdReserva")
            .AppendLine("                        ,R.IdCliente")
            .AppendLine("                        ,R.CantidadPasajeros")
            .AppendLine("                        ,R.IdDestino")
            .AppendLine("                        ,R.DestinoLibre")
            ' Apart from dia, every column of this inner select, IdReserva included, becomes a
            ' grouping column of the PIVOT, so it yields one row per reservation; the outer GROUP
            ' BY then adds those rows up per boat.
            .AppendLine("                        ,DATEPART(dw, FechaHoraSalida) AS dia")
            .AppendLine("                        ,Cs.CodigoCama as Cama")
            .AppendLine("                FROM Reservas  R")
            .AppendLine("               INNER JOIN Embarcaciones AS E ON E.IdEmbarcacion = R.IdEmbarcacion")
            .AppendLine("               INNER JOIN Camas As Cs ON E.IdCama=Cs.IdCama")
            .AppendLine("               INNER JOIN Naves AS N ON N.IdNave = Cs.IdNave")
            .AppendLine("               INNER JOIN CategoriasEmbarcaciones CTE ON CTE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
            ' With a client given, the boat must be linked to that client in
            ' EmbarcacionesClientes, and the count then covers every reservation of those boats,
            ' whoever R.IdCliente is.
            If idCliente > 0 Then
                .AppendLine("               INNER JOIN EmbarcacionesClientes AS EC ON EC.IdEmbarcacion = E.IdEmbarcacion")
            End If
            ' Both bounds are inclusive, and the inner joins drop reservations whose boat lacks a
            ' cama, a nave or a category.
            .AppendFormatLine(" WHERE (R.{0} >= '{1}' AND R.{0} <= '{2}')", nombreCampo, Comunes.ObtenerFecha(desde, True, False), Comunes.ObtenerFecha(hasta, True, False))
            If idCliente > 0 Then
                .AppendFormatLine("   AND EC.{0} = {1}", Reserva.Columnas.IdCliente.ToString, idCliente)
            End If
            If idEmbarcacion > 0 Then
                .AppendFormatLine("   AND E.{0} = {1}", Embarcacion.Columnas.IdEmbarcacion.ToString, idEmbarcacion)
            End If
            If idDestino > 0 Then
                .AppendFormatLine("   AND R.{0} = {1}", Reserva.Columnas.IdDestino.ToString, idDestino)
            End If
            If idNave > 0 Then
                .AppendFormatLine("   AND  Cs.{0} = {1}", Cama.Columnas.IdNave.ToString, idNave)
            End If
            .AppendLine("    ) AS Tbl PIVOT (Sum(Dia)   FOR dia IN ([1], [2], [3], [4], [5], [6],[7])) AS pv ) AS tbl")
            ' The zero rows fall into the same group as the boat's counted rows in the outer GROUP
            ' BY, so they add nothing for a boat that has reservations and give a row of zeros for
            ' one that has none. idDestino is not applied to this half.
            If sinBotados Then
                .AppendLine(" UNION ALL")
                .AppendLine("SELECT E.CodigoEmbarcacion")
                .AppendLine("      ,E.NombreEmbarcacion")
                .AppendLine("      ,E.Matricula")
                .AppendLine("      ,CTE.NombreCategoriaEmbarcacion NombreCategoria")
                .AppendLine("      ,CS.CodigoCama Cama")
                .AppendLine("      ,0 AS Lunes")
                .AppendLine("      ,0 AS Martes")
                .AppendLine("      ,0 AS Miercoles")
                .AppendLine("      ,0 AS Jueves")
                .AppendLine("      ,0 AS Viernes")
                .AppendLine("      ,0 AS Sabado")
                .AppendLine("      ,0 AS Domingo")
                .AppendLine("  FROM Embarcaciones AS E")
                .AppendLine(" INNER JOIN Camas As Cs ON Cs.IdCama = E.IdCama")
                .AppendLine(" INNER JOIN Naves AS N ON N.IdNave = Cs.IdNave")
                .AppendLine(" INNER JOIN CategoriasEmbarcaciones CTE ON CTE.IdCategoriaEmbarcacion = E.IdCategoriaEmbarcacion")
                If idCliente > 0 Then
                    .AppendLine(" INNER JOIN EmbarcacionesClientes AS EC ON EC.IdEmbarcacion = E.IdEmbarcacion")
                End If
                .AppendFormatLine(" WHERE 1 = 1")
                If idCliente > 0 Then
                    .AppendFormatLine("   AND EC.{0} = {1}", Reserva.Columnas.IdCliente.ToString, idCliente)
                End If
                If idEmbarcacion > 0 Then
                    .AppendFormatLine("   AND E.{0} = {1}", Embarcacion.Columnas.IdEmbarcacion.ToString, idEmbarcacion)
                End If
                If idNave > 0 Then
                    .AppendFormatLine("   AND  Cs.{0} = {1}", Cama.Columnas.IdNave.ToString, idNave)
                End If
            End If
            ' T wraps both halves, so the outer GROUP BY and the ORDER BY NombreEmbarcacion apply
            ' to the union as a whole.
            .AppendLine(" ) T")
            .AppendLine("    GROUP BY CodigoEmbarcacion, NombreEmbarcacion, Matricula, NombreCategoria, Cama")
            .AppendLine("    ORDER BY NombreEmbarcacion")
        End With

        Return GetDataTable(txt.ToString)

    End Function

End Class
