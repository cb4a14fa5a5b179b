''' <summary>
''' Bandeja de mensajes (tabla Bandejas): IdBandeja es la clave con que se guardan sus mensajes
''' (INBOX, SENTS), RutaBandeja la carpeta del servidor y TipoBandeja el medio (CORREO).
''' </summary>
<Serializable()>
Public Class Bandeja
    Inherits Entidad

    Public Property IdBandeja As String
    Public Property RutaBandeja As String
    Public Property TipoBandeja As String

End Class
