Imports Brivitia.BrasaVel.Entidades

''' <summary>
''' The customers a route visits.
''' </summary>
Public Class RutasClientes
    Inherits Base

    Public Sub New()
        Me.New(New Datos.DataAccess)
    End Sub

    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        NombreEntidad = "RutasClientes"
        da = accesoDatos
    End Sub

    ''' <summary>Removes the route's customers (inside the caller's transaction).</summary>
    Public Overloads Sub Borrar(ByVal ruta As Ruta)
        Call New SqlServer.RutasClientes(da).RutasClientes_D(ruta.IdRuta)
    End Sub

    ''' <summary>The customers of the route, one row each per weekday it visits them.</summary>
    Public Function GetPorVendedor(ByVal idRuta As Integer) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.RutasClientes(da).RutasClientes_G(idRuta))
    End Function

End Class
