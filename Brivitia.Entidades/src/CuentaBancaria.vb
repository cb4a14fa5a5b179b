''' <summary>
''' Cuenta bancaria de la empresa (la de una transferencia o un cheque).
''' </summary>
<Serializable()>
Public Class CuentaBancaria
    Inherits Entidad

    Public Property IdCuentaBancaria As Integer

End Class
