''' <summary>
''' An add-on charge concept that the settlement adds to racks or clients (amount, months, instalments).
''' </summary>
<Serializable()>
Public Class AdicionalLiquidacion
    Inherits Entidad

    Public Property IdAdicionalLiquidacion As Integer
    Public Property NombreAdicionalLiquidacion As String
    Public Property Monto As Decimal
    Public Property IdProducto As String
    Public Property Activo As Boolean
    Public Property CantidadMeses As Integer
    ''' <summary>
    ''' Nullable, so an unset instalment count stays Nothing instead of 0. CantidadMeses and
    ''' CuotaActual are plain Integers and start at 0.
    ''' </summary>
    Public Property CantidadCuotas As Integer?
    Public Property CuotaActual As Integer
    Public Property ImprimeVoucher As Boolean
    Public Property ModificaCantidad As Boolean
    Public Property ModificaImporte As Boolean
    ''' <summary>
    ''' Not created with the instance, so it is Nothing until assigned. IdProducto is set on its
    ''' own.
    ''' </summary>
    Public Property Producto As Brivitia.Entidades.Producto

    Public Enum Columnas
        IdAdicionalLiquidacion
        NombreAdicionalLiquidacion
        Monto
        IdProducto
        Activo
        CantidadMeses
        CantidadCuotas
        CuotaActual
        ImprimeVoucher
        ModificaCantidad
        ModificaImporte
        IdAdicional
        Nombre
        Producto
    End Enum

    ''' <summary>
    ''' A separate enum, so MontoTotal starts again at 0, and adding here leaves the positional
    ''' values of Columnas unchanged.
    ''' </summary>
    Public Enum ColumnasAdicionales
        MontoTotal
    End Enum
End Class
