''' <summary>
''' An extra charge assigned to a lot, with its amount.
''' </summary>
<Serializable()>
Public Class InmuebleAdicional
    Inherits Entidad

    Public Enum Columnas
        IdInmueble
        IdAdicional
        Monto
    End Enum

    Public Property IdInmueble As Integer
    Public Property IdAdicional As Integer
    Public Property Monto As Decimal

End Class
