' Builds and runs SQL for three tables: CtasCtesSocios, which holds vouchers with their balance,
' its twin CtasCtesSociosAuxiliarPagos, and CtasCtesSociosPagos, which holds instalment rows. A
' voucher is keyed by the member's document type and number plus voucher type, number and period.
' An instalment is keyed instead by branch, member, voucher type, letter, issuing point, number
' and instalment number. Strings are escaped and quoted, floating-point amounts use the invariant
' culture, and dates go through ObtenerFecha. Every statement runs through the inherited Execute
' or GetDataTable, and the scalar readers convert the first row of the result into a Decimal or a
' DateTime.
Imports Brivitia.Datos
Imports System.Text
Imports System.Globalization
Imports Brivitia.Entidades

Public Class CuentasCorrientesSocios
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so text cannot close the surrounding SQL literal, for example it's
    ''' becomes it''s. Nothing is returned as Nothing, and both AppendFormat and &amp; write Nothing
    ''' as an empty string, so the column receives '' rather than NULL.
    ''' </summary>
    Private Function EscaparTexto(valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

#Region "Select"

    ''' <summary>
    ''' Returns a one-row table with the column maximo. When no voucher of that type exists, MAX
    ''' yields NULL, so callers read a DBNull rather than zero.
    ''' </summary>
    Public Function MaximoNumeroComprobante(ByVal tipoDocumento As String) As DataTable
        Dim sql As New StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("SELECT MAX(NumeroComprobante) AS maximo ")
            .AppendLine(" FROM CtasCtesSocios")
            .AppendLine(" WHERE IdTipoComprobante = '" & EscaparTexto(tipoDocumento) & "'")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

#End Region

#Region "Insert"

    ''' <summary>
    ''' Inserts one voucher into CtasCtesSocios, or into CtasCtesSociosAuxiliarPagos when
    ''' EsAuxiliarPagos is True. Both targets use the same column list, so both tables must have all
    ''' twenty-one of these columns.
    ''' </summary>
    Public Sub CtasCtesSocios_I(ByVal TipoDocSocio As String _
                                        , ByVal nroDocSocio As Long _
                                        , ByVal Periodo As Long _
                                        , ByVal idTipoComprobante As String _
                                        , ByVal numeroComprobante As Long _
                                        , ByVal fecha As DateTime _
                                        , ByVal fechaVencimiento As DateTime _
                                        , ByVal idCategoria As Integer _
                                        , ByVal importeTotal As Double _
                                        , ByVal Saldo As Double _
                                        , ByVal idFormasPago As Integer _
                                        , ByVal observacion As String _
                                        , ByVal idTipoComprobante2 As String _
                                        , ByVal numeroComprobante2 As Long _
                                        , ByVal Periodo2 As Integer _
                                        , ByVal EsAuxiliarPagos As Boolean)

        Dim sql As New StringBuilder("")
        With sql
            If EsAuxiliarPagos = False Then
                .AppendLine("INSERT INTO CtasCtesSocios")
            Else
                .AppendLine("INSERT INTO CtasCtesSociosAuxiliarPagos")
            End If

            .AppendLine("           (tipoDocSocio")
            .AppendLine("           ,nroDocSocio")
            .AppendLine("           ,Periodo")
            .AppendLine("           ,IdTipoComprobante")
            .AppendLine("           ,NumeroComprobante")
            .AppendLine("           ,Fecha")
            .AppendLine("           ,FechaVencimiento")
            .AppendLine("           ,ImporteTotal")
            .AppendLine("           ,Saldo")
            .AppendLine("           ,IdFormaPago")
            .AppendLine("           ,IdCategoria")
            .AppendLine("           ,Observacion")
            .AppendLine("           ,IdTipoComprobante2")
            .AppendLine("           ,NumeroComprobante2")
            .AppendLine("           ,Periodo2")
            .AppendLine("           ,ImportePesos")
            .AppendLine("           ,ImporteDolares")
            .AppendLine("           ,ImporteEuros")
            .AppendLine("           ,ImporteCheques")
            .AppendLine("           ,ImporteTickets")
            .AppendLine("           ,ImporteTransfBancaria")
            .AppendLine(")     VALUES")
            .AppendLine("           (")
            ' Values are appended without line breaks, and each fragment carries its own leading
            ' comma. They must stay in the same order as the column list above.
            .AppendFormat("           '{0}'", EscaparTexto(TipoDocSocio))
            .AppendFormat("           ,{0}", nroDocSocio)
            .AppendFormat("           ,{0}", Periodo)
            .AppendFormat("           ,'{0}'", EscaparTexto(idTipoComprobante))
            .AppendFormat("           ,{0}", numeroComprobante)
            ' Both dates come from ObtenerFecha and are wrapped in quotes as string literals.
            .AppendFormat("           ,'{0}'", ObtenerFecha(fecha, True, False))
            .AppendFormat("           ,'{0}'", ObtenerFecha(fechaVencimiento, True, False))
            ' InvariantCulture makes the decimal separator a period whatever the thread culture.
            ' So 1234.5 is written as 1234.5, not 1234,5, which SQL would read as two values.
            .AppendFormat(CultureInfo.InvariantCulture, "           ,{0}", importeTotal)
            .AppendFormat(CultureInfo.InvariantCulture, "           ,{0}", Saldo)
            .AppendFormat("           ,{0}", idFormasPago)
            .AppendFormat("           ,{0}", idCategoria)
            .AppendFormat("           ,'{0}'", EscaparTexto(observacion))
            .AppendFormat("           ,'{0}'", EscaparTexto(idTipoComprobante2))
            .AppendFormat("           ,{0}", numeroComprobante2)
            .AppendFormat("           ,{0}", Periodo2)
            ' importeTotal is written a second time here, as ImportePesos. The closing line then
            ' supplies 0 for the dollar, euro, cheque, ticket and bank-transfer amounts.
            .AppendFormat(CultureInfo.InvariantCulture, "           ,{0}", importeTotal)
            .AppendLine(",0,0,0,0,0)")
        End With

        ' Throw without an argument rethrows the same exception with its original stack trace, so
        ' the caller sees the failure unchanged.
        Try

            Me.Execute(sql.ToString())
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Actualiza el saldo, y actualiza los datos del comprobante de pago incompleto del socio.
    ''' </summary>
    Public Sub Update_Saldo(ByVal tipoDocSocio As String, ByVal nroDocSocio As Long _
                                    , ByVal idTipoComprobante As String, ByVal numeroComprobante As Long, ByVal Periodo As Integer _
                                    , ByVal saldoNuevo As Double _
                                    , ByVal idTipoComprobante2 As String _
                                    , ByVal numeroComprobante2 As Long _
                                    , ByVal Periodo2 As Integer)

        ' Only CtasCtesSocios is updated, never the auxiliary table. The row is found by the
        ' five-column voucher key, so a key with no match changes nothing.
        Dim sql As New StringBuilder("")

        With sql
            .Append("UPDATE CtasCtesSocios")
            .Append("   SET")
            ' The new balance uses InvariantCulture for the same separator reason as in the
            ' insert. Append adds no line breaks, so the leading tabs and spaces are what keep the
            ' SQL words apart.
            .AppendFormat(CultureInfo.InvariantCulture, "			Saldo = {0}", saldoNuevo)
            .AppendFormat("			,idTipoComprobante2 = '{0}'", EscaparTexto(idTipoComprobante2))
            .AppendFormat("			,NumeroComprobante2 = {0}", numeroComprobante2)
            .AppendFormat("			,Periodo2 = {0}", Periodo2)
            .AppendFormat(" WHERE ")
            .AppendFormat("	 TipoDocSocio = '{0}'", EscaparTexto(tipoDocSocio))
            .AppendFormat("	and NroDocSocio = {0}", nroDocSocio)
            .AppendFormat("	and idTipoComprobante = '{0}'", EscaparTexto(idTipoComprobante))
            .AppendFormat("	and NumeroComprobante = {0}", numeroComprobante)
            .AppendFormat("	and Periodo = {0}", Periodo)
        End With
        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Sets the five columns that link one instalment to a second voucher, locating the instalment
    ''' by its full eight-column key. No balance or amount is touched.
    ''' </summary>
    Public Sub CtasCtesSociosPagos_UComprobante(ByVal idSucursal As Integer, ByVal tipoDocSocio As String, ByVal nroDocSocio As Long _
                                                   , ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numeroComprobante As Long _
                                                   , ByVal cuotaNumero As Integer _
                                                   , ByVal idTipoComprobante2 As String _
                                                   , ByVal numeroComprobante2 As Long _
                                                   , ByVal centroEmisor2 As Integer _
                                                   , ByVal cuotaNumero2 As Integer _
                                                   , ByVal letra2 As String)

        Dim sql As New StringBuilder("")

        With sql
            .Append("UPDATE CtasCtesSociosPagos")
            .Append("   SET")
            .AppendFormat("			IdTipoComprobante2 = '{0}'", EscaparTexto(idTipoComprobante2))
            .AppendFormat("		,	NumeroComprobante2 = {0}", numeroComprobante2)
            .AppendFormat("		,	CentroEmisor2 = {0}", centroEmisor2)
            .AppendFormat("		,	CuotaNumero2 = {0}", cuotaNumero2)
            .AppendFormat("		,	Letra2 = '{0}'", EscaparTexto(letra2))
            .AppendFormat(" WHERE idSucursal = {0}", idSucursal)
            .AppendFormat("	and idTipoComprobante = '{0}'", EscaparTexto(idTipoComprobante))
            .AppendFormat("	and TipoDocSocio = '{0}'", EscaparTexto(tipoDocSocio))
            .AppendFormat("	and NroDocSocio = {0}", nroDocSocio)
            .AppendFormat("	and Letra = '{0}'", EscaparTexto(letra))
            .AppendFormat("	and CentroEmisor = {0}", centroEmisor)
            .AppendFormat("	and NumeroComprobante = {0}", numeroComprobante)
            .AppendFormat("	and CuotaNumero = {0}", cuotaNumero)
        End With
        Me.Execute(sql.ToString)

    End Sub

#End Region


#Region "Delete"

    ''' <summary>
    ''' Uses the same five-column key as Update_Saldo and deletes only from CtasCtesSocios;
    ''' instalment rows in CtasCtesSociosPagos stay. DELETE without FROM is valid in SQL Server.
    ''' </summary>
    Public Sub CtasCtesSocios_D(ByVal tipoDocSocio As String, ByVal nroDocSocio As Long, ByVal idTipoComprobante As String, ByVal numeroComprobante As Long, ByVal Periodo As Integer)

        Dim sql As New StringBuilder("")

        With sql
            .Length = 0
            .AppendLine("DELETE CtasCtesSocios")
            .AppendFormat(" WHERE ")
            .AppendFormat("	 TipoDocSocio = '{0}'", EscaparTexto(tipoDocSocio))
            .AppendFormat("	and NroDocSocio = {0}", nroDocSocio)
            .AppendFormat("	and idTipoComprobante = '{0}'", EscaparTexto(idTipoComprobante))
            .AppendFormat("	and NumeroComprobante = {0}", numeroComprobante)
            .AppendFormat("	and Periodo = {0}", Periodo)
        End With
        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' With BorraTodo True, no WHERE clause is appended, so every row of
    ''' CtasCtesSociosAuxiliarPagos is deleted, whatever member is passed. With False, only that
    ''' member's rows are deleted.
    ''' </summary>
    Public Sub CtasCtesSociosAuxiliar_D(tipoDocSocio As String, nroDocSocio As Long, BorraTodo As Boolean)

        Dim sql As New StringBuilder("")

        With sql
            .Length = 0
            .AppendLine("DELETE CtasCtesSociosAuxiliarPagos")
            If BorraTodo = False Then
                .AppendFormat(" WHERE TipoDocSocio = '{0}'", EscaparTexto(tipoDocSocio))
                .AppendFormat("	AND NroDocSocio = {0}", nroDocSocio)
            End If
        End With
        Me.Execute(sql.ToString)

    End Sub

