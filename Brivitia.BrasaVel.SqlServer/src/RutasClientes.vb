Imports Brivitia.Datos

''' <summary>
''' SQL of RutasClientes: the customers a route visits, by weekday and order.
''' </summary>
Public Class RutasClientes
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function RutasClientes_G(ByVal idRuta As Integer) As DataTable
        Return ConsultarConParametros(_da, "SELECT RC.IdRuta, RC.IdCliente, C.NombreCliente, RC.Dia, RC.Orden FROM RutasClientes RC" &
                                      " LEFT JOIN Clientes C ON C.IdCliente = RC.IdCliente WHERE RC.IdRuta = @id ORDER BY RC.Dia, RC.Orden", "@id", idRuta)
    End Function

    Public Sub RutasClientes_D(ByVal idRuta As Integer)
        EjecutarConParametros(_da, "DELETE FROM RutasClientes WHERE IdRuta = @id", "@id", idRuta)
    End Sub

    ''' <summary>
    ''' Gives every customer that a route visits the seller and the carrier of that route (of the
    ''' first of its routes, where it is on several).
    ''' </summary>
    Public Sub NormalizaClienteSegunRuta()
        Const RutaDelCliente As String = "(SELECT MIN(RC.IdRuta) FROM RutasClientes RC WHERE RC.IdCliente = Clientes.IdCliente)"
        Execute("UPDATE Clientes SET" &
                " TipoDocVendedor = (SELECT R.TipoDocVendedor FROM Rutas R WHERE R.IdRuta = " & RutaDelCliente & ")," &
                " NroDocVendedor = (SELECT R.NroDocVendedor FROM Rutas R WHERE R.IdRuta = " & RutaDelCliente & ")," &
                " IdTransportista = (SELECT R.IdTransportista FROM Rutas R WHERE R.IdRuta = " & RutaDelCliente & ")" &
                " WHERE IdCliente IN (SELECT IdCliente FROM RutasClientes)")
    End Sub

End Class
