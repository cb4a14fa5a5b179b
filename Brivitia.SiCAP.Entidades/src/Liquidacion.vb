''' <summary>
''' A monthly expenses settlement: its period, date, total and the expense items settled.
''' </summary>
<Serializable()>
Public Class Liquidacion
    Inherits Entidad

    Public Property PeriodoLiquidacion As Integer
    Public Property FechaLiquidacion As Date
    Public Property TotalLiquidacion As Decimal
    Public Property LiquidacionDetalle As New List(Of LiquidacionDetalle)

End Class
