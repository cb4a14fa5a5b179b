''' <summary>
''' A court type.
''' </summary>
<Serializable()>
Public Class TipoCancha
    Inherits Entidad

    Public Enum Columnas
        IdTipoCancha
        NombreTipoCancha
        descripcion
    End Enum

    ''' <summary>
    ''' Integer key, unlike the text keys of Porteria, Sector and TipoAcceso.
    ''' </summary>
    Public Property idTipoCancha As Integer
    Public Property NombreTipoCancha As String

End Class
