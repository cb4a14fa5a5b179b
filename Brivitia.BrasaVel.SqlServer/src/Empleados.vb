Imports Brivitia.Datos

''' <summary>
''' SQL of the sellers (Empleados) as BrasaVel's routes join them to customers.
''' </summary>
Public Class Empleados
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>The sellers of the routes that visit the customer.</summary>
    Public Function GetVendedoresDelCliente(ByVal idCliente As Long) As DataTable
        Return ConsultarConParametros(_da, "SELECT DISTINCT E.IdEmpleado, E.NombreEmpleado, E.IdBanco, B.NombreBanco, E.TipoDocEmpleado, E.NroDocEmpleado" &
                                      " FROM Empleados E INNER JOIN Rutas R ON R.TipoDocVendedor = E.TipoDocEmpleado AND R.NroDocVendedor = E.NroDocEmpleado" &
                                      " INNER JOIN RutasClientes RC ON RC.IdRuta = R.IdRuta LEFT JOIN Bancos B ON B.IdBanco = E.IdBanco" &
                                      " WHERE RC.IdCliente = @cliente ORDER BY E.NombreEmpleado", "@cliente", idCliente)
    End Function

End Class
