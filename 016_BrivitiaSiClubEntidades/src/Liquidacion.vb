Imports Brivitia.Entidades
<Serializable()>
Public Class Liquidacion
    Inherits Entidad
End Class
