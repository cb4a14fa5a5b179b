''' <summary>
''' A line of the follow-up log of a CRM novelty.
''' </summary>
<Serializable()>
Public Class CRMNovedadSeguimiento
    Inherits Entidad

    Public Property IdTipoNovedad As String
    Public Property IdNovedad As Long
    Public Property FechaSeguimiento As Date
    Public Property Comentario As String
    Public Property Interlocutor As String
    Public Property EsComentarioPrivado As Boolean
    Public Property IdEstadoNovedad As Integer

    Public Sub New()
    End Sub

    ''' <summary>A follow-up line of the novelty at the date, with its comment and who it was with.</summary>
    Public Sub New(ByVal novedad As CRMNovedad, ByVal fecha As Date, ByVal comentario As String, ByVal interlocutor As String,
                   ByVal esComentarioPrivado As Boolean, ByVal idEstadoNovedad As Integer, ByVal usuario As String, ByVal proximoContacto As Date?)
        Me.IdTipoNovedad = novedad.IdTipoNovedad
        Me.IdNovedad = novedad.IdNovedad
        Me.FechaSeguimiento = fecha
        Me.Comentario = comentario
        Me.Interlocutor = interlocutor
        Me.EsComentarioPrivado = esComentarioPrivado
        Me.IdEstadoNovedad = idEstadoNovedad
        Me.Usuario = usuario
        Me.FechaProximoContacto = proximoContacto
    End Sub

    Public Property FechaProximoContacto As Date?
End Class
