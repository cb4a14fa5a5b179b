Imports System.Text
Imports Brivitia.Datos

''' <summary>
''' SQL of the lines of sales vouchers. A vertical adds its own columns to the detail by products
''' through GetDetallePorProductos_CamposAdicionales.
''' </summary>
Public Class VentasProductos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>Columns after the shared ones of the detail by products (query alias V); none here.</summary>
    Protected Overridable Sub GetDetallePorProductos_CamposAdicionales(ByVal stb As StringBuilder)
    End Sub

End Class
