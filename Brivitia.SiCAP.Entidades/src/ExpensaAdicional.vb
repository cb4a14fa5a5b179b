''' <summary>
''' An extra charge billed with a lot's expenses.
''' </summary>
<Serializable()>
Public Class ExpensaAdicional
    Inherits Entidad

    Public Property IdExpensa As Integer
    Public Property IdAdicional As Integer
    Public Property NombreAdicional As String
    Public Property ImporteAdicional As Decimal
    Public Property CantidadCuotas As Integer
    Public Property CuotaActual As Integer

End Class
