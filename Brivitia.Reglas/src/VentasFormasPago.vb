Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The forms of payment of sales.
''' </summary>
Public Class VentasFormasPago
    Inherits TablaSimple(Of VentaFormaPago)

    ''' <summary>
    ''' Builds a new DataAccess for this instance; pass one to the other constructor to share it.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "VentasFormasPago", "IdFormasPago", "NombreFormasPago")
    End Sub

    Public Function GetPorTipo(ByVal tipo As String) As DataTable
        ' The query runs through EjecutaConConexion with da, and the table from VentasFormasPago_G
        ' comes back unchanged.
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.VentasFormasPago(da).VentasFormasPago_G(tipo))
    End Function

End Class
