''' <summary>
''' Tipo de movimiento de compra (lo guarda Brivitia.SiCAP.Entidades.Movimiento; nadie lee sus miembros).
''' </summary>
<Serializable()>
Public Class TipoMovimiento
    Inherits Entidad
End Class
