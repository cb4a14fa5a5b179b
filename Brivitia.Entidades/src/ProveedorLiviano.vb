''' <summary>
''' Datos breves de un proveedor (tabla Proveedores) para buscadores: código, nombre y sus números
''' de contacto.
''' </summary>
<Serializable()>
Partial Public Class ProveedorLiviano
    Inherits Entidad

    Public Property IdProveedor As Long
    Public Property CodigoProveedor As Long
    Public Property NombreProveedor As String
    Public Property WhatsAppProveedor As String
    Public Property CelularProveedor As String
    Public Property TelefonoProveedor As String

End Class
