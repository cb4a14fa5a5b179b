''' <summary>
''' A street record: its numeric id and its name.
''' </summary>
<Serializable()>
Public Class Calle
    Inherits Entidad

    Public Property IdCalle As Integer
    Public Property NombreCalle As String
End Class
