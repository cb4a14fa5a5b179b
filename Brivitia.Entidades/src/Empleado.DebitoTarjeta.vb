''' <summary>
''' Whether a collector collects by card debit, and the card he uses.
''' </summary>
Partial Public Class Empleado

    Public Property DebitoTarjeta As Boolean
    Public Property IdTarjeta As Integer

End Class
