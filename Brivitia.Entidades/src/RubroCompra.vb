''' <summary>
''' Rubro de compra (lo guarda Brivitia.SiCAP.Entidades.Movimiento; nadie lee sus miembros).
''' </summary>
<Serializable()>
Public Class RubroCompra
    Inherits Entidad
End Class
