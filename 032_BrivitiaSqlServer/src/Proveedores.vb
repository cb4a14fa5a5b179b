Imports Brivitia.Datos

''' <summary>
''' SQL de la tabla Proveedores.
''' </summary>
Partial Public Class Proveedores
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>Código, nombre y números de contacto de todos los proveedores, por nombre.</summary>
    Public Function Proveedores_GLivianos() As DataTable
        Return GetDataTable("SELECT P.IdProveedor, P.CodigoProveedor, P.NombreProveedor, P.WhatsApp, P.Celular, P.Telefono FROM Proveedores P ORDER BY P.NombreProveedor")
    End Function

    ''' <summary>El primer proveedor con ese correo.</summary>
    Public Function Proveedores_GPorCorreo(ByVal correo As String) As DataTable
        Return Consultar(_da, "SELECT TOP 1 P.IdProveedor FROM Proveedores P WHERE P.CorreoElectronico = @correo ORDER BY P.IdProveedor", "@correo", correo)
    End Function

    ''' <summary>The provider with that id: code, name and document.</summary>
    Public Function Proveedores_G1(ByVal idProveedor As Long) As DataTable
        Return Consultar(_da, "SELECT P.IdProveedor, P.CodigoProveedor, P.NombreProveedor, P.TipoDocProveedor, P.NroDocProveedor FROM Proveedores P WHERE P.IdProveedor = @id", "@id", idProveedor)
    End Function

End Class
