Imports Brivitia.Entidades
<Serializable()>
Public Class CategoriaImagen
    Inherits Entidad
End Class
