''' <summary>
''' A note that goes on a member's invoice for one settlement period (table
''' LiquidacionesObservaciones).
''' </summary>
<Serializable()>
Public Class LiquidacionObservacion
    Inherits Brivitia.Entidades.Entidad

    Public Property IdLiquidacionObservacion As Integer
    Public Property IdCliente As Long
    Public Property Observacion As String

    Public Enum Columnas
        IdLiquidacionObservacion
        IdCliente
        Observacion
    End Enum
End Class
