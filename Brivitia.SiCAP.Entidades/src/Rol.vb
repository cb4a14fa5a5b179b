''' <summary>
''' A role of the users (table Roles).
''' </summary>
<Serializable()>
Public Class Rol
    Inherits Entidad

    Public Property Id As String
    Public Property Nombre As String
    Public Property Descripcion As String

End Class
