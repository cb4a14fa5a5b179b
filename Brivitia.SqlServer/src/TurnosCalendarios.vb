Imports Brivitia.Datos

''' <summary>
''' SQL of the turns of the calendar of an application (table TurnosCalendarios).
''' </summary>
Public Class TurnosCalendarios
    Inherits Comunes

    Private ReadOnly _idAplicacion As Integer

    Public Sub New(ByVal da As DataAccess, ByVal idAplicacion As Integer)
        MyBase.New(da)
        _idAplicacion = idAplicacion
    End Sub

    ''' <summary>Marks as effective the pending turns of the boat whose type is one of tiposTurno (a comma-separated list).</summary>
    Public Sub Turnos_U_EsEfectivo(ByVal idEmbarcacion As Long, ByVal tiposTurno As String)
        For Each tipo As String In If(tiposTurno, "").Split(","c).Select(Function(t) t.Trim()).Where(Function(t) t <> "")
            Ejecutar(_da, "UPDATE TurnosCalendarios SET EsEfectivo = 1 WHERE IdEmbarcacion = @embarcacion AND IdTipoTurno = @tipo AND IdAplicacion = @aplicacion",
                     "@embarcacion", idEmbarcacion, "@tipo", tipo, "@aplicacion", _idAplicacion)
        Next
    End Sub

End Class
