''' <summary>
''' One infraction of a charge, with its quantity and amounts.
''' </summary>
<Serializable()>
Public Class MovimientoInfraccionDetalle
    Inherits Entidad

    Public Property Infraccion As New Infraccion
    Public Property Cantidad As Decimal
    Public Property ImporteUnitario As Decimal
    Public Property ImporteTotal As Decimal

End Class
