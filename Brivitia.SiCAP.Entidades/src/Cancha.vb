''' <summary>
''' A court, its type, capacity and the hours it can be used.
''' </summary>
<Serializable()>
Public Class Cancha
    Inherits Entidad

    Public Enum Columnas
        IdCancha
        NombreCancha
        Capacidad
        habilitada
        idtipoCancha
        NombreTipoCancha
        horaUsoDesde
        horausoHasta
    End Enum

    Public Property idCancha As Integer
    Public Property NombreCancha As String
    Public Property capacidad As Integer
    Public Property habilitada As Boolean
    Public Property idTipoCancha As Integer
    Public Property NombreTipoCancha As String
    Public Property horausoDesde As String
    Public Property horausoHasta As String

End Class
