Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.BrasaVel.Entidades

Public Class VentasSIGA
    Inherits Brivitia.Reglas.Ventas

#Region "Atributos"

#End Region

#Region "Constructores"
    Sub New()
        MyBase.New()
    End Sub
    Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        MyBase.New(accesoDatos)
    End Sub
#End Region

#Region "Metodos Privados"
    ''' <summary>
    ''' Actualiza el CAE del Comprobante en proceso de impresión en la tabla RepartosComprobantes
    ''' </summary>
    ''' <param name="vtaActual">Comprobante último que quedó guardado</param>
    ''' <param name="vtaNueva">Comprobante Nuevo a guardar con los datos del último</param>
    Public Overrides Sub ActualizarCAEProceso(ByVal vtaActual As Brivitia.Entidades.Venta, ByVal vtaNueva As Brivitia.Entidades.Venta)
        ' Built on this rule's data access, so the route record update goes through the same data
        ' access as the sale being saved.
        Dim rpt As New RepartosComprobantes(Me.da)
        rpt.ActualizarComprobantePorComprobante(vtaActual, vtaNueva)
    End Sub

#End Region

#Region "Metodos Protegidos"
    ''' <summary>
    ''' Actualizo el comprobante original en la tabla de RepartosComprobantes si estoy dando de baja, es decir, marco que el comprobante anuló a otro
    ''' </summary>
    Protected Overrides Sub OnBeforeAnulaEliminaComprobantes(ByVal idSucursal As Integer, ByVal idTipoComprobanteOrigen As String, _
                                                       ByVal letraOrigen As String, ByVal centroEmisorOrigen As Integer, ByVal numeroComprobanteOrigen As Long, _
                                                       ByVal idTipoComprobanteDestino As String, ByVal letraDestino As String, _
                                                       ByVal centroEmisorDestino As Integer, ByVal numeroComprobanteDestino As Long)

        ' The base handling runs first, so if it throws, the route receipt record is not marked as
        ' cancelled by the destination receipt.
        MyBase.OnBeforeAnulaEliminaComprobantes(idSucursal, idTipoComprobanteOrigen, letraOrigen, centroEmisorOrigen, numeroComprobanteOrigen, _
                                                idTipoComprobanteDestino, letraDestino, centroEmisorDestino, numeroComprobanteDestino)

        ' This update is built on this rule's own data access, so it runs on the same data access
        ' as the sales operation.
        Dim rpt As New RepartosComprobantes(Me.da)
        rpt.ActualizarComprobantePorComprobante(idSucursal, idTipoComprobanteOrigen, letraOrigen, centroEmisorOrigen, numeroComprobanteOrigen, _
                                                idTipoComprobanteDestino, letraDestino, centroEmisorDestino, numeroComprobanteDestino)


    End Sub

#End Region


End Class
