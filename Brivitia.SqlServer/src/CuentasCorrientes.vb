Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' SQL of the clients' current accounts (table CuentasCorrientes: one row per voucher with its balance) and of
''' each voucher's installments.
''' </summary>
Public Class CuentasCorrientes
    Inherits Comunes

    ''' <summary>
    ''' The DataAccess handed on here is what every Consultar and Ejecutar call below receives as
    ''' _da.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>A voucher on the client's current account with its balance (the whole amount at first).</summary>
    Public Sub CuentasCorrientes_I(ByVal cc As Brivitia.Entidades.CuentaCorriente)
        ' Key, client, dates, amounts and form of payment come straight from the entity through
        ' TipoComprobante, Cliente and FormaPago, so those must be set. The seller is the optional
        ' reference: with no Vendedor, or IdEmpleado 0, it passes Nothing, which Crear turns into
        ' DBNull. CObj is needed because If(cond, Nothing, integer) would be typed Integer and
        ' send 0 instead of NULL.
        Ejecutar(_da, "INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdCliente, Fecha, FechaVencimiento, ImporteTotal, Saldo," &
                      " IdVendedor, IdFormasPago, Observacion) VALUES (@sucursal, @tipo, @letra, @centro, @numero, @cliente, @fecha, @vto, @total, @saldo, @vendedor, @forma, @observacion)",
                 "@sucursal", cc.IdSucursal, "@tipo", cc.TipoComprobante.IdTipoComprobante, "@letra", cc.Letra, "@centro", cc.CentroEmisor, "@numero", cc.NumeroComprobante,
                 "@cliente", cc.Cliente.IdCliente, "@fecha", cc.Fecha, "@vto", cc.FechaVencimiento, "@total", cc.ImporteTotal, "@saldo", cc.Saldo,
                 "@vendedor", If(cc.Vendedor Is Nothing OrElse cc.Vendedor.IdEmpleado = 0, Nothing, CObj(cc.Vendedor.IdEmpleado)), "@forma", cc.FormaPago.IdFormasPago, "@observacion", cc.Observacion)
    End Sub

    ''' <summary>An installment of a current-account voucher.</summary>
    Public Sub CuentasCorrientesCuotas_I(ByVal pago As Brivitia.Entidades.CuentaCorrientePago)
        ' Each installment row repeats the voucher's five key columns (branch, type, letter,
        ' issuing point, number), the same ones CuentasCorrientes uses. It adds its Cuota number,
        ' due date, amount and balance.
        Ejecutar(_da, "INSERT INTO CuentasCorrientesCuotas (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Cuota, FechaVencimiento, ImporteCuota, SaldoCuota)" &
                      " VALUES (@sucursal, @tipo, @letra, @centro, @numero, @cuota, @vto, @importe, @saldo)",
                 "@sucursal", pago.IdSucursal, "@tipo", pago.TipoComprobante.IdTipoComprobante, "@letra", pago.Letra, "@centro", pago.CentroEmisor,
                 "@numero", pago.NumeroComprobante, "@cuota", pago.Cuota, "@vto", pago.FechaVencimiento, "@importe", pago.ImporteCuota, "@saldo", pago.SaldoCuota)
    End Sub

    ''' <summary>
    ''' SELECT 1 returns a row per matching voucher, so any row means the key is taken; the values
    ''' are never read. centroEmisor arrives as Short here, where the other methods take Integer.
    ''' </summary>
    Public Function Existe(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As Boolean
        Return Consultar(_da, "SELECT 1 FROM CuentasCorrientes WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND Letra = @letra AND CentroEmisor = @centro AND NumeroComprobante = @numero",
                         "@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numero).Rows.Count > 0
    End Function

    ''' <summary>
    ''' Graba un comprobante. Se guardan la clave, las fechas, el importe y el saldo, el cliente, vendedor y
    ''' forma de pago, la observación, la referencia, la categoría y quién lo graba; el resto de los valores
    ''' (medios de pago, vinculado, datos de exportación) no tiene columna en esta base.
    ''' </summary>
    Public Sub CuentasCorrientes_I(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String,
                                   ByVal centroEmisor As Integer, ByVal numeroComprobante As Long, ByVal fecha As Date,
                                   ByVal fechaVencimiento As Date, ByVal importeTotal As Decimal, ByVal idCliente As Long,
                                   ByVal idVendedor As Integer, ByVal idFormasPago As Integer, ByVal observacion As String,
                                   ByVal saldo As Decimal, ByVal descuentoRecargo As Decimal, ByVal importePesos As Decimal,
                                   ByVal importeDolares As Decimal, ByVal importeTickets As Decimal, ByVal importeTarjetas As Decimal,
                                   ByVal importeCheques As Decimal, ByVal importeTransfBancaria As Decimal,
                                   ByVal idCuentaBancariaTransfBanc As Integer, ByVal importeRetenciones As Decimal,
                                   ByVal usuario As String, ByVal idEstado As String, ByVal fechaActualizacion As Date,
                                   ByVal idClienteCtaCte As Long, ByVal idCategoria As Integer, ByVal saldoCtaCte As Decimal,
                                   ByVal metodoGrabacion As Entidad.MetodoGrabacion, ByVal idFuncion As String,
                                   ByVal afectaCtaCte As Boolean, ByVal cantidadCuotas As Integer, ByVal cantidadComprobantes As Integer,
                                   ByVal descuentoRecargoPorc As Decimal, ByVal referencia As String, ByVal idSucursalVinculado As Integer,
                                   ByVal idTipoComprobanteVinculado As String, ByVal letraVinculado As String,
                                   ByVal centroEmisorVinculado As Integer, ByVal numeroComprobanteVinculado As Long,
                                   ByVal cotizacionDolar As Decimal, ByVal fechaTransferencia As Date?, ByVal fechaExportacion As Date?,
                                   ByVal direccion As String, ByVal idLocalidad As Integer, ByVal ParamArray otros() As Object)
        ' This overload writes the voucher from loose values rather than an entity. Unlike the
        ' entity overload, idVendedor is written as given, so 0 is stored as 0 and not as NULL. A
        ' Nothing observacion, usuario or referencia still becomes DBNull through Crear.
        Ejecutar(_da, "INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Fecha," &
                 " FechaVencimiento, ImporteTotal, IdCliente, IdVendedor, IdFormasPago, Observacion, Saldo, Usuario, FechaActualizacion," &
                 " IdCategoria, Referencia) VALUES (@suc, @tipo, @letra, @centro, @numero, @fecha, @vto, @importe, @cliente, @vendedor," &
                 " @forma, @obs, @saldo, @usuario, @actualizacion, @categoria, @referencia)",
                 "@suc", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numeroComprobante,
                 "@fecha", fecha, "@vto", fechaVencimiento, "@importe", importeTotal, "@cliente", idCliente, "@vendedor", idVendedor,
                 "@forma", idFormasPago, "@obs", observacion, "@saldo", saldo, "@usuario", usuario, "@actualizacion", fechaActualizacion,
                 "@categoria", idCategoria, "@referencia", referencia)
    End Sub

    ''' <summary>El comprobante con esa clave.</summary>
    Public Function CuentasCorrientes_G1(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String,
                                         ByVal centroEmisor As Integer, ByVal numeroComprobante As Long) As DataTable
        ' SELECT * brings every column of the matched rows; the five values together name the
        ' voucher, and an unknown key gives an empty table.
        Return Consultar(_da, "SELECT * FROM CuentasCorrientes WHERE IdSucursal = @suc AND IdTipoComprobante = @tipo AND Letra = @letra" &
                         " AND CentroEmisor = @centro AND NumeroComprobante = @numero",
                         "@suc", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numeroComprobante)
    End Function

    ''' <summary>Borra el comprobante con esa clave y sus cuotas.</summary>
    Public Sub CuentasCorrientes_D(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String,
                                   ByVal centroEmisor As Integer, ByVal numeroComprobante As Long)
        ' One array of name/value pairs serves both deletes. Passed as an Object() to the
        ' ParamArray, it becomes the pairs themselves, and Crear builds fresh parameters from it
        ' for each command.
        Dim pares() As Object = {"@suc", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numeroComprobante}
        ' The CuentasCorrientesPagos rows with the same key go first, so none is left keyed to a
        ' voucher row that is already gone.
        Ejecutar(_da, "DELETE FROM CuentasCorrientesPagos WHERE IdSucursal = @suc AND IdTipoComprobante = @tipo AND Letra = @letra" &
                 " AND CentroEmisor = @centro AND NumeroComprobante = @numero", pares)
        ' Then the voucher row itself goes; an unknown key deletes nothing in either table.
        Ejecutar(_da, "DELETE FROM CuentasCorrientes WHERE IdSucursal = @suc AND IdTipoComprobante = @tipo AND Letra = @letra" &
                 " AND CentroEmisor = @centro AND NumeroComprobante = @numero", pares)
    End Sub

    ''' <summary>The sum of the balances of the vouchers that match every given filter (a boat's through its sale); no row when none matches.</summary>
    Public Function GetSaldosCtaCte(ByVal idSucursal As Integer?, ByVal idCliente As Long?, ByVal idCategoria As Integer?, ByVal idEmbarcacion As Long?) As DataTable
        ' Saldo adds CC.Saldo over the matching vouchers, and IMPORTE2 is always a typed NULL
        ' column. The LEFT JOINs keep vouchers with no client or sale row, but a filter on
        ' C.IdCategoria or V.IdEmbarcacion then drops them, since NULL never compares equal. WHERE
        ' 1 = 1 lets each filter below start with AND.
        Dim sql As New System.Text.StringBuilder(
            "SELECT SUM(CC.Saldo) AS Saldo, CAST(NULL AS decimal(18,2)) AS IMPORTE2 FROM CuentasCorrientes CC" &
            " LEFT JOIN Clientes C ON C.IdCliente = CC.IdCliente" &
            " LEFT JOIN Ventas V ON V.IdSucursal = CC.IdSucursal AND V.IdTipoComprobante = CC.IdTipoComprobante AND V.LetraComprobante = CC.Letra AND V.CentroEmisor = CC.CentroEmisor AND V.NumeroComprobante = CC.NumeroComprobante" &
            " WHERE 1 = 1")
        ' pares grows as name, value, name, value, in the same order as the placeholders appended
        ' to sql.
        Dim pares As New List(Of Object)
        ' In a single-line If the colon keeps both statements under the condition, so the text and
        ' its pair are added together or not at all. Example: idSucursal 3 and idCliente 5, with
        ' the rest Nothing, give " AND CC.IdSucursal = @IdSucursal AND CC.IdCliente = @IdCliente"
        ' and pares {"@IdSucursal", 3, "@IdCliente", 5}.
        If idSucursal.HasValue Then sql.Append(" AND CC.IdSucursal = @IdSucursal") : pares.AddRange({"@IdSucursal", idSucursal.Value})
        If idCliente.HasValue Then sql.Append(" AND CC.IdCliente = @IdCliente") : pares.AddRange({"@IdCliente", idCliente.Value})
        If idCategoria.HasValue Then sql.Append(" AND C.IdCategoria = @IdCategoria") : pares.AddRange({"@IdCategoria", idCategoria.Value})
        ' The boat filter reaches the voucher through the sale joined on all five key columns, so
        ' a voucher with no sale never matches it.
        If idEmbarcacion.HasValue Then sql.Append(" AND V.IdEmbarcacion = @IdEmbarcacion") : pares.AddRange({"@IdEmbarcacion", idEmbarcacion.Value})
        ' No row when no voucher matches, as the callers read "no balance row".
        sql.Append(" HAVING COUNT(*) > 0")
        ' Without the HAVING appended above, an aggregate with no GROUP BY would still return one
        ' row with a NULL Saldo; with it, a filter that matches nothing returns an empty table.
        ' The array is empty when every filter is Nothing, and the sum then covers all vouchers.
        Return ConsultarConParametros(_da, sql.ToString(), pares.ToArray())
    End Function

End Class
