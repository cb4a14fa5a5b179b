''' <summary>
''' A boat model of a brand.
''' </summary>
<Serializable()>
Public Class ModeloEmbarcacion
    Inherits Entidad

    Public Property IdModeloEmbarcacion As Integer
    Public Property NombreModeloEmbarcacion As String
    Public Property MarcaEmbarcacion As New MarcaEmbarcacion
     ''' <summary>The brand's id, as the column of ModelosEmbarcaciones holds it.</summary>
     Public Property IdMarcaEmbarcacion As Integer
         Get
             Return MarcaEmbarcacion.IdMarcaEmbarcacion
         End Get
         Set(ByVal value As Integer)
             MarcaEmbarcacion.IdMarcaEmbarcacion = value
         End Set
     End Property

    Public Enum Columnas
        IdModeloEmbarcacion
        NombreModeloEmbarcacion
        IdMarcaEmbarcacion
    End Enum
End Class
