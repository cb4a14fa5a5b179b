Imports Brivitia.Datos

''' <summary>
''' Rules of the purchase lines as the settlement passes them: how much of each line was applied to
''' settlements and how much is left.
''' </summary>
Public Class ComprasProductos
    Inherits Brivitia.Reglas.Base

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "ComprasProductos"
        da = accesoDatos
    End Sub

    ''' <summary>The purchase line; Nothing when it does not exist.</summary>
    Public Function GetUna(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer, ByVal numeroComprobante As Long,
                           ByVal idProveedor As Long, ByVal orden As Long, ByVal idConcepto As Integer) As Brivitia.Entidades.CompraProducto
        Dim dt As DataTable = New SqlServer.ComprasProductos(da).ComprasProductos_G1(idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante, idProveedor, orden, idConcepto)
        If dt.Rows.Count = 0 Then Return Nothing
        Dim dr As DataRow = dt.Rows(0)
        Return New Brivitia.Entidades.CompraProducto With {.IdSucursal = idSucursal, .IdTipoComprobante = idTipoComprobante, .Letra = letra, .CentroEmisor = centroEmisor,
                                                           .NumeroComprobante = numeroComprobante, .IdProveedor = idProveedor, .Orden = orden, .IdConcepto = idConcepto,
                                                           .Importe = CDec(dr("Importe")), .MontoAplicado = CDec(dr("MontoAplicado")), .MontoSaldo = CDec(dr("MontoSaldo")),
                                                           .PasajeMovimientos = CBool(dr("PasajeMovimiento"))}
    End Function

    ''' <summary>Stores the line's applied and outstanding amounts, on the caller's transaction.</summary>
    Public Sub _ModificarMontoAplicar(ByVal cp As Brivitia.Entidades.CompraProducto)
        Call New SqlServer.ComprasProductos(da).ModificarMontoAplicar(cp.IdSucursal, cp.IdTipoComprobante, cp.Letra, cp.CentroEmisor, cp.NumeroComprobante, cp.IdProveedor,
                                                                      cp.Orden, cp.IdConcepto, cp.PasajeMovimientos, cp.MontoAplicado, cp.MontoSaldo)
    End Sub

End Class
