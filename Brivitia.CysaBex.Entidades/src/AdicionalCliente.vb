''' <summary>
''' An add-on charge given to a client.
''' </summary>
<Serializable()>
Public Class AdicionalCliente
    Inherits Entidad

    Public Property IdCliente As Long
    Public Property IdAdicionalLiquidacion As Integer
    Public Property IdAdicional As Integer
    Public Property IdInmueble As Integer
    Public Property Cantidad As Decimal
    Public Property Monto As Decimal

    ''' <summary>
    ''' Has no member for IdInmueble. It adds CantidadAdicional and ImporteAdicional, which have no
    ''' property, and its values follow position.
    ''' </summary>
    Public Enum Columnas
        IdCliente
        IdAdicionalLiquidacion
        IdAdicional
        Cantidad
        Monto
        CantidadAdicional
        ImporteAdicional
    End Enum
End Class