#End Region

#Region "GetPor"

    ''' <summary>
    ''' Filters on seven columns but not on CuotaNumero, so it returns every instalment row of one
    ''' voucher. The table is empty when the voucher has none.
    ''' </summary>
    Public Function GetPorCuentaCorriente(ByVal idSucursal As Integer, tipoDocSocio As String, ByVal nroDocSocio As Long _
                                                   , ByVal idTipoComprobante As String, ByVal letra As String _
                                                   , ByVal centroEmisor As Integer, ByVal numeroComprobante As Long) As DataTable
        Dim sql As New StringBuilder("")

        With sql
            .Append("SELECT *")
            .Append(" FROM CtasCtesSociosPagos CCP")
            .AppendFormat(" WHERE IdSucursal = {0}   ", idSucursal)
            .AppendFormat(" AND TipoDocSocio = '{0}'", EscaparTexto(tipoDocSocio))
            .AppendFormat(" AND NroDocSocio = {0}", nroDocSocio)
            .AppendFormat(" AND IdTipoComprobante = '{0}'   ", EscaparTexto(idTipoComprobante))
            .AppendFormat(" AND Letra = '{0}'   ", EscaparTexto(letra))
            .AppendFormat(" AND CentroEmisor = {0}   ", centroEmisor)
            .AppendFormat(" AND NumeroComprobante = {0}", numeroComprobante)
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Returns 0 both when no row matches and when ImporteCuota is NULL, because DBNull.ToString
    ''' gives an empty string.
    ''' </summary>
    Public Function GetImporteCuota(ByVal idSucursal As Integer, tipoDocSocio As String, ByVal nroDocSocio As Long _
                                                   , ByVal idTipoComprobante As String, ByVal letra As String _
                                                   , ByVal centroEmisor As Integer, ByVal numeroComprobante As Long _
                                                   , ByVal cuotaNumero As Integer) As Decimal

        Dim sql As New StringBuilder("")

        With sql

            .Append("SELECT ImporteCuota")
            .Append(" FROM CtasCtesSociosPagos CCP")
            .AppendFormat(" WHERE IdSucursal = {0}   ", idSucursal)
            .AppendFormat(" AND TipoDocSocio = '{0}'", EscaparTexto(tipoDocSocio))
            .AppendFormat(" AND NroDocSocio = {0}", nroDocSocio)
            .AppendFormat(" AND IdTipoComprobante = '{0}'   ", EscaparTexto(idTipoComprobante))
            .AppendFormat(" AND Letra = '{0}'   ", EscaparTexto(letra))
            .AppendFormat(" AND CentroEmisor = {0}   ", centroEmisor)
            .AppendFormat(" AND NumeroComprobante = {0}", numeroComprobante)
            .AppendFormat(" AND CuotaNumero = {0}", cuotaNumero)
        End With

        Dim dt As DataTable = Me.GetDataTable(sql.ToString)

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("ImporteCuota").ToString) Then
            ' The value is turned to text and parsed back in the same current culture, so the
            ' decimal separator survives the round trip.
            Return Decimal.Parse(dt.Rows(0).Item("ImporteCuota").ToString)
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Lists the member's vouchers whose Saldo is not zero, so negative balances are included. The
    ''' LEFT JOIN keeps vouchers without a matching category, with NULL in NombreCategoriaSocio.
    ''' </summary>
    Public Function GetComprobantesConSaldo(ByVal TipoDocSocio As String, ByVal NroDocSocio As Long,
                                                  ByVal idTipoComprobante As String, ByVal Periodo As Long) As DataTable

        Dim sql As New StringBuilder("")

        With sql
            .Length = 0
            .AppendLine("SELECT  TipoDocSocio")
            .AppendLine("       ,NroDocSocio")
            .AppendLine("       ,Periodo")
            .AppendLine("       ,IdTipoComprobante")
            .AppendLine("       ,NumeroComprobante")
            .AppendLine("       ,Fecha")
            .AppendLine("       ,FechaVencimiento")
            .AppendLine("       ,ImporteTotal")
            .AppendLine("       ,Saldo")
            .AppendLine("       ,IdFormaPago")
            .AppendLine("       ,IdCategoria")
            .AppendLine("      ,CAT.NombreCategoriaSocio")
            .AppendLine("       ,Observacion")
            .AppendLine("       ,ImportePesos")
            .AppendLine("       ,ImporteDolares")
            .AppendLine("       ,ImporteEuros")
            .AppendLine("       ,ImporteCheques")
            .AppendLine("       ,ImporteTickets")
            .AppendLine("       ,ImporteTransfBancaria")
            .AppendLine("       ,IdCuentaBancaria")
            .AppendLine("       ,Periodo2")
            .AppendLine("       ,IdTipoComprobante2")
            .AppendLine("       ,NumeroComprobante2")
            .AppendLine("   FROM CtasCtesSocios S")
            .AppendLine("   LEFT JOIN CategoriasSocios CAT ON CAT.IdCategoriaSocio = S.IdCategoria ")
            .AppendLine("   WHERE Saldo<>0 ")

            ' In Visual Basic, Nothing compares equal to "", so both Nothing and an empty string
            ' leave out the type filter and return every type.
            If idTipoComprobante <> "" Then
                .AppendLine(" and IdTipoComprobante='" & EscaparTexto(idTipoComprobante) & "'")
            End If

            .AppendLine("   AND TipoDocSocio='" & EscaparTexto(TipoDocSocio) & "'")
            .AppendLine("       AND NroDocSocio=" & NroDocSocio.ToString)

            ' Nothing for a Long is 0, so Periodo 0 returns all periods, while Periodo 5 adds AND
            ' Periodo=5.
            If Periodo <> Nothing Then
                .AppendLine("       AND Periodo=" & Periodo.ToString)
            End If

        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Uses the same columns and join as GetComprobantesConSaldo but takes no type or period
    ''' parameter. Every voucher with a non-zero balance is listed except those of type RECIBO.
    ''' </summary>
    Public Function GetComprobantesPendientes(ByVal TipoDocSocio As String,
                                                  ByVal NroDocSocio As Long) As DataTable

        Dim sql As New StringBuilder("")

        With sql
            .Length = 0
            .AppendLine("SELECT TipoDocSocio")
            .AppendLine("       ,NroDocSocio")
            .AppendLine("       ,Periodo")
            .AppendLine("       ,IdTipoComprobante")
            .AppendLine("       ,NumeroComprobante")
            .AppendLine("       ,Fecha")
            .AppendLine("       ,FechaVencimiento")
            .AppendLine("       ,ImporteTotal")
            .AppendLine("       ,Saldo")
            .AppendLine("       ,IdFormaPago")
            .AppendLine("       ,IdCategoria")
            .AppendLine("       ,CAT.NombreCategoriaSocio")
            .AppendLine("       ,Observacion")
            .AppendLine("       ,ImportePesos")
            .AppendLine("       ,ImporteDolares")
            .AppendLine("       ,ImporteEuros")
            .AppendLine("       ,ImporteCheques")
            .AppendLine("       ,ImporteTickets")
            .AppendLine("       ,ImporteTransfBancaria")
            .AppendLine("       ,IdCuentaBancaria")
            .AppendLine("       ,Periodo2")
            .AppendLine("       ,IdTipoComprobante2")
            .AppendLine("       ,NumeroComprobante2")
            .AppendLine("   FROM CtasCtesSocios S")
            .AppendLine("   LEFT JOIN CategoriasSocios CAT ON CAT.IdCategoriaSocio = S.IdCategoria ")
            .AppendLine("   WHERE TipoDocSocio = '" & EscaparTexto(TipoDocSocio) & "'")
            .AppendLine("     AND NroDocSocio = " & NroDocSocio.ToString)
            .AppendLine("     AND Saldo<>0 ")
            .AppendLine(" AND IdTipoComprobante <> 'RECIBO'")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

