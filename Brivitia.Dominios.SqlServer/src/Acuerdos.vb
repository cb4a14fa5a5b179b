Imports System.Text
Imports Brivitia.Datos

Public Class Acuerdos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Every value is inlined into one INSERT text. Strings have their single quotes doubled and
    ''' dates go through getSQLFecha. The caller supplies idPromesaDePago, and
    ''' GetProximoCodigoPromesaDePago gives the next free number for the same Cuenta, IdTipoImpuesto
    ''' and IdMunicipio.
    ''' </summary>
    Public Sub Acuerdos_I(idPromesaDePago As Long, FechaCreacion As DateTime, idUsuario As String, _
                          Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer, _
                          patenteVehiculo As String, estado As String, _
                          cantidadCuotas As Short, cantidadPeriodos As Short, _
                          formaVencimiento As String, importetotal As Decimal, tipoPromesa As String, primerVencimiento As DateTime)
        Dim ssql As New StringBuilder("")
        ssql.Length = 0
        With ssql
            .AppendLine("INSERT INTO Acuerdos ")
            .AppendLine("   (")
            .AppendLine("    idPromesaDePago")
            .AppendLine("   ,fechaCreacion")
            .AppendLine("   ,idUsuario")
            .AppendLine("   ,Cuenta")
            .AppendLine("   ,IdTipoImpuesto")
            .AppendLine("   ,IdMunicipio")
            .AppendLine("   ,estado")
            .AppendLine("   ,cantidadCuotas")
            .AppendLine("   ,cantidadPeriodos")
            .AppendLine("   ,formaVencimiento")
            .AppendLine("   ,importeTotal")
            .AppendLine("   ,tipoPromesa")
            .AppendLine("   ,primerVencimiento")
            .AppendLine(" ) VALUES (")
            .AppendFormat("    {0}  ", idPromesaDePago)
            ' getSQLFecha with True keeps the real time, giving the yyyyMMdd HH:mm:ss form inside
            ' quotes.
            .AppendFormat("   ,'{0}'", Me.getSQLFecha(FechaCreacion, True))
            .AppendFormat("   ,'{0}'", Replace(idUsuario, "'", "''"))
            .AppendFormat("   ,{0}", Cuenta.ToString())
            .AppendFormat("   ,{0}", IdTipoImpuesto.ToString())
            .AppendFormat("   ,{0}", IdMunicipio.ToString())
            .AppendFormat("   ,'{0}'", Replace(estado, "'", "''"))
            .AppendFormat("   ,{0}", cantidadCuotas.ToString())
            .AppendFormat("   ,{0}", cantidadPeriodos.ToString())
            .AppendFormat("   ,'{0}'", Replace(formaVencimiento, "'", "''"))
            ' The invariant culture keeps a dot as the decimal separator. An amount of 1234.5 is
            ' written as 1234.5 rather than 1234,5 under a comma-decimal culture, where the comma
            ' would split the VALUES list.
            .AppendFormat("   ,{0}", importetotal.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("   ,'{0}'", Replace(tipoPromesa.ToString(), "'", "''"))
            .AppendFormat("   ,'{0}'", Me.getSQLFecha(primerVencimiento, True))
            .AppendFormat(")")
        End With

        ' Execute runs first, and Sincroniza_I receives the same SQL text and the table name only
        ' after it. If Execute throws, that exception leaves the method before Sincroniza_I is
        ' called.
        Me.Execute(ssql.ToString)

        Me.Sincroniza_I(ssql.ToString, "Acuerdos")

    End Sub

    ''' <summary>
    ''' Only tipoPromesa is written. The other parameters beyond the four key values do not appear
    ''' in the statement.
    ''' </summary>
    Public Sub Acuerdos_U(idPromesaDePago As Long, FechaCreacion As DateTime, idUsuario As String, _
                          Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer, _
                          patenteVehiculo As String, estado As String, _
                          cantidadCuotas As Short, cantidadPeriodos As Short, _
                          formaVencimiento As String, importetotal As Decimal, tipoPromesa As String, primerVencimiento As DateTime)
        Dim ssql As New StringBuilder("")
        ssql.Length = 0
        With ssql
            .AppendLine("UPDATE Acuerdos ")
            .AppendLine("   SET ")
            .AppendFormat("   tipoPromesa = '{0}'", Replace(tipoPromesa.ToString(), "'", "''"))
            ' AppendFormat adds no line end, so the leading space before WHERE is what separates
            ' it from the quoted tipoPromesa value.
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago)
            .AppendFormat("    AND Cuenta = {0}", Cuenta.ToString())
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto.ToString())
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio.ToString)

        End With
        Me.Execute(ssql.ToString)

        Me.Sincroniza_I(ssql.ToString, "Acuerdos")

    End Sub

    ''' <summary>
    ''' Only the reason id is stored, which SelectTexto later joins to MotivosQuiebres for its name.
    ''' Estado is left as it is, and Acuerdos_Q is the method that sets it to QUEBRADA.
    ''' </summary>
    Public Sub setMotivoQuiebre(idPromesaDePago As Long, Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer, idMotivoQuiebre As Long)
        Dim ssql As New StringBuilder("")
        ssql.Length = 0
        With ssql
            .AppendLine("UPDATE Acuerdos ")
            .AppendLine("   SET ")
            .AppendFormat("   idMotivoQuiebre = {0}", idMotivoQuiebre)
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago)
            .AppendFormat("    AND Cuenta = {0}", Cuenta.ToString())
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto.ToString())
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio.ToString)
        End With
        Me.Execute(ssql.ToString)

        Me.Sincroniza_I(ssql.ToString, "Acuerdos")
    End Sub

    ''' <summary>
    ''' Only the Acuerdos row that matches all four key values is deleted. Promise numbers are
    ''' counted per account, so idPromesaDePago alone can match rows of other accounts.
    ''' </summary>
    Public Sub Acuerdos_D(ByVal idPromesaDePago As Long, Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer)

        Dim ssql As New System.Text.StringBuilder("")
        With ssql
            .AppendLine("DELETE FROM Acuerdos ")
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago.ToString)
            .AppendFormat("    AND Cuenta = {0}", Cuenta.ToString())
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto.ToString())
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio.ToString)
        End With
        Me.Execute(ssql.ToString)

        Me.Sincroniza_I(ssql.ToString, "Acuerdos")

    End Sub

    ''' <summary>
    ''' Marks the promise as broken and records the user who did it.
    ''' </summary>
    Public Sub Acuerdos_Q(idPromesaDePago As Long, Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer, idUsuario As String)
        Dim ssql As New StringBuilder("")
        ssql.Length = 0
        With ssql
            .AppendLine("UPDATE Acuerdos ")
            .AppendLine("   SET Estado = 'QUEBRADA'")
            .AppendLine("      ,IdUsuario = '" & Replace(idUsuario, "'", "''") & "'")
            ' A promise already CUMPLIDA is left as it is, while one already QUEBRADA is rewritten
            ' with the new user. A NULL Estado fails the <> test in SQL, so such a row is not
            ' updated.
            .AppendFormat(" WHERE idPromesaDePago = {0} AND estado <> 'CUMPLIDA'", idPromesaDePago)
            .AppendFormat("    AND Cuenta = {0}", Cuenta.ToString())
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto.ToString())
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio.ToString)
        End With
        Me.Execute(ssql.ToString)

        Me.Sincroniza_I(ssql.ToString, "Acuerdos")

    End Sub

    ''' <summary>
    ''' The builder is cleared first, so this must be the first thing written to it. Callers then
    ''' append their WHERE or ORDER BY. The LEFT JOIN keeps promises with no break reason, and
    ''' NombreMotivoQuiebre is NULL for them.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT P.IdPromesaDePago")
            .AppendLine("      ,P.FechaCreacion")
            .AppendLine("      ,P.IdUsuario")
            .AppendLine("      ,P.Cuenta")
            .AppendLine("      ,P.IdTipoImpuesto")
            .AppendLine("      ,P.IdMunicipio")
            .AppendLine("      ,P.Estado")
            .AppendLine("      ,P.CantidadCuotas")
            .AppendLine("      ,P.CantidadPeriodos")
            .AppendLine("      ,P.FormaVencimiento")
            .AppendLine("      ,P.ImporteTotal")
            .AppendLine("      ,P.TipoPromesa")
            .AppendLine("      ,P.PrimerVencimiento")
            .AppendLine("      ,MQ.NombreMotivoQuiebre")
            .AppendLine(" FROM Acuerdos P")
            .AppendLine(" LEFT JOIN MotivosQuiebres MQ ON MQ.IdMotivoQuiebre = P.IdMotivoQuiebre")
        End With
    End Sub

    ''' <summary>
    ''' Newest promises come first. TableName is set so the result carries the name Acuerdos.
    ''' </summary>
    Public Function Acuerdos_GA() As DataTable
        Dim ssql As New StringBuilder("")
        With ssql
            SelectTexto(ssql)
            .AppendLine(" ORDER BY fechaCreacion DESC")
        End With
        Dim dt As DataTable = Me.GetDataTable(ssql.ToString)
        dt.TableName = "Acuerdos"
        Return dt
    End Function

    ''' <summary>
    ''' The date range is inclusive at both ends. Each optional filter is added only when its value
    ''' is given, and each fragment starts with spaces because Append adds no line break.
    ''' </summary>
    Function GetInforme(ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal tipoFecha As String,
                        ByVal idLocalidad As Integer, ByVal idDato As Long, ByVal nombreTenedor As String,
                        ByVal estadoPromesa As String, ByVal idUsuario As String) As DataTable

        Dim ssql As New StringBuilder("")
        With ssql
            .Length = 0
            .AppendLine("SELECT P.IdPromesaDePago")
            .AppendLine("      ,P.FechaCreacion")
            .AppendLine("      ,P.IdUsuario AS UsuarioAltaPromesa")
            .AppendLine("      ,P.Estado")
            .AppendLine("      ,MQ.NombreMotivoQuiebre")
            .AppendLine("      ,P.CantidadCuotas")
            .AppendLine("      ,P.ImporteTotal")
            .AppendLine("      ,T.Titular")
            .AppendLine("      ,P.PrimerVencimiento")
            .AppendLine("      ,T.IdDato")

            .AppendLine(" FROM Acuerdos P")
            .AppendLine(" LEFT JOIN MotivosQuiebres MQ ON MQ.IdMotivoQuiebre = P.IdMotivoQuiebre")
            .AppendLine(" LEFT JOIN Cuentas T ON T.Cuenta = P.Cuenta AND T.IdTipoImpuesto = P.IdTipoImpuesto AND T.IdMunicipio = P.IdMunicipio")

            ' Only the exact text VENCIMIENTO filters by PrimerVencimiento. Any other value,
            ' including Nothing, filters by FechaCreacion.
            If (tipoFecha = "VENCIMIENTO") Then
                .AppendLine(" WHERE P.PrimerVencimiento >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND P.PrimerVencimiento <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" WHERE P.FechaCreacion >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND P.FechaCreacion <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If

            ' This is a substring match, so a user value of ana also matches other ids that
            ' contain it. Percent and underscore in the value still act as LIKE wildcards.
            If Not String.IsNullOrEmpty(idUsuario) Then .Append("   AND P.idUsuario LIKE '%" & Replace(idUsuario, "'", "''") & "%'")

            ' Zero or a negative idDato applies no holder filter. Because T is a LEFT JOIN, this
            ' WHERE condition drops promises that have no matching Cuentas row.
            If idDato > 0 Then
                .AppendLine("   AND T.IdDato = " & idDato.ToString)
            End If

            If Not String.IsNullOrEmpty(estadoPromesa) Then
                ' estadoPromesa must be a complete SQL condition, such as P.Estado = 'ACTIVA',
                ' since it follows AND as it stands. It passes through AppendFormat as the format
                ' string, so a brace in it raises FormatException.
                .AppendFormat("   AND " & estadoPromesa)
            End If

            .AppendFormat(" ORDER BY P.IdPromesaDePago")

        End With

        Dim dt As DataTable = Me.GetDataTable(ssql.ToString)
        dt.TableName = "Informe de Acuerdos"
        Return dt
    End Function


    ''DE DETALLE
    Function GetInformeDetalle(ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal tipoFecha As String,
                        ByVal idUsuario As String, ByVal NroCuota As Integer, ByVal Periodo As String,
                        ByVal estadoCuota As String, ByVal idLocalidad As Long, ByVal tipoPromesa As String) As DataTable

        ' Returns one row per detail instalment. Only the text PAGO filters by FechaPago, and
        ' anything else filters by FechaCuota.
        Dim ssql As New StringBuilder("")
        With ssql
            .Length = 0

            .AppendLine("SELECT L.NombreLocalidad")
            .AppendLine("      ,D.IdPromesaDePago")
            .AppendLine("      ,P.Estado")
            .AppendLine("      ,D.Periodo")
            .AppendLine("      ,D.NumeroCuota")
            .AppendLine("      ,D.idUsuario")
            .AppendLine("      ,D.FechaCuota")
            .AppendLine("      ,D.Importe")
            .AppendLine("      ,D.FechaPago")
            .AppendLine("      ,K.PatenteVehiculo")

            .AppendLine(" FROM AcuerdosDetalle D")
            .AppendLine(" LEFT JOIN Acuerdos P ON P.idPromesaDePago = D.idPromesaDePago ")
            .AppendLine(" LEFT JOIN Datos K ON K.idDato = P.idDato ")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = K.IdLocalidad")
            If (tipoFecha = "PAGO") Then
                .AppendLine(" WHERE D.FechaPago >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaPago <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" WHERE D.FechaCuota>= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaCuota <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If

            ' Unlike GetInforme, the user filter here is an exact match, and it applies to the
            ' user on the detail row, D.idUsuario.
            If Not String.IsNullOrEmpty(idUsuario) Then .Append("   AND D.idUsuario = '" & Replace(idUsuario, "'", "''") & "'")
            If NroCuota > 0 Then .AppendFormat("   AND D.NumeroCuota = " & NroCuota.ToString)
            If Not String.IsNullOrEmpty(Periodo) Then .Append("   AND D.Periodo = '" & Replace(Periodo, "'", "''") & "'")
            If Not String.IsNullOrEmpty(estadoCuota) Then .AppendFormat("   AND " & estadoCuota)

            ' Conditions on P or K in WHERE discard detail rows whose joined Acuerdos or Datos row
            ' is missing, despite the LEFT JOINs.
            If Not String.IsNullOrEmpty(tipoPromesa) Then
                .AppendFormat("   AND P.TipoPromesa = '{0}' ", Replace(tipoPromesa, "'", "''"))
            End If
            ' The test is >= 0, so a locality id of 0 still filters, and callers pass a negative
            ' value to mean every locality. GetInformePeriodo uses > 0 instead.
            If (idLocalidad >= 0) Then
                .AppendFormat("    AND K.idLocalidad = {0} ", idLocalidad)
            End If


            .AppendFormat(" ORDER BY D.IdPromesaDePago, D.NumeroCuota ")
        End With

        Dim dt As DataTable = Me.GetDataTable(ssql.ToString)
        dt.TableName = "Informe de Promesas De Pagos Detalles"
        Return dt
    End Function

    ''' <summary>
    ''' Collapses the detail to one row per promise and instalment number. The filters match those
    ''' of GetInformeDetalle, with an extra exact filter on P.Estado.
    ''' </summary>
    Function GetInformeDetallePorCuota(ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal tipoFecha As String,
                        ByVal idUsuario As String, ByVal NroCuota As Integer, ByVal Periodo As String,
                        ByVal estadoCuota As String, ByVal idLocalidad As Long, ByVal tipoPromesa As String,
                                       ByVal estadoDePromesa As String) As DataTable

        Dim ssql As New StringBuilder("")
        With ssql
            .Length = 0

            .AppendLine("Select L.NombreLocalidad ")
            .AppendLine("      ,D.IdPromesaDePago ")
            .AppendLine("      ,P.Estado ")
            .AppendLine("      ,D.NumeroCuota ")
            ' COUNT skips NULL periods. An instalment 2 that covers three periods of 100 each
            ' gives CantPeriodos 3 and TotalCuota 300.
            .AppendLine("      ,COUNT(D.Periodo) as CantPeriodos ")
            .AppendLine("      ,P.idUsuario ")
            .AppendLine("      ,P.FechaCreacion ")
            .AppendLine("      ,Sum(D.Importe) as TotalCuota ") '// Importe en vez de total cuota (agrego la suma)
            .AppendLine("      ,K.PatenteVehiculo ")
            .AppendLine("      ,P.idDato ")

            .AppendLine(" FROM AcuerdosDetalle D ")
            .AppendLine(" LEFT JOIN Acuerdos P ON P.idPromesaDePago = D.idPromesaDePago  ")
            .AppendLine(" LEFT JOIN Datos K ON K.idDato = P.idDato  ")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = K.IdLocalidad ")

            If (tipoFecha = "PAGO") Then
                .AppendLine(" WHERE D.FechaPago >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaPago <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" WHERE D.FechaCuota>= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaCuota <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If

            If Not String.IsNullOrEmpty(idUsuario) Then .Append("   AND D.idUsuario = '" & Replace(idUsuario, "'", "''") & "'")
            If NroCuota > 0 Then .AppendFormat("   AND D.NumeroCuota = " & NroCuota.ToString)
            If Not String.IsNullOrEmpty(Periodo) Then .Append("   AND D.Periodo = '" & Replace(Periodo, "'", "''") & "'")
            If Not String.IsNullOrEmpty(estadoCuota) Then .AppendFormat("   AND " & estadoCuota)

            If Not String.IsNullOrEmpty(estadoDePromesa) Then
                .AppendFormat("   AND P.Estado = '{0}' ", Replace(estadoDePromesa, "'", "''"))
            End If

            If Not String.IsNullOrEmpty(tipoPromesa) Then
                .AppendFormat("   AND P.TipoPromesa = '{0}' ", Replace(tipoPromesa, "'", "''"))
            End If
            If (idLocalidad >= 0) Then
                .AppendFormat("    AND K.idLocalidad = {0} ", idLocalidad)
            End If


            ' Every column in the SELECT that is not aggregated is listed here, as GROUP BY
            ' requires. Adding a plain column to the SELECT means adding it here as well.
            .AppendFormat("  GROUP BY L.NombreLocalidad, D.IdPromesaDePago, P.Estado, D.NumeroCuota, P.IdUsuario, P.FechaCreacion, K.PatenteVehiculo, P.idDato ")
            .AppendFormat("  ORDER BY D.IdPromesaDePago ")
        End With

        Dim dt As DataTable = Me.GetDataTable(ssql.ToString)
        dt.TableName = "Informe de Promesas De Pagos Detalles"
        Return dt
    End Function

    ''' <summary>
    ''' Produces one row per ACTIVA promise, with its matching periods joined into a single text
    ''' column. Here NroCuota is a string matched with LIKE, not an integer compared exactly.
    ''' </summary>
    Function GetInformePeriodo(ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal tipoFecha As String,
                        ByVal idUsuario As String, ByVal NroCuota As String, ByVal Periodo As String,
                        ByVal estadoCuota As String, ByVal idLocalidad As Long, ByVal tipoPromesa As String) As DataTable


        Dim ssql As New StringBuilder("")
        With ssql
            .Length = 0

            .AppendLine(" SELECT S.PatenteVehiculo AS Patente, S.Titular, S.Periodos, S.NombreLocalidad AS Localidad, S.IdPromesaDePago, S.IdDato ")
            .AppendLine(" FROM (")
            .AppendLine("    SELECT ")
            .AppendLine("       P.PatenteVehiculo, K.Titular,  L.NombreLocalidad,  P.idPromesaDePago, P.idDato, ")
            ' The correlated subquery with FOR XML PATH('') joins the periods into one string.
            ' Because the column is unnamed, no XML tags appear, so periods A and B give A, B,
            ' with a trailing comma and space. XML special characters such as & come out
            ' entity-encoded.
            .AppendLine("       (SELECT CAST(D.Periodo + ', ' AS VARCHAR(MAX)) ")
            .AppendLine("          FROM AcuerdosDetalle D")
            .AppendLine("          WHERE (")
            .AppendLine("              D.IdPromesaDePago = P.IdPromesaDePago ")

            If (tipoFecha = "PAGO") Then
                .AppendLine(" AND  D.FechaPago >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaPago <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" AND  D.FechaCuota>= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaCuota <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If

            ' These detail filters sit inside the subquery. They narrow which periods are listed,
            ' not which promises are read.
            If Not String.IsNullOrEmpty(idUsuario) Then .Append("   AND D.idUsuario LIKE '%" & Replace(idUsuario, "'", "''") & "%'")
            If Not String.IsNullOrEmpty(NroCuota) Then .Append("   AND D.NumeroCuota LIKE '%" & Replace(NroCuota, "'", "''") & "%'")
            If Not String.IsNullOrEmpty(Periodo) Then .Append("   AND D.Periodo LIKE '%" & Replace(Periodo, "'", "''") & "%'")
            If Not String.IsNullOrEmpty(estadoCuota) Then .AppendFormat("   AND " & estadoCuota)

            .AppendLine("           )")
            .AppendLine("          FOR XML PATH ('')")
            .AppendLine("       ) AS Periodos")
            .AppendLine("    FROM Acuerdos P ")
            .AppendLine("    LEFT JOIN Datos K ON")
            .AppendLine("       K.IdDato = P.IdDato")
            .AppendLine("    LEFT JOIN Localidades L ON ")
            .AppendLine("       K.IdLocalidad = L.IdLocalidad ")
            .AppendLine("    WHERE ")
            ' Only ACTIVA promises are considered, whatever the other arguments.
            .AppendLine("       P.Estado = 'ACTIVA' ")

            If Not String.IsNullOrEmpty(tipoPromesa) Then
                .AppendFormat("   AND P.TipoPromesa = '{0}' ", Replace(tipoPromesa, "'", "''"))
            End If

            ' Here only a positive locality id filters. Zero or below means every locality.
            If (idLocalidad > 0) Then
                .AppendFormat("       AND K.idLocalidad = {0} ", idLocalidad)
            End If

            .AppendLine(" ) S ")
            ' A promise with no detail row passing the filters gets NULL from the subquery and is
            ' dropped here.
            .AppendLine(" WHERE NOT S.Periodos IS NULL")
            .AppendLine(" ORDER BY S.NombreLocalidad, S.PatenteVehiculo")
        End With

        Dim dt As DataTable = Me.GetDataTable(ssql.ToString)
        dt.TableName = "Informe de Promesas De Pagos Detalles"
        Return dt
    End Function

    ''' <summary>
    ''' All four key values are needed because promise numbers are counted separately for each
    ''' Cuenta, IdTipoImpuesto and IdMunicipio.
    ''' </summary>
    Function Acuerdos_G1(IdPromesaDePago As Long, Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer, idUsuario As String) As DataTable
        Dim ssql As New StringBuilder("")

        With ssql
            SelectTexto(ssql)
            .AppendLine(" WHERE idPromesaDePago  = " & IdPromesaDePago.ToString)
            .AppendFormat("    AND Cuenta = {0}", Cuenta.ToString())
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto.ToString())
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio.ToString)
        End With

        Return Me.GetDataTable(ssql.ToString)
    End Function

    ''' <summary>
    ''' columna is placed in the SQL as it stands, so it must name a column this SELECT can resolve,
    ''' such as P.Estado. valor has its quotes doubled, and its percent or underscore still act as
    ''' wildcards.
    ''' </summary>
    Function Buscar(columna As String, valor As String) As DataTable
        Dim ssql As New StringBuilder("")
        With ssql
            SelectTexto(ssql)
            .AppendLine(" WHERE " & columna & " LIKE '%" & Replace(valor, "'", "''") & "%'")
        End With
        Dim dt As DataTable = Me.GetDataTable(ssql.ToString)
        Return dt
    End Function

    ''' <summary>
    ''' Numbering is per account: the highest promise number among rows with the same Cuenta,
    ''' IdTipoImpuesto and IdMunicipio.
    ''' </summary>
    Function GetUltimoCodigoPromesaDePago(Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer) As Long
        Dim ssql As New StringBuilder("")
        With ssql
            .AppendLine("SELECT MAX(idPromesaDePago) maximo FROM Acuerdos")
            .AppendFormat("    WHERE Cuenta = {0}", Cuenta.ToString)
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto.ToString)
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio.ToString)
        End With
        Dim dt As DataTable = Me.GetDataTable(ssql.ToString)

        Dim retVal As Long
        ' MAX always returns one row, and that row holds NULL when the account has no promises.
        ' NULL reads as empty text, so the result is 0. Ids 1, 2 and 3 give 3.
        If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            retVal = Long.Parse(dt.Rows(0)("maximo").ToString)
        Else
            retVal = 0
        End If
        Return retVal
    End Function

    ''' <summary>
    ''' Among several ACTIVA promises of the account, the highest number is returned.
    ''' </summary>
    Function GetPromesaActiva(Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer) As Long
        Dim ssql As New StringBuilder("")
        With ssql
            .AppendLine("SELECT MAX(idPromesaDePago) maximo FROM Acuerdos WHERE Cuenta = " & Cuenta & " AND Estado = 'ACTIVA' ")
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto.ToString)
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio.ToString)
        End With
        Dim dt As DataTable = Me.GetDataTable(ssql.ToString)

        Dim retVal As Long
        If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            retVal = Long.Parse(dt.Rows(0)("maximo").ToString)
        Else
            ' The value -1 means the account has no active promise. It differs from the 0 of
            ' GetUltimoCodigoPromesaDePago, because 0 can be read as a number.
            retVal = -1
        End If
        Return retVal
    End Function

    Function GetTipoPromesaActiva(Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer) As String
        Dim ssql As New StringBuilder("")
        ssql.AppendFormat("SELECT TipoPromesa FROM Acuerdos WHERE Cuenta = {0} AND IdTipoImpuesto = {1} AND IdMunicipio = {2} AND Estado = 'ACTIVA' ", Cuenta, IdTipoImpuesto, IdMunicipio)
        Dim dt As DataTable = Me.GetDataTable(ssql.ToString)

        Dim retVal As String

        ' With several ACTIVA rows, there is no ORDER BY, so which row comes first is not fixed.
        ' No row or a NULL type gives an empty string.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("TipoPromesa").ToString) Then
            retVal = dt.Rows(0)("TipoPromesa").ToString
        Else
            retVal = ""
        End If

        Return retVal
    End Function

    ''' <summary>
    ''' Gives the next free promise number for the account: existing numbers up to 3 give 4, and an
    ''' account with none gives 1.
    ''' </summary>
    Function GetProximoCodigoPromesaDePago(Cuenta As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer) As Long
        Dim ret As Long = Me.GetUltimoCodigoPromesaDePago(Cuenta, IdTipoImpuesto, IdMunicipio)
        Dim proximo As Long = 0
        ' ret is a Long, a value type, so IsNothing is False and the addition always runs.
        If Not IsNothing(ret) Then
            proximo = ret + 1
        End If
        Return proximo
    End Function

    ''' <summary>
    ''' Builds the unseparated yyyyMMdd HH:mm:ss text, which SQL Server reads the same way under any
    ''' language or date-format setting. Each part is zero-padded to a fixed width.
    ''' </summary>
    Function getSQLFecha(ByVal fecha As DateTime, ByVal traerHoraReal As Boolean) As String
        Dim ssql As New StringBuilder("")
        With ssql
            .Append(fecha.Year.ToString("0000"))
            .Append(fecha.Month.ToString("00"))
            .Append(fecha.Day.ToString("00"))
            If traerHoraReal Then
                .Append(" ")
                ' DateTime.Hour runs from 0 to 23, so the result is a 24-hour time with no AM/PM
                ' marker.
                .Append(fecha.Hour.ToString("00"))
                .Append(":")
                .Append(fecha.Minute.ToString("00"))
                .Append(":")
                .Append(fecha.Second.ToString("00"))
            Else
                ' With traerHoraReal False, the time is always midnight, so the value marks the
                ' start of that day.
                .Append(" 00:00:00")
            End If
        End With
        Return ssql.ToString
    End Function

    'obtiene el vencimiento de un periodo determminado (necesito para setear el vencimiento del adicional)
    Function GetVencimiento(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal periodo As String) As DateTime
        ' Looks up the due date of one period in the account's ACTIVA promise. The period text is
        ' compared exactly, after its quotes are doubled.
        Dim ssql As New StringBuilder("")
        ssql.AppendLine(" Select D.FechaCuota AS Vencimiento ")
        ssql.AppendLine(" FROM AcuerdosDetalle D ")
        ssql.AppendLine(" LEFT JOIN Acuerdos P ON ")
        ssql.AppendLine("          P.IdPromesaDePago = D.IdPromesaDePago ")
        ssql.AppendLine("          WHERE ")
        ssql.AppendLine(" P.Estado = 'ACTIVA' ")
        ssql.AppendFormat(" AND P.Cuenta = {0} ", Cuenta)
        ssql.AppendFormat("   AND P.IdTipoImpuesto = {0}", IdTipoImpuesto.ToString)
        ssql.AppendFormat("   AND P.IdMunicipio = {0}", IdMunicipio.ToString)
        ssql.AppendFormat(" AND D.Periodo = '{0}' ", Replace(periodo, "'", "''"))

        Dim dt As DataTable = Me.GetDataTable(ssql.ToString)
        Dim retVal As DateTime
        ' With several matching rows, only the first one is read. A row with a NULL date leaves
        ' retVal at its default.
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("Vencimiento").ToString) Then
                retVal = DateTime.Parse(dt.Rows(0)("Vencimiento").ToString)
            End If
        Else
            ' Nothing for a DateTime is DateTime.MinValue. Callers detect "no due date" by
            ' comparing with MinValue, both here and in the NULL case.
            retVal = Nothing
        End If

        Return retVal
    End Function

End Class
