''' <summary>
''' An infraction billed with a lot's expenses.
''' </summary>
<Serializable()>
Public Class ExpensaInfraccion
    Inherits Entidad

    Public Property IdExpensa As Integer
    Public Property IdMovimientoInfraccion As New MovimientoInfraccion

End Class
