''' <summary>
''' A boat category of CysaBex.
''' </summary>
<Serializable()>
Public Class CategoriaEmbarcacion
    Inherits Brivitia.Entidades.CategoriaEmbarcacion

End Class
