''' <summary>
''' What one share earns in a period: expenses, net and liquid per share.
''' </summary>
<Serializable()>
Public Class LiquidacionPagoPorAccion
    Inherits Entidad

    Public Property PeriodoLiquidacion As Integer
    Public Property CantidadAcciones As Decimal
    Public Property Pies As Decimal
    Public Property CoeficienteDistribucionExpensas As Decimal
    Public Property ExpensasPorAccion As Decimal
    Public Property NetoPorAccion As Decimal
    Public Property LiquidoPorAccion As Decimal
    ''' <summary>
    ''' LiquidoPorAccion and LiquidoPorAccionCalculado are kept apart, and this class computes
    ''' neither.
    ''' </summary>
    Public Property LiquidoPorAccionCalculado As Decimal
    Public Property LiquidoTotalPorPies As Decimal

    ''' <summary>
    ''' Eleven members against nine properties: Cantidad and Coeficiente have no property here, so
    ''' LiquidoTotalPorPies is 8, Cantidad 9 and Coeficiente 10.
    ''' </summary>
    Public Enum Columnas
        PeriodoLiquidacion
        CantidadAcciones
        Pies
        CoeficienteDistribucionExpensas
        ExpensasPorAccion
        NetoPorAccion
        LiquidoPorAccion
        LiquidoPorAccionCalculado
        LiquidoTotalPorPies
        Cantidad
        Coeficiente
    End Enum
End Class
