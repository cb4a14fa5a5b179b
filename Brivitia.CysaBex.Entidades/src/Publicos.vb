''' <summary>
''' The shared enumerations (Brivitia.Entidades.Publicos) under CysaBex's entities, where its
''' data layer names them.
''' </summary>
Public Class Publicos
    Inherits Brivitia.Entidades.Publicos

End Class
