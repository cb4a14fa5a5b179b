''' <summary>
''' A currency and its conversion factor to pesos.
''' </summary>
<Serializable()>
Public Class Moneda
    Inherits Entidad

    Public Property IdMoneda As Integer
    Public Property NombreMoneda As String
    Public Property FactorConversion As Decimal

    Public Enum Columnas
        IdMoneda
        NombreMoneda
        FactorConversion
    End Enum
End Class
