Imports Brivitia.Entidades
<Serializable()>
Public Class LiquidacionDetalleCliente
    Inherits Entidad
End Class
