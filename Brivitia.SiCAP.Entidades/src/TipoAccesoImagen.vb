''' <summary>
''' The credential picture of an access type: the image printed on its cards and the colour of
''' the text printed over it.
''' </summary>
Public Class TipoAccesoImagen
    Inherits Entidad

    Public Enum Columnas
        IdTipoAccesoImagen
        IdTipoAcceso
        ColorFuente
        Foto
    End Enum

    Public Property IdTipoAccesoImagen As Integer
    Public Property IdTipoAcceso As String
    Public Property ColorFuente As String
    Public Property Foto As Byte()

End Class
