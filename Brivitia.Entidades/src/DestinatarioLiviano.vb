''' <summary>
''' Destinatario elegido en un buscador: un cliente o un proveedor con sus números de contacto.
''' </summary>
<Serializable()>
Public Class DestinatarioLiviano
    Inherits Entidad

    Public Property IdDestinatario As Long
    Public Property CodigoDestinatario As Long
    Public Property NombreDestinatario As String
    Public Property WhatsAppDestinatario As String
    Public Property CelularDestinatario As String
    Public Property TelefonoDestinatario As String

End Class
