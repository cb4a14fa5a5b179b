Imports Brivitia.Datos

''' <summary>
''' SQL of how a supplier's voucher is shared out over the common areas of the complex (table
''' ComprasDistribucionExpensas: the amount of the voucher that each area bears).
''' </summary>
Public Class ComprasDistribucionExpensas
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>The voucher's areas with what each bears, whether the area is a shed (Nave) and which.</summary>
    Public Function GetPorComprobante(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer,
                                      ByVal numeroComprobante As Long, ByVal idProveedor As Long) As DataTable
        Return Consultar(_da, "SELECT D.IdAreaComun, A.NombreAreaComun, A.Nave, A.IdNave, D.Importe" &
                              " FROM ComprasDistribucionExpensas D INNER JOIN AreasComunes A ON A.IdAreaComun = D.IdAreaComun" &
                              " WHERE D.IdSucursal = @sucursal AND D.IdTipoComprobante = @tipo AND D.Letra = @letra AND D.CentroEmisor = @centro" &
                              " AND D.NumeroComprobante = @numero AND D.IdProveedor = @proveedor ORDER BY D.IdAreaComun",
                         "@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numeroComprobante,
                         "@proveedor", idProveedor)
    End Function

End Class
