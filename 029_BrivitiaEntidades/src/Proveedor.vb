''' <summary>
''' A supplier: its document (type and number) and its id.
''' </summary>
<Serializable()>
Public Class Proveedor
    Inherits Entidad

    Public Property IdProveedor As Long
    Public Property TipoDocProveedor As String
    Public Property NroDocProveedor As Long
    Public Property NombreProveedor As String
End Class
