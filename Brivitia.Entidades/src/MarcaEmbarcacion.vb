''' <summary>
''' A boat brand.
''' </summary>
<Serializable()>
Public Class MarcaEmbarcacion
    Inherits Entidad

    Public Property IdMarcaEmbarcacion As Integer
    Public Property NombreMarcaEmbarcacion As String

    ''' <summary>
    ''' The members follow the properties' order, so IdMarcaEmbarcacion is 0 and
    ''' NombreMarcaEmbarcacion is 1.
    ''' </summary>
    Public Enum Columnas
        IdMarcaEmbarcacion
        NombreMarcaEmbarcacion
    End Enum
End Class
