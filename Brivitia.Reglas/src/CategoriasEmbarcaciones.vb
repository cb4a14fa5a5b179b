Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The boat categories.
''' </summary>
Public Class CategoriasEmbarcaciones
    Inherits TablaSimple(Of CategoriaEmbarcacion)

    ''' <summary>
    ''' Builds its own DataAccess rather than taking a caller's.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' Takes the caller's DataAccess so work can share it.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        ' The table and column names given to TablaSimple must match the schema exactly.
        MyBase.New(accesoDatos, "CategoriasEmbarcaciones", "IdCategoriaEmbarcacion", "NombreCategoriaEmbarcacion")
    End Sub

End Class
