Imports Brivitia.Datos

''' <summary>
''' SQL of the clients' current accounts (table CuentasCorrientes: one row per voucher with its balance).
''' </summary>
Public Class CuentasCorrientes
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function Existe(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long) As Boolean
        Return Consultar(_da, "SELECT 1 FROM CuentasCorrientes WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND Letra = @letra AND CentroEmisor = @centro AND NumeroComprobante = @numero",
                         "@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numero).Rows.Count > 0
    End Function

End Class
