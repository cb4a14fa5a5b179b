''' <summary>
''' A sale's entry on the client's current account and its instalments.
''' </summary>
<Serializable()>
Public Class CuentaCorriente
    Inherits Entidad

    Public Property Pagos As New List(Of CuentaCorrientePago)
End Class
