''' <summary>
''' A cheque (own or third-party) given in a payment.
''' </summary>
<Serializable()>
Public Class Cheque
    Inherits Entidad

    Public Property IdCheque As Long
    Public Property NumeroCheque As Long
    Public Property Importe As Decimal
End Class
