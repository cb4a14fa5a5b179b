Imports Brivitia.Datos

''' <summary>
''' SQL de la tabla ClientesContactos: las personas de contacto de cada cliente.
''' </summary>
Public Class ClientesContactos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>El cliente del primer contacto con ese correo.</summary>
    Public Function ClientesContactos_GPorCorreo(ByVal correo As String) As DataTable
        Return Consultar(_da, "SELECT TOP 1 CC.IdCliente FROM ClientesContactos CC WHERE CC.CorreoElectronico = @correo ORDER BY CC.IdCliente, CC.IdContacto",
                         "@correo", correo)
    End Function

End Class
