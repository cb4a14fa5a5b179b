''' <summary>
''' A form of payment of sales and the days it gives to pay.
''' </summary>
<Serializable()>
Public Class VentaFormaPago
    Inherits Entidad

    Public Property IdFormasPago As Integer
    Public Property NombreFormasPago As String
    Public Property Dias As Integer

    Public Enum Columnas
        IdFormasPago
        NombreFormasPago
        Dias
    End Enum

End Class
