''' <summary>
''' A client state.
''' </summary>
<Serializable()>
Public Class EstadoCliente
    Inherits Entidad

    ''' <summary>
    ''' Id and name of the client state.
    ''' </summary>
    Public Property IdEstadoCliente As Integer
    Public Property NombreEstadoCliente As String

    ''' <summary>
    ''' Shadows Entidad.Columnas, naming these two columns.
    ''' </summary>
    Public Enum Columnas
        IdEstadoCliente
        NombreEstadoCliente
    End Enum
End Class
