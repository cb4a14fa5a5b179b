''' <summary>
''' A lot's share of a monthly expenses settlement, with its due dates and amounts, the owner it is
''' billed to, and the extra charges and infractions billed with it.
''' </summary>
<Serializable()>
Public Class Expensa
    Inherits Entidad

    Public Property IdExpensa As Integer
    Public Property PeriodoLiquidacion As Integer
    Public Property IdInmueble As Integer
    Public Property CoefParticipacion As Decimal
    Public Property ExpensasInmueble As Decimal
    Public Property Propietario As New Brivitia.Entidades.Cliente
    Public Property PrimerVto As Date
    Public Property ImportePrimerVto As Decimal
    Public Property SegundoVto As Date
    Public Property ImporteSegundoVto As Decimal
    Public Property TercerVto As Date?
    Public Property ImporteTercerVto As Decimal?
    Public Property CuartoVto As Date?
    Public Property ImporteCuartoVto As Decimal?
    Public Property QuintoVto As Date?
    Public Property ImporteQuintoVto As Decimal?
    Public Property SaldoAnterior As Decimal
    Public Property SaldoConvenio As Decimal
    Public Property Adicionales As New List(Of ExpensaAdicional)
    Public Property Infracciones As New List(Of ExpensaInfraccion)

End Class
