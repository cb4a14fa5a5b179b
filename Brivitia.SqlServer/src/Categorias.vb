Imports Brivitia.Datos

''' <summary>
''' SQL de las categorías de clientes (tabla Categorias).
''' </summary>
Public Class Categorias
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Returns the rows with that IdCategoria, with IdInteres next to the name; an unknown id gives
    ''' an empty table.
    ''' </summary>
    Public Function Categorias_G1(ByVal idCategoria As Integer) As DataTable
        Return Consultar(_da, "SELECT IdCategoria, NombreCategoria, IdInteres FROM Categorias WHERE IdCategoria = @id", "@id", idCategoria)
    End Function

    ''' <summary>
    ''' It has no values to bind, so it runs through GetDataTable; the rows come sorted by name.
    ''' </summary>
    Public Function Categorias_GA() As DataTable
        Return GetDataTable("SELECT IdCategoria, NombreCategoria, IdInteres FROM Categorias ORDER BY NombreCategoria")
    End Function

End Class
