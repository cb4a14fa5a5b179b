''' <summary>
''' A court's rate for a time band, for owners and for visitors.
''' </summary>
<Serializable()>
Public Class Tarifa
    Inherits Entidad

    Public Enum Columnas
        idTarifa
        horaDesde
        horaHasta
        Monto
    End Enum

    Public Property idtarifa As Integer
    Public Property horaDesde As String
    Public Property horaHasta As String
    Public Property idCancha As Integer
    Public Property NombreCancha As String
    Public Property monto As Decimal
    Public Property MontoVisitante As Decimal

End Class
