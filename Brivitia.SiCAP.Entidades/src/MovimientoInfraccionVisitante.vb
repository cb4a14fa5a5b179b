''' <summary>
''' A visitor involved in an infraction charge.
''' </summary>
<Serializable()>
Public Class MovimientoInfraccionVisitante
    Inherits Entidad

    Public Property TipoDocVisitante As String
    Public Property NroDocVisitante As Integer

End Class
