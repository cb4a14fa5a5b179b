Imports Brivitia.Entidades
<Serializable()>
Public Class Profesion
    Inherits Entidad
End Class
