Imports Brivitia.Entidades
''' <summary>
''' Serializable, so IdMotivoBaja and NombreMotivoBaja are carried with the object.
''' </summary>
<Serializable()>
Public Class MotivoBaja
    Inherits Entidad

    Public Property IdMotivoBaja As Integer
    Public Property NombreMotivoBaja As String

    Public Enum Columnas
        IdMotivoBaja
        NombreMotivoBaja
    End Enum
End Class
