Imports Brivitia.Datos

Public Class TiposComprobantes
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function TiposComprobantes_G1(ByVal idTipoComprobante As String) As DataTable
        Return Consultar(_da, "SELECT * FROM TiposComprobantes WHERE IdTipoComprobante = @id", "@id", idTipoComprobante)
    End Function

End Class
