''' <summary>
''' A settlement period of CysaBex. The rent (alquiler) and the expenses (expensas) of a period may
''' be settled apart or together (unificada); the stored TipoLiquidacion is 'A', 'E' or 'U'.
''' </summary>
<Serializable()>
Public Class Liquidacion
    Inherits Brivitia.Entidades.Liquidacion

    ''' <summary>
    ''' The kind of settlement, one name each (a combo lists them, and a name's first letter is the
    ''' stored 'A', 'E' or 'U'); the snapshot kinds that the screens ask ExisteFoto about are the
    ''' expenses settlement's ('E') and the unified one's ('U').
    ''' </summary>
    Public Shadows Enum TipoLiquidacion
        Alquiler = 1
        Expensas = 2
        Unificada = 3
    End Enum

    Public Property CantAccionesAlquileres As Decimal
    Public Property CantAccionesExpensas As Decimal
    Public Property CantAccionesInversionistas As Decimal
    Public Property ImporteAdicionalPorAccionOtros As Decimal
    Public Property ProcesoAlquileres As Boolean
    Public Property TotalAlquilerAnteriorCalculos As Decimal
    Public Property TotalExpensaAdicionalEslora As Decimal
    Public Property TotalGastosIntermAlq As Decimal
    Public Property TotalExpensaAdicionalAlturaTotal As Decimal
    Public Property CantAcciones As Decimal
    Public Property ProcesoExpensas As Boolean
    Public Property FechaFacturadoExpensas As Date
    Public Property FechaPagoGanancias As Date
    Public Property ImporteGananciasAdicPorAccion As Decimal

End Class
