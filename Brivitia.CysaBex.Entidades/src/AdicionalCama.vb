''' <summary>
''' An add-on charge given to a rack.
''' </summary>
<Serializable()>
Public Class AdicionalCama
    Inherits Entidad

    Public Property IdCama As Integer
    Public Property IdAdicionalLiquidacion As Integer
    Public Property Cantidad As Decimal
    Public Property Monto As Decimal

    Public Enum Columnas
        IdCama
        IdAdicionalLiquidacion
        Cantidad
        Monto
        CantidadAdicional
        ImporteAdicional
    End Enum
End Class
