''' <summary>
''' A settlement period (yyyyMM) with its totals and, once invoiced, its billing date and VAT totals.
''' </summary>
<Serializable()>
Public Class Liquidacion
    Inherits Entidad

    ''' <summary>
    ''' Only one settlement kind exists, porMes, which matches the monthly yyyyMM period.
    ''' </summary>
    Public Enum TipoLiquidacion
        porMes
    End Enum

    Public Property PeriodoLiquidacion As Integer
    Public Property FechaLiquidacion As Date
    Public Property TotalExpensas As Decimal
    Public Property TotalAlquiler As Decimal
    Public Property TotalServicios As Decimal
    Public Property TotalGastosAdmin As Decimal
    Public Property TotalLiquidacion As Decimal
    ''' <summary>
    ''' A Date, not Date?, so an instance not yet invoiced holds Date's default value rather than
    ''' Nothing.
    ''' </summary>
    Public Property FechaFacturado As Date
    Public Property TotalGastosNoGravado As Decimal
    ''' <summary>
    ''' The tax and net totals pair by suffix: each TotalGastosIVA field goes with the
    ''' TotalGastosNeto field of the same suffix.
    ''' </summary>
    Public Property TotalGastosIVA105 As Decimal
    Public Property TotalGastosIVA210 As Decimal
    Public Property TotalGastosIVA270 As Decimal
    Public Property TotalGastosNeto105 As Decimal
    Public Property TotalGastosNeto210 As Decimal
    Public Property TotalGastosNeto270 As Decimal
    Public Property TotalAlquilerAnterior As Decimal
    Public Property TotalGastosOperativos As Decimal

    ''' <summary>
    ''' Shadows hides the base Entidad member named Columnas; the 17 names follow the properties'
    ''' order, so TotalLiquidacion is 6.
    ''' </summary>
    Public Shadows Enum Columnas
        PeriodoLiquidacion
        FechaLiquidacion
        TotalExpensas
        TotalAlquiler
        TotalServicios
        TotalGastosAdmin
        TotalLiquidacion
        FechaFacturado
        TotalGastosNoGravado
        TotalGastosIVA105
        TotalGastosIVA210
        TotalGastosIVA270
        TotalGastosNeto105
        TotalGastosNeto210
        TotalGastosNeto270
        TotalAlquilerAnterior
        TotalGastosOperativos
    End Enum
End Class
