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
                    "@hasta", If(fechaHasta, Date.MaxValue), "@vencido", If(soloVencido, 1, 0), "@hoy", Date.Today)
                Return If(IsDBNull(dt.Rows(0)(0)), 0D, CDec(dt.Rows(0)(0)))
            End Function)
    End Function

    ''' <summary>
    ''' The client's balance over the vouchers of the given branches (of every branch when the accounts are not kept
    ''' apart) whose type is one of grupo (a comma-separated list of voucher types; empty or TODOS takes every type), up to
    ''' fechaHasta when given. The other filters are not kept by these programs' vouchers and are not applied.
    ''' </summary>
    Public Function GetSaldoCliente(ByVal sucursales() As Sucursal, ByVal idCliente As Long, ByVal fechaHasta As Date?, ByVal contemplaHora As Boolean,
                                    ByVal grupo As String, ByVal grabaLibro As Boolean?, ByVal idZonaGeografica As String, ByVal letra As String,
                                    ByVal soloVencido As Boolean, ByVal idCobrador As Integer, ByVal idCategoria As Integer) As Decimal
        Dim sql As String = "SELECT SUM(Saldo) FROM CuentasCorrientes WHERE IdCliente = @cliente"
        Dim pares As New List(Of Object) From {"@cliente", idCliente}
        If fechaHasta.HasValue Then
            sql &= " AND Fecha <= @hasta"
            pares.AddRange({"@hasta", If(contemplaHora, fechaHasta.Value, fechaHasta.Value.Date.AddDays(1).AddTicks(-1))})
        End If
        If Publicos.CtaCte.CtaCteClientesSeparar Then
            sql &= " AND IdSucursal IN (" & String.Join(", ", sucursales.Select(Function(s, i) "@sucursal" & i)) & ")"
            For i As Integer = 0 To sucursales.Length - 1
                pares.AddRange({"@sucursal" & i, sucursales(i).Id})
            Next
        End If
        Dim tipos = If(grupo, "").Split(","c).Select(Function(t) t.Trim()).Where(Function(t) t <> "").ToList()
        If tipos.Count > 0 AndAlso Not tipos.Contains("TODOS") Then
            sql &= " AND IdTipoComprobante IN (" & String.Join(", ", tipos.Select(Function(t, i) "@tipo" & i)) & ")"
            For i As Integer = 0 To tipos.Count - 1
                pares.AddRange({"@tipo" & i, tipos(i)})
            Next
        End If
        Return EjecutaConConexion(
            Function()
                Dim dt As DataTable = SqlServer.ConsultarConParametros(da, sql, pares.ToArray())
                Return If(IsDBNull(dt.Rows(0)(0)), 0D, CDec(dt.Rows(0)(0)))
            End Function)
    End Function

    ''' <summary>
    ''' Records the automatic receipts (one per client, as the receipt screen builds them), each under the next number of
    ''' its type, letter and point of sale, with its amount in cantidadCuotas equal installments, all in one transaction. A
    ''' receipt lowers the client's balance, so its amount is recorded with the opposite sign: a negative receipt (a
    ''' payment to the client) raises it.
    ''' </summary>
    Public Sub GrabarPagosAutomaticosAClientes(ByVal pagos As List(Of CuentaCorriente), ByVal cantidadCuotas As Integer, ByVal idFuncion As String)
        EjecutaConTransaccion(
            Sub()
                Dim sql As New SqlServer.CuentasCorrientes(da)
                Dim numeros As New VentasNumeros(da)
                For Each pago As CuentaCorriente In pagos
                    Dim signo As Decimal = If(New TiposComprobantes(da).GetUno(pago.TipoComprobante.IdTipoComprobante).EsRecibo, -1D, 1D)
                    pago.NumeroComprobante = numeros.GetProximoNumero(pago.IdSucursal, pago.TipoComprobante.IdTipoComprobante, pago.Letra, pago.CentroEmisor)
                    numeros.ActualizarNumero(New VentaNumero With {.IdSucursal = pago.IdSucursal, .IdTipoComprobante = pago.TipoComprobante.IdTipoComprobante,
                                                                   .LetraFiscal = pago.Letra, .CentroEmisor = pago.CentroEmisor, .Numero = pago.NumeroComprobante, .Fecha = pago.Fecha})
                    pago.ImporteTotal *= signo
                    pago.Saldo *= signo
                    pago.CantidadCuotas = cantidadCuotas
                    sql.CuentasCorrientes_I(pago)
                    For cuota As Integer = 1 To cantidadCuotas
                        sql.CuentasCorrientesCuotas_I(New CuentaCorrientePago With {.IdSucursal = pago.IdSucursal, .TipoComprobante = pago.TipoComprobante,
                            .Letra = pago.Letra, .CentroEmisor = pago.CentroEmisor, .NumeroComprobante = pago.NumeroComprobante, .Cuota = cuota,
                            .FechaVencimiento = pago.FechaVencimiento, .ImporteCuota = pago.ImporteTotal / cantidadCuotas, .SaldoCuota = pago.Saldo / cantidadCuotas})
                    Next
                Next
            End Sub)
    End Sub

    ''' <summary>El comprobante con esa clave, o Nothing si no existe, en una conexión propia.</summary>
    Public Function GetUna(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String,
                           ByVal centroEmisor As Integer, ByVal numeroComprobante As Long) As CuentaCorriente
        Return EjecutaConConexion(Function() _GetUna(idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante))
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
