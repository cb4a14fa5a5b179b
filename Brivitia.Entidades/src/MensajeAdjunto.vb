''' <summary>
''' Nombre de un archivo adjunto de un mensaje (tabla MensajesAdjuntos); el archivo queda en el
''' servidor de correo.
''' </summary>
<Serializable()>
Public Class MensajeAdjunto
    Inherits Entidad

    Public Property IdBandeja As String
    Public Property IdMensaje As Integer
    Public Property IdUsuario As String
    Public Property IdAdjunto As Integer
    Public Property NombAdjun As String

End Class
