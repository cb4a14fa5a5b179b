Imports Brivitia.Entidades
<Serializable()>
Public Class Categoria
    Inherits Entidad
End Class
