''' <summary>
''' Forma de pago de un comprobante.
''' </summary>
<Serializable()>
Public Class VentaFormaPago
    Inherits Entidad

    Public Property IdFormasPago As Integer

End Class
