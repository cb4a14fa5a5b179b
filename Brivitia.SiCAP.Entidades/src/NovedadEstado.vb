''' <summary>
''' A state of an incident, and whether it asks for a user to assign.
''' </summary>
<Serializable()>
Public Class NovedadEstado
    Inherits Entidad

    Public Enum Columnas
        IdEstadoNovedad
        NombreEstadoNovedad
        Posicion
        SolicitaUsuario
    End Enum

    Public Property IdEstadoNovedad As String
    Public Property NombreEstadoNovedad As String
    Public Property Posicion As Integer
    Public Property SolicitaUsuario As Boolean

End Class
