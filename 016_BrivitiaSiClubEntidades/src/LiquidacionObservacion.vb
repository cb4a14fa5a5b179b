Imports Brivitia.Entidades
<Serializable()>
Public Class LiquidacionObservacion
    Inherits Entidad
End Class
