Imports Brivitia.Datos

''' <summary>
''' SQL of the clients' current accounts (table CuentasCorrientes: one row per voucher with its balance).
''' </summary>
Public Class CuentasCorrientes
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>A voucher on the client's current account with its balance (the whole amount at first).</summary>
    Public Sub CuentasCorrientes_I(ByVal cc As Brivitia.Entidades.CuentaCorriente)
        Ejecutar(_da, "INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdCliente, Fecha, FechaVencimiento, ImporteTotal, Saldo," &
                      " IdVendedor, IdFormasPago, Observacion) VALUES (@sucursal, @tipo, @letra, @centro, @numero, @cliente, @fecha, @vto, @total, @saldo, @vendedor, @forma, @observacion)",
                 "@sucursal", cc.IdSucursal, "@tipo", cc.TipoComprobante.IdTipoComprobante, "@letra", cc.Letra, "@centro", cc.CentroEmisor, "@numero", cc.NumeroComprobante,
                 "@cliente", cc.Cliente.IdCliente, "@fecha", cc.Fecha, "@vto", cc.FechaVencimiento, "@total", cc.ImporteTotal, "@saldo", cc.Saldo,
                 "@vendedor", If(cc.Vendedor Is Nothing, Nothing, CObj(cc.Vendedor.IdEmpleado)), "@forma", cc.FormaPago.IdFormasPago, "@observacion", cc.Observacion)
    End Sub

    ''' <summary>An installment of a current-account voucher.</summary>
    Public Sub CuentasCorrientesCuotas_I(ByVal pago As Brivitia.Entidades.CuentaCorrientePago)
        Ejecutar(_da, "INSERT INTO CuentasCorrientesCuotas (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Cuota, FechaVencimiento, ImporteCuota, SaldoCuota)" &
                      " VALUES (@sucursal, @tipo, @letra, @centro, @numero, @cuota, @vto, @importe, @saldo)",
                 "@sucursal", pago.IdSucursal, "@tipo", pago.TipoComprobante.IdTipoComprobante, "@letra", pago.Letra, "@centro", pago.CentroEmisor,
                 "@numero", pago.NumeroComprobante, "@cuota", pago.Cuota, "@vto", pago.FechaVencimiento, "@importe", pago.ImporteCuota, "@saldo", pago.SaldoCuota)
    End Sub

    Public Function Existe(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As Boolean
        Return Consultar(_da, "SELECT 1 FROM CuentasCorrientes WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND Letra = @letra AND CentroEmisor = @centro AND NumeroComprobante = @numero",
                         "@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numero).Rows.Count > 0
    End Function

End Class
