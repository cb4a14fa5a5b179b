''' <summary>
''' An extra charge billed to lots with the expenses, once or in instalments.
''' </summary>
<Serializable()>
Public Class Adicional
    Inherits Entidad

    Public Enum Columnas
        IdAdicional
        Nombre
        NombreAdicional
        Monto
        Activo
        ImprimeVoucher
        CantidadMeses
        ModificaImporte
        CantidadCuotas
        CuotaActual
    End Enum

    Public Property IdAdicional As Integer
    Public Property NombreAdicional As String
    Public Property Monto As Decimal
    Public Property Activo As Boolean
    Public Property ImprimeVoucher As Boolean
    Public Property CantidadMeses As Integer
    Public Property ModificaImporte As Boolean
    Public Property CantidadCuotas As Integer
    Public Property CuotaActual As Integer

End Class
