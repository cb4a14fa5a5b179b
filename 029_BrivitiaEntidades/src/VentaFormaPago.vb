''' <summary>
''' A form of payment of sales (cash, current account...).
''' </summary>
<Serializable()>
Public Class VentaFormaPago
    Inherits Entidad

    Public Property IdFormasPago As Integer
End Class
