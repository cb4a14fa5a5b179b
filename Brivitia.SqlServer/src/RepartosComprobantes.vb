Imports Brivitia.Datos

''' <summary>
''' SQL of the documents each delivery (reparto) carries, as the CAE request reads them.
''' </summary>
Public Class RepartosComprobantes
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>The documents of the deliveries in the range that have no CAE yet, with what the CAE request needs.</summary>
    Public Function GetSinCAE(ByVal numeroRepartoDesde As Integer, ByVal numeroRepartoHasta As Integer) As DataTable
        Return ConsultarConParametros(_da, "SELECT RC.NumeroReparto, RC.IdSucursal, RC.IdTipoComprobante, RC.LetraComprobante, RC.CentroEmisor, RC.NumeroComprobante," &
                                      " V.Fecha, V.IdCliente, C.TipoDocCliente, C.NroDocCliente, V.ImporteTotal, V.ImporteIva" &
                                      " FROM RepartosComprobantes RC" &
                                      " INNER JOIN Ventas V ON V.IdSucursal = RC.IdSucursal AND V.IdTipoComprobante = RC.IdTipoComprobante AND V.LetraComprobante = RC.LetraComprobante" &
                                      " AND V.CentroEmisor = RC.CentroEmisor AND V.NumeroComprobante = RC.NumeroComprobante" &
                                      " LEFT JOIN Clientes C ON C.IdCliente = V.IdCliente" &
                                      " WHERE RC.NumeroReparto BETWEEN @desde AND @hasta AND RC.CAE IS NULL AND RC.NumeroComprobanteAnula IS NULL" &
                                      " ORDER BY RC.NumeroReparto, RC.NumeroComprobante", "@desde", numeroRepartoDesde, "@hasta", numeroRepartoHasta)
    End Function

End Class
