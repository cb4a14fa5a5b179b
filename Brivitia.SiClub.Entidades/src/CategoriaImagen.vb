''' <summary>
''' The card art of a member category (table CategoriasImagenes): front and back images as stored
''' bytes and the font colour names of the name and of the expiry date (Nothing when unset).
''' </summary>
<Serializable()>
Public Class CategoriaImagen
    Inherits Brivitia.Entidades.Entidad

    Public Property IdCategoria As Integer
    Public Property Foto As Byte()
    Public Property FotoReverso As Byte()
    Public Property ColorFuente As String
    Public Property ColorFuenteVto As String
End Class
