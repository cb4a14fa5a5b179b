''' <summary>
''' Copia local de un correo de una bandeja (tabla Mensajes). IdMensaje numera los mensajes de
''' cada bandeja; Uids es el identificador del mensaje en la carpeta del servidor. TipoContacto
''' (CLI o PRV) dice si IdCliente o IdProveedor vincula el correo a un cliente o a un proveedor.
''' </summary>
<Serializable()>
Public Class Mensaje
    Inherits Entidad

    Public Property IdBandeja As String
    Public Property IdMensaje As Integer
    Public Property IdUsuario As String
    Public Property Uids As Integer
    Public Property Asunto As String
    Public Property Remitente As String
    Public Property Destinatarios As String
    Public Property CopiaPara As String
    Public Property CopiaOculta As String
    Public Property FechaEnvio As Date
    Public Property CuerpoTexto As String
    Public Property CuerpoHtml As String
    Public Property Leido As Boolean
    Public Property TipoContacto As String
    Public Property IdCliente As Long?
    Public Property IdProveedor As Long?
    Public Property Adjuntos As Boolean
    Public Property ArchivosAdj As List(Of MensajeAdjunto) = New List(Of MensajeAdjunto)

End Class
