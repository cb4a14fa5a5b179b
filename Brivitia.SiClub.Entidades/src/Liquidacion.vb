''' <summary>
''' Serializable settlement entity that adds no members to the base Liquidacion.
''' </summary>
<Serializable()>
Public Class Liquidacion
    Inherits Brivitia.Entidades.Liquidacion
End Class
