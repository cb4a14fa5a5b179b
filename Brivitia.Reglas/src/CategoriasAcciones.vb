Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The share categories.
''' </summary>
Public Class CategoriasAcciones
    Inherits TablaSimple(Of CategoriaAccion)

    ''' <summary>
    ''' Builds a fresh DataAccess for this instance instead of using one handed in by a caller.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' Use this overload to share a caller's DataAccess.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        ' The strings name the table and its id and name columns, so they must match the schema.
        MyBase.New(accesoDatos, "CategoriasAcciones", "IdCategoriaAccion", "NombreCategoriaAccion")
    End Sub

End Class
