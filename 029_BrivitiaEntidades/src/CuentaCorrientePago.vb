''' <summary>
''' An instalment of a sale on the current account.
''' </summary>
<Serializable()>
Public Class CuentaCorrientePago
    Inherits Entidad

    Public Property Cuota As Integer
    Public Property ImporteCuota As Decimal
    Public Property SaldoCuota As Decimal
    Public Property FechaVencimiento As Date
End Class
