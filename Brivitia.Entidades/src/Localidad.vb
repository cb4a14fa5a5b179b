''' <summary>
''' Localidad (tabla Localidades), con su provincia.
''' </summary>
<Serializable()>
Public Class Localidad
    Inherits Entidad

    Public Property IdLocalidad As Integer
    Public Property NombreLocalidad As String
    Public Property IdProvincia As String
    Public Property NombreProvincia As String

End Class
