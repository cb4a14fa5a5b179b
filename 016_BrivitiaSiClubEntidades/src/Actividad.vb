Imports Brivitia.Entidades
<Serializable()>
Public Class Actividad
    Inherits Entidad
End Class
