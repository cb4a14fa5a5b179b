Namespace Filtros

    ''' <summary>
    ''' The filters of the calendar-turns report (Brivitia.Win.InfTurnosCalendarios): the range of the turns' start
    ''' date and, where given, the calendar, the turn's state and the boat.
    ''' </summary>
    <Serializable()>
    Public Class GetPorRangoFechasFiltros

        Public Sub New(ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime)
            Me.FechaDesde = fechaDesde
            Me.FechaHasta = fechaHasta
        End Sub

        Public Property FechaDesde As DateTime
        Public Property FechaHasta As DateTime
        Public Property IdCalendario As Integer?
        Public Property IdEstadoTurno As Integer?
        Public Property IdEmbarcacion As Long?

    End Class

End Namespace