#End Region

    ''' <summary>
    ''' Works like GetImporteCuota but reads SaldoCuota. It returns 0 for a missing row or a NULL
    ''' value, otherwise the parsed balance of that one instalment.
    ''' </summary>
    Public Function GetSaldoCuota(ByVal idSucursal As Integer, ByVal tipoDocSocio As String, ByVal nroDocSocio As Long _
                                 , ByVal idTipoComprobante As String, ByVal letra As String _
                                 , ByVal centroEmisor As Integer, ByVal numeroComprobante As Long _
                                 , ByVal cuotaNumero As Integer) As Decimal

        Dim sql As New StringBuilder("")

        With sql
            .Append("SELECT SaldoCuota")
            .Append(" FROM CtasCtesSociosPagos CCP")
            .AppendFormat(" WHERE IdSucursal = {0}   ", idSucursal)
            .AppendFormat(" AND TipoDocSocio = '{0}'", EscaparTexto(tipoDocSocio))
            .AppendFormat(" AND NroDocSocio = {0}", nroDocSocio)
            .AppendFormat(" AND IdTipoComprobante = '{0}'   ", EscaparTexto(idTipoComprobante))
            .AppendFormat(" AND Letra = '{0}'   ", EscaparTexto(letra))
            .AppendFormat(" AND CentroEmisor = {0}   ", centroEmisor)
            .AppendFormat(" AND NumeroComprobante = {0}", numeroComprobante)
            .AppendFormat(" AND CuotaNumero = {0}", cuotaNumero)
        End With

        Dim dt As DataTable = Me.GetDataTable(sql.ToString)

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("SaldoCuota").ToString) Then
            Return Decimal.Parse(dt.Rows(0).Item("SaldoCuota").ToString)
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' There is no empty-result check, so Rows(0) throws when no instalment matches, and callers
    ''' must pass the key of an existing row. A NULL date becomes an empty string, which
    ''' DateTime.Parse rejects.
    ''' </summary>
    Public Function GetFechaVencimiento(ByVal idSucursal As Integer, tipoDocSocio As String, ByVal nroDocSocio As Long, idTipoComprobante As String,
                                        letra As String, centroEmisor As Integer, numeroComprobante As Long, cuotaNumero As Integer) As DateTime

        Dim sql As New StringBuilder("")
        With sql
            .Append("SELECT FechaVencimiento")
            .Append(" FROM CtasCtesSociosPagos CCP")
            .AppendFormat(" WHERE IdSucursal = {0}   ", idSucursal)
            .AppendFormat(" AND TipoDocSocio = '{0}'", EscaparTexto(tipoDocSocio))
            .AppendFormat(" AND NroDocSocio = {0}", nroDocSocio)
            .AppendFormat(" AND IdTipoComprobante = '{0}'   ", EscaparTexto(idTipoComprobante))
            .AppendFormat(" AND Letra = '{0}'   ", EscaparTexto(letra))
            .AppendFormat(" AND CentroEmisor = {0}   ", centroEmisor)
            .AppendFormat(" AND NumeroComprobante = {0}", numeroComprobante)
            .AppendFormat(" AND CuotaNumero = {0}", cuotaNumero)
        End With

        Return DateTime.Parse(Me.GetDataTable(sql.ToString).Rows(0).Item("FechaVencimiento").ToString)

    End Function

    ''' <summary>
    ''' Sums SaldoCuota per branch name. Because of the INNER JOIN to Sucursales, branches without
    ''' instalment rows do not appear.
    ''' </summary>
    Public Function GetSaldoSocios(ByVal Desde As DateTime, ByVal Hasta As DateTime) As DataTable

        Dim sql As New StringBuilder("")

        With sql
            .Length = 0
            .AppendLine("SELECT S.Nombre, ")
            .AppendLine("SUM(SaldoCuota) Saldo ")
            .AppendLine("FROM CtasCtesSociosPagos CC ")
            .AppendLine("INNER JOIN Sucursales S on CC.IdSucursal = S.IdSucursal ")

            ' The Nothing value of a DateTime is DateTime.MinValue, so passing it for Desde skips
            ' both date conditions and Hasta is ignored. With no WHERE clause, the conditions
            ' extend the join's ON clause. Dates are written as yyyyMMdd with 00:00:00 and
            ' 23:59:59, so both days are included.
            If Desde <> Nothing Then
                .AppendFormat("	 AND CC.FechaVencimiento >= '{0} 00:00:00'", Desde.ToString("yyyyMMdd"))
                .AppendFormat("	 AND CC.FechaVencimiento <= '{0} 23:59:59'", Hasta.ToString("yyyyMMdd"))
            End If

            .AppendLine("GROUP BY S.Nombre ")
        End With
        Return Me.GetDataTable(sql.ToString)

    End Function

  ''' <summary>
  ''' Reads CtasCtesSocios, not the instalment table, returning five columns of the member's
  ''' non-RECIBO vouchers with a non-zero Saldo. Rows come in ascending voucher number.
  ''' </summary>
  Public Function GetCuotasPendientesAlMomento(ByVal TipoDocSocio As String, ByVal NroDocSocio As Long) As DataTable

    Dim sql As New StringBuilder("")
    With sql
      .Append("SELECT CCS.IdTipoComprobante,")
      .Append("	  CCS.NumeroComprobante,")
      .Append("	  CCS.Fecha,")
      .Append("	  CCS.ImporteTotal,")
      .Append("	  CCS.Saldo")
      .Append("  FROM CtasCtesSocios CCS")
      .AppendFormat("  WHERE CCS.TipoDocSocio = '{0}'", EscaparTexto(TipoDocSocio))
      .AppendFormat("  AND CCS.NroDocSocio = {0}", NroDocSocio)
      .AppendFormat("  AND CCS.IdTipoComprobante <> 'RECIBO'")
      .Append("  AND CCS.Saldo <> 0")
      .Append("  ORDER BY CCS.NumeroComprobante ASC")
    End With

    Return Me.GetDataTable(sql.ToString)

  End Function


End Class
