''' <summary>
''' An incident logged at a gatehouse, with its state and the user it is assigned to.
''' </summary>
<Serializable()>
Public Class Novedad
    Inherits Entidad

    Public Enum Columnas
        IdNovedad
        FechaNovedad
        idAreaComun
        NombreAreaComun
        IdPorteria
        NombrePorteria
        Observacion
        FechaAlta
        Usuario
        IdEstadoNovedad
        NombreEstadoNovedad
        FechaEstado
        UsuarioAsignado
        Comentario
    End Enum

    Public Property IdNovedad As Integer
    Public Property FechaNovedad As Date
    Public Property AreaComun As New AreaComun
    Public Property Porteria As New Porteria
    Public Property Observacion As String
    Public Property FechaAlta As Date
    Public Property NovedadEstado As New NovedadEstado
    Public Property UsuarioAsignado As String
    Public Property FechaEstado As Date
    Public Property Comentario As String

End Class
