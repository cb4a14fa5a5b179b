Imports Brivitia.Entidades
<Serializable()>
Public Class MotivoBaja
    Inherits Entidad
End Class
