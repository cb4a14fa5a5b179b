Imports Brivitia.Entidades
''' <summary>
''' Serializable, so IdProfesion and NombreProfesion are carried with the object.
''' </summary>
<Serializable()>
Public Class Profesion
    Inherits Entidad

    Public Property IdProfesion As Integer
    Public Property NombreProfesion As String

    Public Enum Columnas
        IdProfesion
        NombreProfesion
    End Enum
End Class
