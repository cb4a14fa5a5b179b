Imports Brivitia.Datos

''' <summary>
''' SQL de la tabla Clientes.
''' </summary>
Partial Public Class Clientes
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>Código, nombre y números de contacto de todos los clientes, por nombre.</summary>
    Public Function Clientes_GLivianos() As DataTable
        Return GetDataTable("SELECT C.IdCliente, C.CodigoCliente, C.NombreCliente, C.WhatsApp, C.Celular, C.Telefono FROM Clientes C ORDER BY C.NombreCliente")
    End Function

    ''' <summary>El primer cliente con ese correo.</summary>
    Public Function Clientes_GPorCorreo(ByVal correo As String) As DataTable
        Return Consultar(_da, "SELECT TOP 1 C.IdCliente FROM Clientes C WHERE C.CorreoElectronico = @correo ORDER BY C.IdCliente", "@correo", correo)
    End Function

End Class
