''' <summary>
''' Un tramo de un interés: hasta cuántos días después del vencimiento rige y el porcentaje que recarga.
''' </summary>
<Serializable()>
Public Class InteresDias
    Inherits Entidad

    Public Property DiasHasta As Integer
    Public Property Interes As Decimal

End Class
