Imports Brivitia.Entidades
<Serializable()>
Public Class LiquidacionCargo
    Inherits Entidad
End Class
