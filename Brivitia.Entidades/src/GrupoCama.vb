''' <summary>
''' A group of racks that share charges.
''' </summary>
<Serializable()>
Public Class GrupoCama
    Inherits Entidad

    Public Property IdGrupoCama As Integer
    Public Property NombreGrupoCama As String

    Public Enum Columnas
        IdGrupoCama
        NombreGrupoCama
    End Enum
End Class
