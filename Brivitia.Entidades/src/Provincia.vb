''' <summary>
''' A province.
''' </summary>
<Serializable()>
Public Class Provincia
    Inherits Entidad

    ''' <summary>
    ''' A String id, the same type that Localidad.IdProvincia holds.
    ''' </summary>
    Public Property IdProvincia As String
    Public Property NombreProvincia As String

    Public Enum Columnas
        IdProvincia
        NombreProvincia
    End Enum
End Class
