''' <summary>
''' Builds SQL Server statements as text for the payment promises in PromesasDePagos and their
''' installment rows in PromesasDePagosDetalles, and runs them through Execute and GetDataTable from
''' Comunes. Each write method (insert, update, delete, break reason, marking as QUEBRADA) first
''' runs its statement and then hands the same SQL text, with the table name, to Sincroniza_I. Most
''' text values pass through EscaparSQL and dates through getSQLFecha or a yyyyMMdd HH:mm:ss format
''' before being spliced in. The plain queries share the column list that SelectTexto writes. The
''' report methods build their own joins to Datos and Localidades and add a WHERE condition only for
''' each filter that is given.
''' </summary>
Public Class PromesasDePagos
    Inherits Comunes

    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts one promise with the id supplied by the caller, since nothing here generates it;
    ''' GetProximoCodigoPromesaDePago gives MAX+1 for that purpose. Both dates keep their time of
    ''' day because getSQLFecha is called with True. A Nothing string becomes an empty '' value
    ''' rather than NULL, because EscaparSQL returns Nothing and AppendFormat writes that as empty.
    ''' tipoPromesa must not be Nothing, since ToString is called on it.
    ''' </summary>
    Public Sub PromesasDePagos_I(ByVal idPromesaDePago As Long, ByVal FechaCreacion As Date, ByVal idUsuario As String, ByVal IdDato As Long, ByVal patenteVehiculo As String, ByVal estado As String, ByVal cantidadCuotas As Short, ByVal cantidadPeriodos As Short, ByVal formaVencimiento As String, ByVal importetotal As Decimal, ByVal tipoPromesa As String, ByVal primerVencimiento As Date)
        Dim st As New System.Text.StringBuilder("")

        st.Length = 0
        With st
            .AppendLine("INSERT INTO PromesasDePagos ")
            .AppendLine("   (")
            .AppendLine("    idPromesaDePago")
            .AppendLine("   ,fechaCreacion")
            .AppendLine("   ,idUsuario")
            .AppendLine("   ,IdDato")
            .AppendLine("   ,patenteVehiculo")
            .AppendLine("   ,estado")
            .AppendLine("   ,cantidadCuotas")
            .AppendLine("   ,cantidadPeriodos")
            .AppendLine("   ,formaVencimiento")
            .AppendLine("   ,importeTotal")
            .AppendLine("   ,tipoPromesa")
            .AppendLine("   ,primerVencimiento")
            .AppendLine(" ) VALUES (")
            .AppendFormat("    {0}  ", idPromesaDePago)
            .AppendFormat("   ,'{0}'", getSQLFecha(FechaCreacion, True))
            .AppendFormat("   ,'{0}'", EscaparSQL(idUsuario))
            .AppendFormat("   ,{0}", IdDato.ToString)
            .AppendFormat("   ,'{0}'", EscaparSQL(patenteVehiculo))
            .AppendFormat("   ,'{0}'", EscaparSQL(estado))
            .AppendFormat("   ,{0}", cantidadCuotas.ToString)
            .AppendFormat("   ,{0}", cantidadPeriodos.ToString)
            .AppendFormat("   ,'{0}'", EscaparSQL(formaVencimiento))
            ' InvariantCulture keeps a point as the decimal separator, so 1234.5 is written as
            ' 1234.5. Under a culture with a decimal comma it would be written as 1234,5, and the
            ' comma would split it into two entries of the VALUES list.
            .AppendFormat("   ,{0}", importetotal.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("   ,'{0}'", EscaparSQL(tipoPromesa.ToString))
            .AppendFormat("   ,'{0}'", getSQLFecha(primerVencimiento, True))
            .AppendFormat(")")
        End With

        Me.Execute(st.ToString)

        Me.Sincroniza_I(st.ToString, "PromesasDePagos")
    End Sub

    ''' <summary>
    ''' Rewrites every column except the id on the row whose idPromesaDePago matches, so callers
    ''' must pass all values and not only the changed ones. idMotivoQuiebre is left as it is; only
    ''' setMotivoQuiebre sets it. An id with no row changes nothing.
    ''' </summary>
    Public Sub PromesasDePagos_U(ByVal idPromesaDePago As Long, ByVal FechaCreacion As Date, ByVal idUsuario As String, ByVal IdDato As Long, ByVal patenteVehiculo As String, ByVal estado As String, ByVal cantidadCuotas As Short, ByVal cantidadPeriodos As Short, ByVal formaVencimiento As String, ByVal importetotal As Decimal, ByVal tipoPromesa As String, ByVal primerVencimiento As Date)
        Dim st As New System.Text.StringBuilder("")

        st.Length = 0
        With st
            .AppendLine("UPDATE PromesasDePagos ")
            .AppendLine("   SET ")
            ' AppendFormat adds no line break, so all the SET assignments end up on one line; the
            ' leading spaces and commas keep them apart.
            .AppendFormat("   fechaCreacion = '{0}'", getSQLFecha(FechaCreacion, True))
            .AppendFormat("   ,idUsuario = '{0}'", EscaparSQL(idUsuario))
            .AppendFormat("   ,IdDato = {0}", IdDato.ToString)
            .AppendFormat("   ,patenteVehiculo = '{0}'", EscaparSQL(patenteVehiculo))
            .AppendFormat("   ,estado = '{0}'", EscaparSQL(estado))
            .AppendFormat("   ,cantidadCuotas = {0}", cantidadCuotas.ToString)
            .AppendFormat("   ,cantidadPeriodos = {0}", cantidadPeriodos.ToString)
            .AppendFormat("   ,formaVencimiento = '{0}'", EscaparSQL(formaVencimiento))
            .AppendFormat("   ,importeTotal = {0}", importetotal.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("   ,tipoPromesa = '{0}'", EscaparSQL(tipoPromesa.ToString))
            .AppendFormat("   ,primerVencimiento = '{0}'", getSQLFecha(primerVencimiento, True))
            ' The space before WHERE separates it from the last assignment, which ends without a
            ' line break.
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago)
        End With

        Me.Execute(st.ToString)

        Me.Sincroniza_I(st.ToString, "PromesasDePagos")
    End Sub

    ''' <summary>
    ''' Stores only the break reason and leaves Estado unchanged, since PromesasDePagos_Q is what
    ''' sets QUEBRADA. SelectTexto joins this id to MotivosQuiebres to show NombreMotivoQuiebre.
    ''' </summary>
    Public Sub setMotivoQuiebre(ByVal idPromesaDePago As Long, ByVal idMotivoQuiebre As Long)
        Dim st As New System.Text.StringBuilder("")

        st.Length = 0
        With st
            .AppendLine("UPDATE PromesasDePagos ")
            .AppendLine("   SET ")
            .AppendFormat("   idMotivoQuiebre = {0}", idMotivoQuiebre)
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago)
        End With

        Me.Execute(st.ToString)

        Me.Sincroniza_I(st.ToString, "PromesasDePagos")
    End Sub

    ''' <summary>
    ''' Deletes only the header row in PromesasDePagos; nothing in this method touches
    ''' PromesasDePagosDetalles.
    ''' </summary>
    Public Sub PromesasDePagos_D(ByVal idPromesaDePago As Long)
        Dim st As New System.Text.StringBuilder("")

        With st
            .AppendLine("DELETE FROM PromesasDePagos ")
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago.ToString)
        End With

        Me.Execute(st.ToString)

        Me.Sincroniza_I(st.ToString, "PromesasDePagos")
    End Sub

    ''' <summary>
    ''' Sets the state to QUEBRADA and records idUsuario as the row's user, which overwrites the
    ''' user stored at creation. A CUMPLIDA promise is excluded by the WHERE, so that update affects
    ''' no row. Any other state, including an existing QUEBRADA, is overwritten.
    ''' </summary>
    Public Sub PromesasDePagos_Q(ByVal idPromesaDePago As Long, ByVal idUsuario As String)
        Dim st As New System.Text.StringBuilder("")

        st.Length = 0
        With st
            .AppendLine("UPDATE PromesasDePagos ")
            .AppendLine("   SET Estado = 'QUEBRADA'")
            .AppendLine("      ,IdUsuario = '" & EscaparSQL(idUsuario) & "'")
            .AppendFormat(" WHERE idPromesaDePago = {0} AND estado <> 'CUMPLIDA'", idPromesaDePago)
        End With

        Me.Execute(st.ToString)

        Me.Sincroniza_I(st.ToString, "PromesasDePagos")
    End Sub
    ''' <summary>
    ''' Clears stb and then writes the shared SELECT with its joins, so anything appended before the
    ''' call is lost. Callers must call it first and add WHERE or ORDER BY afterwards. The LEFT JOIN
    ''' keeps promises that have no break reason, and for those NombreMotivoQuiebre comes back NULL.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT P.IdPromesaDePago")
            .AppendLine("      ,P.FechaCreacion")
            .AppendLine("      ,P.IdUsuario")
            .AppendLine("      ,P.IdDato")
            .AppendLine("      ,P.PatenteVehiculo")
            .AppendLine("      ,P.Estado")
            .AppendLine("      ,P.CantidadCuotas")
            .AppendLine("      ,P.CantidadPeriodos")
            .AppendLine("      ,P.FormaVencimiento")
            .AppendLine("      ,P.ImporteTotal")
            .AppendLine("      ,P.TipoPromesa")
            .AppendLine("      ,P.PrimerVencimiento")
            .AppendLine("      ,MQ.NombreMotivoQuiebre")
            .AppendLine(" FROM PromesasDePagos P")
            .AppendLine(" LEFT JOIN MotivosQuiebres MQ ON MQ.IdMotivoQuiebre = P.IdMotivoQuiebre")
        End With
    End Sub


    ''' <summary>
    ''' Returns every promise with the newest creation date first, in a table named PromesasDePagos.
    ''' </summary>
    Public Function PromesasDePagos_GA() As DataTable
        Dim st As New System.Text.StringBuilder("")

        With st
            SelectTexto(st)
            .AppendLine(" ORDER BY fechaCreacion DESC")
        End With

        Dim dt As DataTable = Me.GetDataTable(st.ToString)
        dt.TableName = "PromesasDePagos"

        Return dt
    End Function

    ''' <summary>
    ''' Reports promises joined to their Datos row and break reason. The date range is inclusive at
    ''' both ends and compares the full time, so a fechaHasta at 00:00:00 leaves out rows later on
    ''' that same day. idLocalidad and idDato filter only when above zero, and each empty string
    ''' skips its filter.
    ''' </summary>
    Public Function GetInforme(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal tipoFecha As String, ByVal idLocalidad As Integer, ByVal idDato As Long, ByVal nombreTenedor As String, estadoPromesa As String, ByVal idUsuario As String) As DataTable
        Dim st As New System.Text.StringBuilder("")

        With st
            .Length = 0
            .AppendLine("SELECT P.IdPromesaDePago")
            .AppendLine("      ,P.FechaCreacion")
            .AppendLine("      ,P.IdUsuario AS UsuarioAltaPromesa")
            .AppendLine("      ,T.PatenteVehiculo")
            .AppendLine("      ,P.Estado")
            .AppendLine("      ,MQ.NombreMotivoQuiebre")
            .AppendLine("      ,P.CantidadCuotas")
            .AppendLine("      ,P.ImporteTotal")
            .AppendLine("      ,T.Titular")
            .AppendLine("      ,T.MarcaVehiculo")
            .AppendLine("      ,T.AnioVehiculo")
            .AppendLine("      ,T.Titular2 AS Tenedor")
            .AppendLine("      ,P.PrimerVencimiento")
            .AppendLine("      ,T.IdDato")
            .AppendLine(" FROM PromesasDePagos P")
            .AppendLine(" LEFT JOIN MotivosQuiebres MQ ON MQ.IdMotivoQuiebre = P.IdMotivoQuiebre")
            .AppendLine(" LEFT JOIN Datos T ON T.IdDato = P.IdDato")

            ' Only the exact text VENCIMIENTO filters on PrimerVencimiento; any other tipoFecha,
            ' including Nothing, filters on FechaCreacion.
            If tipoFecha = "VENCIMIENTO" Then
                .AppendLine(" WHERE P.PrimerVencimiento >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND P.PrimerVencimiento <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" WHERE P.FechaCreacion >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND P.FechaCreacion <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If


            ' The user matches as a substring through LIKE, whereas nombreTenedor further down
            ' must equal Titular2 exactly.
            If Not String.IsNullOrEmpty(idUsuario) Then
                .AppendFormat("   AND P.idUsuario LIKE '%" + EscaparSQL(idUsuario) + "%'")
            End If

            ' Datos is LEFT JOINed, so a promise without a Datos row has a NULL IdLocalidad and
            ' drops out once this filter applies.
            If idLocalidad > 0 Then
                .AppendLine("   AND T.IdLocalidad = " & idLocalidad.ToString)
            End If

            If idDato > 0 Then
                .AppendLine("   AND T.IdDato = " & idDato.ToString)
            End If

            If Not String.IsNullOrEmpty(nombreTenedor) Then
                .AppendFormat("   AND T.Titular2 = '" + EscaparSQL(nombreTenedor) + "'")
            End If

            ' estadoPromesa is appended after AND as a complete SQL condition rather than as a
            ' value, so the caller writes the column, the operator and any quotes.
            If Not String.IsNullOrEmpty(estadoPromesa) Then
                .AppendFormat("   AND " + estadoPromesa)
            End If

            .AppendFormat(" ORDER BY T.PatenteVehiculo, P.IdPromesaDePago")

        End With

        Dim dt As DataTable = Me.GetDataTable(st.ToString)
        dt.TableName = "Informe de Promesas De Pago"

        Return dt
    End Function

    ''' <summary>
    ''' Returns one row per installment detail, with its promise state, locality and plate. A
    ''' tipoFecha of PAGO filters on FechaPago and anything else filters on FechaCuota. NroCuota
    ''' filters only above zero, and each string filters only when it is not empty.
    ''' </summary>
    Public Function GetInformeDetalle(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal tipoFecha As String, ByVal idUsuario As String, ByVal NroCuota As Integer, ByVal Periodo As String, ByVal estadoCuota As String, ByVal idLocalidad As Long, ByVal tipoPromesa As String) As DataTable
        Dim st As New System.Text.StringBuilder("")

        With st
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
            .AppendLine(" FROM PromesasDePagosDetalles D")
            .AppendLine(" LEFT JOIN PromesasDePagos P ON P.idPromesaDePago = D.idPromesaDePago ")
            .AppendLine(" LEFT JOIN Datos K ON K.idDato = P.idDato ")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = K.IdLocalidad")


            If tipoFecha = "PAGO" Then
                .AppendLine(" WHERE D.FechaPago >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaPago <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" WHERE D.FechaCuota>= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaCuota <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If

            If Not String.IsNullOrEmpty(idUsuario) Then
                .AppendFormat("   AND D.idUsuario = '" + EscaparSQL(idUsuario) + "'")
            End If

            If NroCuota > 0 Then
                .AppendFormat("   AND D.NumeroCuota = " + NroCuota.ToString)
            End If


            If Not String.IsNullOrEmpty(Periodo) Then
                .AppendFormat("   AND D.Periodo = '" + EscaparSQL(Periodo) + "'")
            End If

            ' Like estadoPromesa in GetInforme, estadoCuota is a ready SQL condition placed after
            ' AND exactly as written.
            If Not String.IsNullOrEmpty(estadoCuota) Then
                .AppendFormat("   AND " + estadoCuota)
            End If

            If Not String.IsNullOrEmpty(tipoPromesa) Then
                .AppendFormat("   AND P.TipoPromesa = '{0}' ", EscaparSQL(tipoPromesa))
            End If

            ' Unlike in GetInforme, zero is a real filter here: idLocalidad 0 keeps only locality
            ' 0, and only a negative value drops the condition.
            If idLocalidad >= 0 Then
                .AppendFormat("    AND K.idLocalidad = {0} ", idLocalidad)
            End If

            .AppendFormat(" ORDER BY D.IdPromesaDePago, D.NumeroCuota ")
        End With

        Dim dt As DataTable = Me.GetDataTable(st.ToString)
        dt.TableName = "Informe de Promesas De Pagos Detalles"

        Return dt
    End Function

    ''' <summary>
    ''' Groups the same filtered detail rows by promise and installment number, where CantPeriodos
    ''' counts the period rows and TotalCuota adds up their amounts. For example, installment 2 with
    ''' three detail rows of 100 each gives one row with CantPeriodos 3 and TotalCuota 300. The user
    ''' filter checks D.idUsuario, while the output shows the promise's P.idUsuario.
    ''' </summary>
    Public Function GetInformeDetallePorCuota(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal tipoFecha As String, ByVal idUsuario As String, ByVal NroCuota As Integer, ByVal Periodo As String, ByVal estadoCuota As String, ByVal idLocalidad As Long, ByVal tipoPromesa As String, ByVal estadoDePromesa As String) As DataTable
        Dim st As New System.Text.StringBuilder("")

        With st
            .Length = 0
            .AppendLine("Select L.NombreLocalidad ")
            .AppendLine("      ,D.IdPromesaDePago ")
            .AppendLine("      ,P.Estado ")
            .AppendLine("      ,D.NumeroCuota ")
            .AppendLine("      ,COUNT(D.Periodo) as CantPeriodos ")
            .AppendLine("      ,P.idUsuario ")
            .AppendLine("      ,P.FechaCreacion ")
            .AppendLine("      ,Sum(D.Importe) as TotalCuota ")
            .AppendLine("      ,K.PatenteVehiculo ")
            .AppendLine("      ,P.idDato ")
            .AppendLine(" FROM PromesasDePagosDetalles D ")
            .AppendLine(" LEFT JOIN PromesasDePagos P ON P.idPromesaDePago = D.idPromesaDePago  ")
            .AppendLine(" LEFT JOIN Datos K ON K.idDato = P.idDato  ")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = K.IdLocalidad ")

            If tipoFecha = "PAGO" Then
                .AppendLine(" WHERE D.FechaPago >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaPago <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" WHERE D.FechaCuota>= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaCuota <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If

            If Not String.IsNullOrEmpty(idUsuario) Then
                .AppendFormat("   AND D.idUsuario = '" + EscaparSQL(idUsuario) + "'")
            End If

            If NroCuota > 0 Then
                .AppendFormat("   AND D.NumeroCuota = " + NroCuota.ToString)
            End If


            If Not String.IsNullOrEmpty(Periodo) Then
                .AppendFormat("   AND D.Periodo = '" + EscaparSQL(Periodo) + "'")
            End If

            If Not String.IsNullOrEmpty(estadoCuota) Then
                .AppendFormat("   AND " + estadoCuota)
            End If
            ' Unlike estadoCuota, estadoDePromesa is a plain value compared against P.Estado.
            If Not String.IsNullOrEmpty(estadoDePromesa) Then
                .AppendFormat("   AND P.Estado = '{0}' ", EscaparSQL(estadoDePromesa))
            End If

            If Not String.IsNullOrEmpty(tipoPromesa) Then
                .AppendFormat("   AND P.TipoPromesa = '{0}' ", EscaparSQL(tipoPromesa))
            End If
            If idLocalidad >= 0 Then
                .AppendFormat("    AND K.idLocalidad = {0} ", idLocalidad)
            End If
            ' Every non-aggregated column of the SELECT must be listed here; a column added above
            ' without being added here makes SQL Server reject the query.
            .AppendFormat("  GROUP BY L.NombreLocalidad, D.IdPromesaDePago, P.Estado, D.NumeroCuota, P.IdUsuario, P.FechaCreacion, K.PatenteVehiculo, P.idDato ")
            .AppendFormat("  ORDER BY D.IdPromesaDePago ")

        End With

        Dim dt As DataTable = Me.GetDataTable(st.ToString)
        dt.TableName = "Informe de Promesas De Pagos Detalles"

        Return dt
    End Function

    ''' <summary>
    ''' Usado para el reporte de Periodos utilizados 
    ''' </summary>
    Public Function GetInformePeriodo(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal tipoFecha As String, ByVal idUsuario As String, ByVal NroCuota As String, ByVal Periodo As String, ByVal estadoCuota As String, ByVal idLocalidad As Long, ByVal tipoPromesa As String) As DataTable
        Dim st As New System.Text.StringBuilder("")

        With st
            .Length = 0
            ' For each ACTIVA promise, the inner subquery joins its matching detail periods into
            ' one text through FOR XML PATH(''), each followed by ', '. For example, periods A and
            ' B give 'A, B, ', and the trailing separator is kept. A promise with no matching
            ' detail gets NULL and the outer WHERE drops it.
            .AppendLine(" SELECT S.PatenteVehiculo AS Patente, S.Titular, S.Periodos, S.NombreLocalidad AS Localidad, S.IdPromesaDePago, S.IdDato ")
            .AppendLine(" FROM (")
            .AppendLine("    SELECT ")
            .AppendLine("       P.PatenteVehiculo, K.Titular,  L.NombreLocalidad,  P.idPromesaDePago, P.idDato, ")
            .AppendLine("       (SELECT CAST(D.Periodo + ', ' AS VARCHAR(MAX)) ")
            .AppendLine("          FROM PromesasDePagosDetalles D")
            .AppendLine("          WHERE (")
            .AppendLine("              D.IdPromesaDePago = P.IdPromesaDePago ")

            ' These filters sit inside the subquery, so they decide which periods are listed for a
            ' promise, not which promises are read.
            If tipoFecha = "PAGO" Then
                .AppendLine(" AND  D.FechaPago >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaPago <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" AND  D.FechaCuota>= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaCuota <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If

            If Not String.IsNullOrEmpty(idUsuario) Then
                .AppendFormat("   AND D.idUsuario LIKE '%" + EscaparSQL(idUsuario) + "%'")
            End If

            ' NroCuota is text here and matches as a substring through LIKE, so 1 also matches
            ' installments 10, 11 and 21.
            If Not String.IsNullOrEmpty(NroCuota) Then
                .AppendFormat("   AND D.NumeroCuota LIKE '%" + EscaparSQL(NroCuota) + "%'")
            End If

            If Not String.IsNullOrEmpty(Periodo) Then
                .AppendFormat("   AND D.Periodo LIKE '%" & EscaparSQL(Periodo) & "%'")
            End If

            If Not String.IsNullOrEmpty(estadoCuota) Then
                .AppendFormat("   AND " + estadoCuota)
            End If

            .AppendLine("           )")
            .AppendLine("          FOR XML PATH ('')")
            .AppendLine("       ) AS Periodos")
            .AppendLine("    FROM PromesasDePagos P ")
            .AppendLine("    LEFT JOIN Datos K ON")
            .AppendLine("       K.IdDato = P.IdDato")
            .AppendLine("    LEFT JOIN Localidades L ON ")
            .AppendLine("       K.IdLocalidad = L.IdLocalidad ")
            .AppendLine("    WHERE ")
            .AppendLine("       P.Estado = 'ACTIVA' ")

            ' These filters apply to the promise itself, outside the subquery, and here
            ' idLocalidad filters only when it is above zero.
            If Not String.IsNullOrEmpty(tipoPromesa) Then
                .AppendFormat("   AND P.TipoPromesa = '{0}' ", EscaparSQL(tipoPromesa))
            End If

            If idLocalidad > 0 Then
                .AppendFormat("       AND K.idLocalidad = {0} ", idLocalidad)
            End If
            .AppendLine(" ) S ")
            .AppendLine(" WHERE NOT S.Periodos IS NULL")

            .AppendLine(" ORDER BY S.NombreLocalidad, S.PatenteVehiculo")

        End With
        Dim dt As DataTable = Me.GetDataTable(st.ToString)
        dt.TableName = "Informe de Promesas De Pagos Detalles"

        Return dt
    End Function

    ''' <summary>
    ''' Returns a single promise by id with the shared columns; unlike PromesasDePagos_GA, it does
    ''' not set a TableName.
    ''' </summary>
    Public Function PromesasDePagos_G1(ByVal IdPromesaDePago As Long) As DataTable
        Dim st As New System.Text.StringBuilder("")

        With st
            SelectTexto(st)
            .AppendLine(" WHERE idPromesaDePago  = " & IdPromesaDePago.ToString())
        End With

        Return Me.GetDataTable(st.ToString)
    End Function

    ''' <summary>
    ''' Returns the rows whose columna contains valor anywhere. columna goes into the SQL as
    ''' written, so it must name a column that is valid in SelectTexto's FROM, such as P.Estado.
    ''' Only valor has its quotes doubled.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Dim st As New System.Text.StringBuilder("")

        With st
            SelectTexto(st)
            .AppendLine(" WHERE " & columna & " LIKE '%" & EscaparSQL(valor) & "%'")
        End With

        Return Me.GetDataTable(st.ToString)
    End Function

    ''' <summary>
    ''' Devuelvepor recuperar el ultimo codigo de promesa
    ''' </summary>
    Public Function GetUltimoCodigoPromesaDePago() As Long
        Dim st As New System.Text.StringBuilder("")
        st.AppendLine("SELECT MAX(idPromesaDePago) maximo FROM PromesasDePagos")
        Dim dt As DataTable = GetDataTable(st.ToString)

        ' MAX without GROUP BY always returns one row, holding NULL when the table is empty, so
        ' Rows(0) exists. DBNull's ToString is empty, and in that case the method returns 0.
        If Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString) Then
            Return Long.Parse(dt.Rows(0).Item("maximo").ToString)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the largest id among this Dato's ACTIVA promises, or -1 when it has none.
    ''' </summary>
    Public Function GetPromesaActiva(ByVal idDato As Long) As Long
        Dim st As New System.Text.StringBuilder("")
        st.AppendLine("SELECT MAX(idPromesaDePago) maximo FROM PromesasDePagos WHERE idDato = " & idDato & " AND Estado = 'ACTIVA' ")
        Dim dt As DataTable = GetDataTable(st.ToString)

        If Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString) Then
            Return Long.Parse(dt.Rows(0).Item("maximo").ToString)
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Reads TipoPromesa from the first returned row only, and the query has no ORDER BY. It
    ''' returns an empty string when the Dato has no ACTIVA promise or its type is null.
    ''' </summary>
    Public Function GetTipoPromesaActiva(ByVal idDato As Long) As String
        Dim st As New System.Text.StringBuilder("")
        st.AppendLine("SELECT TipoPromesa FROM PromesasDePagos WHERE idDato = " & idDato & " AND Estado = 'ACTIVA' ")
        Dim dt As DataTable = GetDataTable(st.ToString)

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("TipoPromesa").ToString) Then
            Return dt.Rows(0).Item("TipoPromesa").ToString
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Devuelve el código de promesa que corresponde para una promesa de pago nueva
    ''' </summary>
    Public Function GetProximoCodigoPromesaDePago() As Long
        Dim lIdPromesaDePago As Long = GetUltimoCodigoPromesaDePago()
        Dim i As Integer = 0

        ' lIdPromesaDePago is a Long, which is a value type, so IsNothing never sees Nothing and i
        ' always becomes 1. The result is therefore MAX+1, or 1 on an empty table.
        If Not IsNothing(lIdPromesaDePago) Then
            i += 1
        End If

        Return lIdPromesaDePago + i
    End Function

    ''' <summary>
    ''' Devuelve una fecha para comparar, con otras fechas del sistema, en strings para SQL Español
    ''' </summary>
    Public Function getSQLFecha(ByVal fecha As Date, ByVal traerHoraReal As Boolean) As String
        ' Builds the text by hand with zero padding: day 5 of month 3 at 9:07:03 gives 0305
        ' 09:07:03 after the four-digit year. SQL Server reads the unseparated date part the same
        ' way under any language or DATEFORMAT setting. With traerHoraReal set to False, the time
        ' is fixed at 00:00:00, the start of the day.
        Dim st As New System.Text.StringBuilder("")
        With st
            .Append(fecha.Year.ToString("0000"))
            .Append(fecha.Month.ToString("00"))
            .Append(fecha.Day.ToString("00"))
            If traerHoraReal Then
                'Mando día y horas
                .Append(" ")
                .Append(fecha.Hour.ToString("00"))
                .Append(":")
                .Append(fecha.Minute.ToString("00"))
                .Append(":")
                .Append(fecha.Second.ToString("00"))
            Else
                .Append(" 00:00:00")
            End If
        End With

        Return st.ToString
    End Function

    ''' <summary>
    ''' Devuelve la primer fecha de vigencia disponible en una promesa de pago para un Dato Dado
    ''' </summary>
    Public Function GetVencimiento(ByVal idDato As Long, ByVal periodo As String) As Date

        ' Takes FechaCuota from the first detail row for this period in an ACTIVA promise of the
        ' Dato; the query has no ORDER BY. When no row matches, the method returns Date.MinValue.
        Dim st As New System.Text.StringBuilder("")
        With st
            .AppendLine(" Select D.FechaCuota AS Vencimiento ")
            .AppendLine(" FROM PromesasDePagosDetalles D ")
            .AppendLine(" LEFT JOIN PromesasDePagos P ON ")
            .AppendLine("          P.IdPromesaDePago = D.IdPromesaDePago ")
            .AppendLine("          WHERE ")
            .AppendLine(" P.Estado = 'ACTIVA' ")
            .AppendFormat(" AND P.IdDato = {0} ", idDato)
            .AppendFormat(" AND D.Periodo = '{0}' ", EscaparSQL(periodo))
        End With

        Dim dt As DataTable = GetDataTable(st.ToString)

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0).Item("Vencimiento").ToString) Then
                Return Date.Parse(dt.Rows(0).Item("Vencimiento").ToString)
            End If
        Else
            Return Date.MinValue
        End If

    End Function

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its quoted literal, for example a'b
    ''' becomes a''b. Nothing is returned as Nothing.
    ''' </summary>
    Private Function EscaparSQL(ByVal valor As String) As String
        If valor Is Nothing Then
            Return valor
        End If
        Return valor.Replace("'", "''")
    End Function

End Class
