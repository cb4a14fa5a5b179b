Imports Brivitia.Datos

Public Class VentasFormasPago
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "VentasFormasPago"
        Me.da = accesoDatos
    End Sub

    Public Function GetPorTipo(ByVal tipo As String) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.VentasFormasPago(da).VentasFormasPago_G(tipo))
    End Function

End Class
