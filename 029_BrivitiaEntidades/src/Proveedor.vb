''' <summary>
''' Proveedor (tabla Proveedores): id, código, nombre y documento.
''' </summary>
<Serializable()>
Public Class Proveedor
    Inherits Entidad

    Public Property IdProveedor As Long
    Public Property CodigoProveedor As Long
    Public Property NombreProveedor As String
    Public Property TipoDocProveedor As String
    Public Property NroDocProveedor As Long

End Class
