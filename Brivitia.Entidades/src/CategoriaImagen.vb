''' <summary>
''' The credential art of a client category for one kind of shed (table CategoriasImagenes): front and back
''' images as stored bytes and the font colour names of the name and of the expiry date.
''' </summary>
<Serializable()>
Public Class CategoriaImagen
    Inherits Entidad

    Public Property IdCategoria As Integer
    Public Property IdTipoNave As Integer
    Public Property Foto As Byte()
    Public Property FotoReverso As Byte()
    Public Property ColorFuente As String
    Public Property ColorFuenteVto As String
End Class
