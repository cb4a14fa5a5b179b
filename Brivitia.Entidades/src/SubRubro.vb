''' <summary>
''' A product sub-category with the discount (or surcharge) a customer gets on it.
''' </summary>
<Serializable()>
Public Class SubRubro
    Inherits Entidad

    Public Property IdSubRubro As Integer
    Public Property NombreSubRubro As String
    Public Property DescuentoRecargo As Decimal
End Class
