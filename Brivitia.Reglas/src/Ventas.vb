Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Sales documents: issuing one numbers it from VentasNumeros and writes its header, lines and
''' observations on the caller's transaction.
''' </summary>
Public Class Ventas
    Inherits Base

    ''' <summary>Point of sale of the documents issued here.</summary>
    Public Const CentroEmisorPorDefecto As Short = 1

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "Ventas"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' Issues a document of type idTipoComprobante to the customer with the given lines (quantity
    ''' by list price, or by price where there is no list price) and observations. The letter is A
    ''' for types that carry taxes and X otherwise. Runs on the caller's transaction.
    ''' </summary>
    Public Function GrabarComprobante(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal idCliente As Long, ByVal idCaja As Integer,
                                      ByVal fecha As DateTime, ByVal vendedor As Empleado, ByVal idFormaPago As Integer, ByVal observacion As String,
                                      ByVal iva As Decimal, ByVal productos As List(Of VentaProducto), ByVal observaciones As List(Of VentaObservacion),
                                      ByVal imprimir As Boolean, ByVal metodo As Entidad.MetodoGrabacion, ByVal idFuncion As String, ByVal periodo As Integer,
                                      ByVal cheques As Object, ByVal tarjetas As Object) As Venta
        Dim tipo As TipoComprobante = New TiposComprobantes(da).GetUno(idTipoComprobante)
        Dim v As New Venta
        v.IdSucursal = idSucursal
        v.TipoComprobante = tipo
        v.LetraComprobante = If(tipo.UtilizaImpuestos, "A", "X")
        v.CentroEmisor = CentroEmisorPorDefecto
        v.Fecha = fecha
        v.Cliente.IdCliente = idCliente
        v.Usuario = If(Usuario.Actual Is Nothing, Nothing, Usuario.Actual.Nombre)
        For Each p As VentaProducto In productos
            v.ImporteTotal += p.Cantidad * If(p.PrecioLista <> 0, p.PrecioLista, p.Precio)
        Next

        Dim numeros As New VentasNumeros(da)
        v.NumeroComprobante = numeros.GetProximoNumero(idSucursal, idTipoComprobante, v.LetraComprobante, v.CentroEmisor)
        Dim sq As New Brivitia.SqlServer.Ventas(da)
        sq.Ventas_I(idSucursal, idTipoComprobante, v.LetraComprobante, v.CentroEmisor, v.NumeroComprobante, fecha, idCliente, v.ImporteTotal, periodo, observacion, v.Usuario)
        For Each p As VentaProducto In productos
            sq.VentasProductos_I(idSucursal, idTipoComprobante, v.LetraComprobante, v.CentroEmisor, v.NumeroComprobante, p.Orden, p.Producto.IdProducto, p.Producto.NombreProducto,
                                 p.Cantidad, If(p.PrecioLista <> 0, p.PrecioLista, p.Precio), p.Producto.Alicuota)
        Next
        For Each o As VentaObservacion In observaciones
            sq.VentasObservaciones_I(idSucursal, idTipoComprobante, v.LetraComprobante, v.CentroEmisor, v.NumeroComprobante, o.Linea, o.Observacion)
        Next
        numeros.ActualizarNumero(New VentaNumero With {.IdSucursal = idSucursal, .IdTipoComprobante = idTipoComprobante, .LetraFiscal = v.LetraComprobante,
                                                         .CentroEmisor = v.CentroEmisor, .Numero = v.NumeroComprobante, .Fecha = fecha})
        Return v
    End Function

    ''' <summary>
    ''' The document with its lines and observations, or an error when it does not exist. A vertical loads what its
    ''' sales keep beyond that (client, taxes, payment) in its override.
    ''' </summary>
    Public Overridable Function GetUna(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As Venta
        Return EjecutaConConexion(Function()
                                      Dim sq As New Brivitia.SqlServer.Ventas(da)
                                      Dim venta As Venta = CargaEntidad(Of Venta)(sq.Ventas_G1(idSucursal, idTipoComprobante, letra, centroEmisor, numero),
                                                    Sub(o, dr)
                                                        o.IdSucursal = CInt(dr(Venta.Columnas.IdSucursal.ToString))
                                                        o.TipoComprobante = New TiposComprobantes(da).GetUno(dr(Venta.Columnas.IdTipoComprobante.ToString).ToString)
                                                        o.LetraComprobante = dr(Venta.Columnas.LetraComprobante.ToString).ToString
                                                        o.CentroEmisor = CShort(dr(Venta.Columnas.CentroEmisor.ToString))
                                                        o.NumeroComprobante = CLng(dr(Venta.Columnas.NumeroComprobante.ToString))
                                                        o.Fecha = CDate(dr(Venta.Columnas.Fecha.ToString))
                                                        o.Cliente.IdCliente = CLng(dr(Venta.Columnas.IdCliente.ToString))
                                                        o.ImporteTotal = CDec(dr(Venta.Columnas.ImporteTotal.ToString))
                                                        o.Anulado = CBool(dr(Venta.Columnas.Anulado.ToString))
                                                        o.Observacion = dr("Observacion").ToString
                                                        o.Usuario = dr("Usuario").ToString
                                                    End Sub, Function() New Venta, AccionesSiNoExisteRegistro.Excepcion,
                                                    Function() String.Format("No existe el comprobante {0} {1} {2}-{3}", idTipoComprobante, letra, centroEmisor, numero))
                                      venta.VentasProductos = CargaLista(sq.VentasProductos_G(idSucursal, idTipoComprobante, letra, centroEmisor, numero),
                                                    Sub(p, dr)
                                                        p.IdSucursal = venta.IdSucursal
                                                        p.CentroEmisor = venta.CentroEmisor
                                                        p.Orden = CInt(dr("Orden"))
                                                        p.Producto = New Producto With {.IdProducto = dr("IdProducto").ToString, .NombreProducto = dr("NombreProducto").ToString}
                                                        p.Cantidad = CDec(dr("Cantidad"))
                                                        p.Precio = CDec(dr("Precio"))
                                                        p.PrecioNeto = p.Precio
                                                        p.AlicuotaImpuesto = CDec(dr("Alicuota"))
                                                        p.ImporteTotal = p.Precio * p.Cantidad
                                                        p.ImporteTotalNeto = p.ImporteTotal
                                                    End Sub, Function() New VentaProducto)
                                      venta.VentasObservaciones = CargaLista(sq.VentasObservaciones_G(idSucursal, idTipoComprobante, letra, centroEmisor, numero),
                                                    Sub(o, dr)
                                                        o.Linea = CInt(dr("Linea"))
                                                        o.Observacion = dr("Observacion").ToString
                                                    End Sub, Function() New VentaObservacion)
                                      Return venta
                                  End Function)
    End Function

    ''' <summary>The lines of the voucher (VentasProductos), in their order.</summary>
    Public Function GetProductos(ByVal venta As Venta) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.Ventas(da).VentasProductos_G(venta.IdSucursal, venta.IdTipoComprobante, venta.LetraComprobante,
                                                                                                venta.CentroEmisor, venta.NumeroComprobante))
    End Function

    ''' <summary>Marks the document as cancelled, under the user set on it.</summary>
    Public Sub AnularComprobante(ByVal comprobante As Venta, ByVal metodo As Entidad.MetodoGrabacion, ByVal idFuncion As String)
        EjecutaConTransaccion(Sub() Call New Brivitia.SqlServer.Ventas(da).Ventas_UAnulado(comprobante.IdSucursal, comprobante.IdTipoComprobante, comprobante.LetraComprobante,
                                                                               comprobante.CentroEmisor, comprobante.NumeroComprobante, comprobante.Usuario))
    End Sub

    ''' <summary>Deletes the documents with their lines and observations.</summary>
    Public Sub EliminaComprobantes(ByVal comprobantes As List(Of Venta))
        EjecutaConTransaccion(Sub()
                                  For Each c As Venta In comprobantes
                                      Call New Brivitia.SqlServer.Ventas(da).Ventas_D(c.IdSucursal, c.IdTipoComprobante, c.LetraComprobante, c.CentroEmisor, c.NumeroComprobante)
                                  Next
                              End Sub)
    End Sub

    ''' <summary>
    ''' Records the CAE that the tax authority gave a document, in one transaction: the sale keeps it and
    ''' ActualizarCAEProceso updates what the vertical keeps of that document.
    ''' </summary>
    Public Sub GrabarCAE(ByVal vtaActual As Venta, ByVal cae As String, ByVal vencimiento As Date)
        EjecutaConTransaccion(Sub()
                                  Dim vtaNueva As New Venta With {.IdSucursal = vtaActual.IdSucursal, .TipoComprobante = vtaActual.TipoComprobante,
                                      .LetraComprobante = vtaActual.LetraComprobante, .CentroEmisor = vtaActual.CentroEmisor,
                                      .NumeroComprobante = vtaActual.NumeroComprobante, .Fecha = vtaActual.Fecha, .Cliente = vtaActual.Cliente,
                                      .ImporteTotal = vtaActual.ImporteTotal, .CAE = cae, .CAEVencimiento = vencimiento}
                                  Call New Brivitia.SqlServer.Ventas(da).Ventas_UCAE(vtaNueva.IdSucursal, vtaNueva.IdTipoComprobante, vtaNueva.LetraComprobante,
                                                                                    vtaNueva.CentroEmisor, vtaNueva.NumeroComprobante, cae, vencimiento)
                                  ActualizarCAEProceso(vtaActual, vtaNueva)
                              End Sub)
    End Sub

    ''' <summary>
    ''' Updates what a vertical keeps of a document whose CAE was just recorded (vtaActual as it was,
    ''' vtaNueva with its CAE); runs inside GrabarCAE's transaction. The framework keeps nothing more.
    ''' </summary>
    Public Overridable Sub ActualizarCAEProceso(ByVal vtaActual As Venta, ByVal vtaNueva As Venta)
    End Sub

    ''' <summary>
    ''' Runs before a document (origen) is cancelled by another (destino), for what a vertical keeps of it.
    ''' </summary>
    Protected Overridable Sub OnBeforeAnulaEliminaComprobantes(ByVal idSucursal As Integer, ByVal idTipoComprobanteOrigen As String,
                                                               ByVal letraOrigen As String, ByVal centroEmisorOrigen As Integer, ByVal numeroComprobanteOrigen As Long,
                                                               ByVal idTipoComprobanteDestino As String, ByVal letraDestino As String,
                                                               ByVal centroEmisorDestino As Integer, ByVal numeroComprobanteDestino As Long)
    End Sub

    ''' <summary>
    ''' The documents of the deliveries (repartos) in the range that have no CAE yet, each with the
    ''' customer's document and the VAT that the CAE request needs.
    ''' </summary>
    Public Function GetComprobantesSinCAE(ByVal numeroRepartoDesde As Integer, ByVal numeroRepartoHasta As Integer) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.RepartosComprobantes(da).GetSinCAE(numeroRepartoDesde, numeroRepartoHasta))
    End Function

    ''' <summary>
    ''' Asks the tax authority for the CAE of each document of the deliveries in the range that has none and
    ''' records it (GrabarCAE). Returns one line per document: its number and its CAE, or why it was refused.
    ''' </summary>
    Public Function SolicitarCAE(ByVal numeroRepartoDesde As Integer, ByVal numeroRepartoHasta As Integer) As List(Of String)
        Dim resultado As New List(Of String)
        Dim afip As New FacturaElectronica(New Parametros(da))
        For Each dr As DataRow In GetComprobantesSinCAE(numeroRepartoDesde, numeroRepartoHasta).Rows
            Dim v As Venta = GetUna(CInt(dr(Venta.Columnas.IdSucursal.ToString)), dr(Venta.Columnas.IdTipoComprobante.ToString).ToString,
                                    dr(Venta.Columnas.LetraComprobante.ToString).ToString, CShort(dr(Venta.Columnas.CentroEmisor.ToString)),
                                    CLng(dr(Venta.Columnas.NumeroComprobante.ToString)))
            Dim nombre As String = String.Format("{0} {1} {2:0000}-{3:00000000}", v.IdTipoComprobante, v.LetraComprobante, v.CentroEmisor, v.NumeroComprobante)
            Try
                Dim cae As KeyValuePair(Of String, Date) = afip.SolicitarCAE(v, dr("TipoDocCliente").ToString, If(IsDBNull(dr("NroDocCliente")), 0, CLng(dr("NroDocCliente"))),
                                                                             CDec(dr("ImporteIva")))
                GrabarCAE(v, cae.Key, cae.Value)
                resultado.Add(nombre & ": CAE " & cae.Key)
            Catch ex As Exception
                resultado.Add(nombre & ": " & ex.Message)
            End Try
        Next
        Return resultado
    End Function

    ''' <summary>
    ''' The gross-income perceptions of a sale: one per activity of the client (dtJurisdiccion, with
    ''' IdProvincia and Alicuota) whose rate is not zero, on the sale's subtotal.
    ''' </summary>
    Protected Function GetMontoPercepcionIIBB(ByVal cliente As Cliente, ByVal dtJurisdiccion As DataTable, ByVal subtotal As Decimal, ByVal importeTotal As Decimal,
                                              ByVal fecha As Date) As List(Of PercepcionVentaCalculo)
        Dim lista As New List(Of PercepcionVentaCalculo)
        For Each r As DataRow In dtJurisdiccion.Rows
            Dim alicuota As Decimal = If(IsDBNull(r("Alicuota")), 0D, CDec(r("Alicuota")))
            If alicuota = 0D Then Continue For
            lista.Add(New PercepcionVentaCalculo With {.IdProvincia = r("IdProvincia").ToString(), .Alicuota = alicuota, .BaseImponible = subtotal,
                                                       .Monto = subtotal * alicuota / 100D})
        Next
        Return lista
    End Function

End Class
