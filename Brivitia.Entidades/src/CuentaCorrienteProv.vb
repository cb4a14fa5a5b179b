''' <summary>
''' Movimiento de cuenta corriente de un proveedor (lo guarda Brivitia.SiCAP.Entidades.Movimiento; nadie lee sus miembros).
''' </summary>
<Serializable()>
Public Class CuentaCorrienteProv
    Inherits Entidad
End Class
