Imports Brivitia.Entidades

''' <summary>
''' The documents each delivery carries: a document replaced by another (the one with the CAE)
''' or cancelled by another is updated in its delivery. Works inside the sales rules' transaction.
''' </summary>
Public Class RepartosComprobantes
    Inherits Base

    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        NombreEntidad = "RepartosComprobantes"
        da = accesoDatos
    End Sub

    Public Sub ActualizarComprobantePorComprobante(ByVal vtaActual As Venta, ByVal vtaNueva As Venta)
        Call New SqlServer.RepartosComprobantes(da).RepartosComprobantes_UComprobante(vtaActual.IdSucursal, vtaActual.IdTipoComprobante, vtaActual.LetraComprobante,
            vtaActual.CentroEmisor, vtaActual.NumeroComprobante, vtaNueva.IdTipoComprobante, vtaNueva.LetraComprobante, vtaNueva.CentroEmisor,
            vtaNueva.NumeroComprobante, vtaNueva.CAE, vtaNueva.CAEVencimiento)
    End Sub

    Public Sub ActualizarComprobantePorComprobante(ByVal idSucursal As Integer, ByVal idTipoComprobanteOrigen As String, ByVal letraOrigen As String,
                                                   ByVal centroEmisorOrigen As Integer, ByVal numeroComprobanteOrigen As Long,
                                                   ByVal idTipoComprobanteDestino As String, ByVal letraDestino As String,
                                                   ByVal centroEmisorDestino As Integer, ByVal numeroComprobanteDestino As Long)
        Call New SqlServer.RepartosComprobantes(da).RepartosComprobantes_UAnulado(idSucursal, idTipoComprobanteOrigen, letraOrigen, centroEmisorOrigen,
            numeroComprobanteOrigen, idTipoComprobanteDestino, letraDestino, centroEmisorDestino, numeroComprobanteDestino)
    End Sub

End Class
