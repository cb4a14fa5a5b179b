Namespace Cache

    ''' <summary>
    ''' The lookups of the turn calendar, read once per program run.
    ''' </summary>
    Public Class TurnosCacheHandler

        Private Shared ReadOnly _instancia As New TurnosCacheHandler()

        Public Shared ReadOnly Property Instancia As TurnosCacheHandler
            Get
                Return _instancia
            End Get
        End Property

        ''' <summary>The states of the turns (a BusquedaCacheadaCommon of EstadoTurno).</summary>
        Public ReadOnly Property EstadosTurnos As Object = New Ayudante.BusquedaCacheadaCommon(Of Brivitia.Entidades.EstadoTurno)(
            "SELECT IdEstadoTurno, NombreEstadoTurno, Finalizado FROM EstadosTurnos ORDER BY IdEstadoTurno")

    End Class

End Namespace
