' Reads and deletes current-account vouchers (CuentasCorrientes) and their payment and installment
' rows. It builds SQL text on the Comunes base and runs it through Execute and GetDataTable, or
' through Brivitia.SqlServer.EjecutarConParametros. Period cleanup needs two calls in order:
' BorrarCuotasPorPeriodo first, then BorrarCtaCtePorPeriodo, which removes payments and then
' vouchers and hands each statement to Sincroniza_I. BorrarCuotasPorPeriodo must go first because
' its EXISTS test only matches while the vouchers still exist. The read queries tie vouchers to
' Cargos by the expensa, alquiler or inversionista key columns and filter on the cargo's
' PeriodoLiquidacion, while Comprobante_D removes one voucher by its five-column key.
Imports Brivitia.Datos
Imports System.Text
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Entidades

Public Class CuentasCorrientes
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructor"
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "Uso interno"

    ''' <summary>
    ''' Deletes the payment rows and then the voucher rows of the four listed types whose Fecha
    ''' equals FechaEmision, written as a quoted text literal of the integer. Each statement is run
    ''' and then passed verbatim, with its table name, to Sincroniza_I. Installments are not touched
    ''' here, and BorrarCuotasPorPeriodo has to run before this call: once the vouchers are gone,
    ''' its EXISTS test matches nothing.
    ''' </summary>
    Public Sub BorrarCtaCtePorPeriodo(ByVal FechaEmision As Integer)

        Dim stb As New StringBuilder("")
        ' The same four types are written out again in BorrarCuotasPorPeriodo, so changing one
        ' list without the other makes the two cleanups cover different vouchers.
        Const idTiposComprobantes As String = "'RECUPERO', 'EXPENSA', 'ALQUILER', 'SERVICIO'"

        stb.Length = 0
        With stb
            .AppendLine("DELETE FROM CuentasCorrientesPagos ")
            .AppendLine(" WHERE IdTipoComprobante IN (" + idTiposComprobantes + ")")
            .AppendLine("   AND Fecha = '" + FechaEmision.ToString + "'")
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "CuentasCorrientesPagos")

        ' Clearing the builder lets the voucher DELETE reuse it; without this the second statement
        ' would be appended to the payment text, and both would be run and synchronised again.
        stb.Length = 0
        With stb
            .AppendLine("DELETE FROM CuentasCorrientes")
            .AppendLine(" WHERE IdTipoComprobante IN (" + idTiposComprobantes + ")")
            .AppendLine("   AND Fecha = '" + FechaEmision.ToString + "'")
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "CuentasCorrientes")

    End Sub

#End Region

#Region "Uso General"

    ''' <summary>
    ''' Returns each voucher that is the expensa or the alquiler voucher of a cargo liquidated in
    ''' Periodo, with the columns of both tables.
    ''' </summary>
    Public Function GetComprobantesPorPeriodo(ByVal Periodo As Integer, ByVal Orden As String) As DataTable
        Dim stb As New StringBuilder("")
        ' Only a trimmed, case-insensitive DESC gives descending order, and Nothing, empty or any
        ' other text gives ASC, so Orden never reaches the SQL as typed. Example: " desc " becomes
        ' DESC, "DOWN" becomes ASC.
        Dim direccion As String = If(String.Equals(If(Orden, "").Trim(), "DESC", StringComparison.OrdinalIgnoreCase), "DESC", "ASC")

        stb.Length = 0
        With stb
            .AppendLine("SELECT * FROM CuentasCorrientes CC")
            ' The ON clause is two bracketed key matches joined by OR. A voucher joins a cargo
            ' when its branch, type, letter, issuing point and number equal either the cargo's
            ' expensa columns or its alquiler columns.
            .AppendLine(" INNER JOIN Cargos C ON (C.IdSucursal = CC.IdSucursal")
            .AppendLine("                     AND C.IdTipoComprobanteExpensa = CC.IdTipoComprobante")
            .AppendLine("                     AND C.LetraExpensa = CC.Letra")
            .AppendLine("                     AND C.CentroEmisorExpensa = CC.CentroEmisor")
            .AppendLine("                     AND C.NumeroComprobanteExpensa = CC.NumeroComprobante)")
            .AppendLine("                     OR (C.IdSucursal = CC.IdSucursal")
            .AppendLine("                     AND C.IdTipoComprobanteAlquiler = CC.IdTipoComprobante")
            .AppendLine("                     AND C.LetraAlquiler = CC.Letra")
            .AppendLine("                     AND C.CentroEmisorAlquiler = CC.CentroEmisor")
            .AppendLine("                     AND C.NumeroComprobanteAlquiler = CC.NumeroComprobante)")
            .AppendLine(" WHERE C.PeriodoLiquidacion = " + Periodo.ToString)
            ' direccion applies only to NumeroComprobante; the four earlier sort columns stay
            ' ascending.
            .AppendLine(" ORDER BY CC.IdSucursal, CC.IdTipoComprobante, CC.Letra, CC.CentroEmisor, CC.NumeroComprobante " + direccion)

        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Lists LIQUIDO vouchers with Saldo below zero for inversionista cargos of the given period
    ''' and branches. Amounts are turned positive, and each row carries the client's identity and
    ''' bank details.
    ''' </summary>
    Public Function GetComprobantesInversionistasPorPeriodo(ByVal sucursales As Sucursal(), ByVal periodo As Integer, ByVal tomaFoto As Boolean) As DataTable
        Dim stb As New StringBuilder

        With stb
            ' The document type is 'CUIT' whenever CuitCtaBancaria or CUIT is present, otherwise
            ' the stored TipoDocCliente. The number on the next line picks CuitCtaBancaria, then
            ' CUIT, then NroDocCliente in the same order, so type and number always come from the
            ' same source.
            .AppendLine("SELECT (CASE WHEN C.CuitCtaBancaria IS NULL THEN CASE WHEN C.CUIT is NULL THEN C.TipoDocCliente ELSE 'CUIT' END ELSE 'CUIT'  END) AS TipoDocCliente ")
            .AppendLine(" ,(CASE WHEN C.CuitCtaBancaria IS NULL THEN CASE WHEN C.CUIT is NULL THEN  C.NroDocCliente else C.CUIT END  ELSE C.CuitCtaBancaria END) AS NroDocCliente ")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,CC.IdTipoComprobante")
            .AppendLine("      ,CC.Letra")
            .AppendLine("      ,CC.CentroEmisor")
            .AppendLine("      ,CC.NumeroComprobante")
            ' Sign flip: with the Saldo < 0 filter, a stored Saldo of -1500 comes back as 1500.
            ' ImporteTotal and SaldoCtaCte are flipped the same way.
            .AppendLine("      ,CC.ImporteTotal * (-1) AS ImporteTotal")
            .AppendLine("      ,CC.Saldo * (-1) AS Saldo")
            .AppendLine("      ,CCS.SaldoCtaCte * (-1) AS SaldoCtaCte")
            .AppendLine("      ,CC.Fecha")
            .AppendLine("      ,CC.FechaVencimiento")
            .AppendLine("      ,C.CBU")
            .AppendLine("      ,C.IdBanco")
            .AppendLine("      ,B.NombreBanco")
            .AppendLine("      ,C.IdCuentaBancariaClase")
            .AppendLine("      ,C.NumeroCuentaBancaria")
            .AppendLine("      ,K.IdCargo")
            .AppendLine("      ,CC.IdCliente")
            .AppendLine("  FROM CuentasCorrientes CC")
            ' With tomaFoto, the client columns come from the LiquidacionesClientes rows of this
            ' period with TipoLiquidacion U or E. They are aliased C, so the rest of the query
            ' reads them as it reads Clientes otherwise.
            If tomaFoto Then
                .AppendFormat(" INNER JOIN (SELECT * FROM LiquidacionesClientes C WHERE C.PeriodoLiquidacion = {0} AND (C.TipoLiquidacion = 'U' OR C.TipoLiquidacion = 'E')) AS C ON CC.IdCliente = C.IdCliente ", periodo.ToString).AppendLine()
            Else
                .AppendLine(" INNER JOIN Clientes C ON CC.IdCliente = C.IdCliente")
            End If
            ' The LEFT JOIN keeps clients without a matching bank, with NombreBanco NULL. The
            ' inner joins below drop vouchers that have no inversionista cargo or whose client has
            ' no fiscal category.
            .AppendLine(" LEFT JOIN Bancos B ON B.IdBanco = C.IdBanco")
            .AppendLine(" INNER JOIN Cargos K ON (K.IdSucursal = CC.IdSucursal")
            .AppendLine("                     AND K.IdTipoComprobanteInversionista = CC.IdTipoComprobante")
            .AppendLine("                     AND K.LetraInversionista = CC.Letra")
            .AppendLine("                     AND K.CentroEmisorInversionista = CC.CentroEmisor")
            .AppendLine("                     AND K.NumeroComprobanteInversionista = CC.NumeroComprobante)")
            .AppendLine(" INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = C.IdCategoriaFiscal")
            ' CCS totals each client's Saldo over vouchers whose type is not a receipt and keeps
            ' only negative totals. A client whose non-receipt total is zero or positive drops out
            ' even when this voucher is unpaid. Example: -2000 and +500 give -1500, so the row
            ' stays.
            .AppendLine(" INNER JOIN (SELECT Idcliente, SUM(Saldo) AS SaldoCtaCte FROM CuentasCorrientes CC2")
            .AppendLine("              INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CC2.IdTipoComprobante")
            .AppendLine("              WHERE TC.EsRecibo = 'False' ")
            .AppendLine("              GROUP BY IdCliente HAVING SUM(Saldo) < 0) CCS ON CCS.IdCliente = C.IdCliente")
            .AppendLine(" WHERE K.PeriodoLiquidacion = " + periodo.ToString)
            .AppendLine("   AND CC.IdTipoComprobante = 'LIQUIDO'")
            .AppendLine("   AND CC.Saldo < 0")
            ' Whatever GetListaSucursalesMultiples appends for the branches lands after the WHERE
            ' conditions and before ORDER BY, with CC as the alias.
            GetListaSucursalesMultiples(stb, sucursales, "CC")
            .AppendLine(" ORDER BY K.IdCargo")
        End With

        Return GetDataTable(stb.ToString)

    End Function

