Imports System.Drawing
''' <summary>
''' The card art of a member category (table CategoriasImagenes): front and back images and the
''' font colours of the name and of the expiry date.
''' </summary>
<Serializable()>
Public Class CategoriaImagen
    Inherits Brivitia.Entidades.Entidad

    Public Property IdCategoria As Integer
    Public Property Foto As Image
    Public Property FotoReverso As Image
    Public Property ColorFuente As Color = Color.Black
    Public Property ColorFuenteVto As Color = Color.Red
End Class
