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
    Public Property CodigoProveedor As Long

    ''' <summary>Fechas de presentación de la documentación del proveedor (Nothing: no presentada).</summary>
    Public Property FechaHigSeg As Date?
    Public Property FechaRes559 As Date?
    Public Property FechaIndiceInc As Date?
    Public Property FechaIndemnidad As Date?

End Class