#End Region


    ''' <summary>The shared balance query (Brivitia.SqlServer.CuentasCorrientes.GetSaldosCtaCte).</summary>
    Public Function GetSaldosCtaCte(ByVal idSucursal As Integer?, ByVal idCliente As Long?, ByVal idCategoria As Integer?, ByVal idEmbarcacion As Long?) As DataTable
        ' A new instance is built on the same _da for each call, and the four optional filters are
        ' passed through unchanged.
        Return New Brivitia.SqlServer.CuentasCorrientes(_da).GetSaldosCtaCte(idSucursal, idCliente, idCategoria, idEmbarcacion)
    End Function
    ''' <summary>Takes a voucher out of the current account (its installments too) and out of the sales taxes that the sale rows leave.</summary>
    Public Sub Comprobante_D(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long)
        ' Parameter names and values alternate in one array, which is reused for all three
        ' statements.
        Dim clave As Object() = {"@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numero}
        ' Installments are deleted before the voucher, and the sales taxes last. Each statement
        ' runs separately with the same five-column key, and a key with no rows deletes nothing.
        For Each sql As String In {"DELETE FROM CuentasCorrientesCuotas WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND Letra = @letra AND CentroEmisor = @centro AND NumeroComprobante = @numero",
                                   "DELETE FROM CuentasCorrientes WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND Letra = @letra AND CentroEmisor = @centro AND NumeroComprobante = @numero",
                                   "DELETE FROM VentasImpuestos WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND Letra = @letra AND CentroEmisor = @centro AND NumeroComprobante = @numero"}
            Brivitia.SqlServer.EjecutarConParametros(_da, sql, clave)
        Next
    End Sub

    ''' <summary>The installments of the settlement's vouchers dated fecha, before BorrarCtaCtePorPeriodo deletes the vouchers.</summary>
    Public Sub BorrarCuotasPorPeriodo(ByVal fecha As Date)
        ' The correlated EXISTS matches installments by the five key columns against vouchers of
        ' the four settlement types dated @fecha. It therefore finds rows only while those
        ' vouchers still exist.
        Brivitia.SqlServer.EjecutarConParametros(_da, "DELETE FROM CuentasCorrientesCuotas WHERE EXISTS (SELECT 1 FROM CuentasCorrientes CC WHERE CC.IdSucursal = CuentasCorrientesCuotas.IdSucursal" &
                                                      " AND CC.IdTipoComprobante = CuentasCorrientesCuotas.IdTipoComprobante AND CC.Letra = CuentasCorrientesCuotas.Letra" &
                                                      " AND CC.CentroEmisor = CuentasCorrientesCuotas.CentroEmisor AND CC.NumeroComprobante = CuentasCorrientesCuotas.NumeroComprobante" &
                                                      " AND CC.IdTipoComprobante IN ('RECUPERO', 'EXPENSA', 'ALQUILER', 'SERVICIO') AND CC.Fecha = @fecha)", "@fecha", fecha)
    End Sub

End Class
