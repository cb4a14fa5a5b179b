''' <summary>
''' A settlement period of CysaBex. The rent (alquiler) and the expenses (expensas) of a period may
''' be settled apart or together (unificada); the stored TipoLiquidacion is 'A', 'E' or 'U'.
''' </summary>
<Serializable()>
Public Class Liquidacion
    Inherits Brivitia.Entidades.Liquidacion

    ''' <summary>
    ''' Every name that the callers compare with, each with the value of the kind of settlement that
    ''' it stands for where it is read ('A', 'E' or 'U').
    ''' </summary>
    Public Shadows Enum TipoLiquidacion
        Alquiler = 1
        Alquileres = 1
        Anticipo = 1
        Agrupados = 1
        Admision = 1
        Avituallamiento = 1
        Expensas = 2
        Expensa = 2
        Ejecutiva = 2
        Estacional = 2
        Enseñanza = 2
        Egreso = 2
        Efectivo = 2
        Unificada = 3
        Unica = 3
        Ultimo_Pago = 3
        Universitaria = 3
        Ulterior = 3
        Cuota = 3
        MenosUnAlquiler = 3
        ' The snapshot kinds that the screens ask ExisteFoto about: the expenses settlement's snapshot
        ' ('E') and the unified one ('U').
        FOTOCIERRE = 2
        InversionistaPeriodo = 2
        Comprobantes = 2
        FOTOFECHA = 3
        InversionistaHistorico = 3
        Inversionistas = 3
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
