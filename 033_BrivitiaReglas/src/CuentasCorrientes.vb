Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The clients' current accounts (one row per voucher with its balance in CuentasCorrientes).
''' </summary>
Public Class CuentasCorrientes
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "CuentasCorrientes"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Records a voucher on the client's current account with its installment, in one transaction (the
    ''' caller's when one is open on da).
    ''' </summary>
    Public Sub GrabaCtaCte(ByVal ctaCte As Entidades.CuentaCorriente, ByVal pago As Entidades.CuentaCorrientePago, ByVal metodo As Entidades.Entidad.MetodoGrabacion,
                           ByVal idFuncion As String)
        EjecutaConTransaccion(Sub()
                                  Dim sql As New SqlServer.CuentasCorrientes(da)
                                  sql.CuentasCorrientes_I(ctaCte)
                                  sql.CuentasCorrientesCuotas_I(pago)
                              End Sub)
    End Sub

    ''' <summary>
    ''' The client's balance: the sum of the balances of its vouchers in the branch (in every branch
    ''' when the accounts are not kept apart), up to fechaHasta when given and, when soloVencido, only
    ''' of the vouchers already due. The other filters of the account screens (grupo, vendor, zone,
    ''' letter, collector) are not kept by these programs' vouchers and are not applied.
    ''' </summary>
    Public Function GetSaldoCliente(ByVal idSucursal As Integer, ByVal idCliente As Long, ByVal fechaHasta As Date?, ByVal soloVencido As Boolean,
                                    ByVal grupo As String, ByVal idVendedor As Integer?, ByVal idZonaGeografica As String, ByVal letra As String,
                                    ByVal idCobrador As Integer, ByVal idCategoria As Integer) As Decimal
        Return EjecutaConConexion(
            Function()
                Dim dt As DataTable = SqlServer.ConsultarConParametros(da,
                    "SELECT SUM(Saldo) FROM CuentasCorrientes WHERE IdCliente = @cliente AND (@todas = 1 OR IdSucursal = @sucursal)" &
                    " AND (@hasta IS NULL OR Fecha <= @hasta) AND (@vencido = 0 OR FechaVencimiento <= @hoy)",
                    "@cliente", idCliente, "@todas", If(Publicos.CtaCte.CtaCteClientesSeparar, 0, 1), "@sucursal", idSucursal,
                    "@hasta", fechaHasta, "@vencido", If(soloVencido, 1, 0), "@hoy", Date.Today)
                Return If(IsDBNull(dt.Rows(0)(0)), 0D, CDec(dt.Rows(0)(0)))
            End Function)
    End Function

    ''' <summary>
    ''' The client's balance over the branches given, as the printed vouchers show it: up to fechaHasta (every
    ''' voucher when it is empty, Date.MinValue), counting the hour of the vouchers only when contemplaHora.
    ''' grabaLibro is not kept by these programs' vouchers and is not applied, as the other filters.
    ''' </summary>
    Public Function GetSaldoCliente(ByVal sucursales As Sucursal(), ByVal idCliente As Long, ByVal fechaHasta As Date, ByVal contemplaHora As Boolean,
                                    ByVal grupo As String, ByVal grabaLibro As Boolean, ByVal idVendedor As Integer?, ByVal idZonaGeografica As String,
                                    ByVal soloVencido As Boolean, ByVal idCobrador As Integer, ByVal idCategoria As Integer) As Decimal
        Dim hasta As Date? = If(fechaHasta = Date.MinValue, CType(Nothing, Date?), If(contemplaHora, fechaHasta, fechaHasta.Date.AddDays(1).AddTicks(-1)))
        Return sucursales.Select(Function(s) s.IdSucursal).Distinct().Take(If(Publicos.CtaCte.CtaCteClientesSeparar, Integer.MaxValue, 1)).Sum(Function(id) GetSaldoCliente(id, idCliente, hasta, soloVencido, grupo, idVendedor, idZonaGeografica, "", idCobrador, idCategoria))
    End Function

    ''' <summary>El comprobante con esa clave, o Nothing si no existe. Usa la conexión abierta del llamador.</summary>
    Public Function _GetUna(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String,
                            ByVal centroEmisor As Integer, ByVal numeroComprobante As Long) As CuentaCorriente
        Return CargaEntidad(Of CuentaCorriente)(New SqlServer.CuentasCorrientes(da).CuentasCorrientes_G1(idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante),
                                                Sub(c, dr)
                                                    c.IdSucursal = CInt(dr("IdSucursal"))
                                                    c.TipoComprobante.IdTipoComprobante = dr("IdTipoComprobante").ToString()
                                                    c.Letra = dr("Letra").ToString()
                                                    c.CentroEmisor = CInt(dr("CentroEmisor"))
                                                    c.NumeroComprobante = CLng(dr("NumeroComprobante"))
                                                    c.Fecha = CDate(dr("Fecha"))
                                                    c.ImporteTotal = CDec(dr("ImporteTotal"))
                                                    c.Saldo = CDec(dr("Saldo"))
                                                    c.Cliente.IdCliente = CLng(dr("IdCliente"))
                                                End Sub, Function() New CuentaCorriente, AccionesSiNoExisteRegistro.Nulo, Nothing)
    End Function

    ''' <summary>Borra el comprobante y sus cuotas, en la conexión y transacción del llamador.</summary>
    Public Sub EliminarCuentaCorriente(ByVal cuenta As CuentaCorriente)
        Call New SqlServer.CuentasCorrientes(da).CuentasCorrientes_D(cuenta.IdSucursal, cuenta.TipoComprobante.IdTipoComprobante, cuenta.Letra,
                                                                cuenta.CentroEmisor, cuenta.NumeroComprobante)
    End Sub

End Class
