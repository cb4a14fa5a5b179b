Imports Brivitia.Entidades
<Serializable()>
Public Class Cancha
    Inherits Entidad
End Class
