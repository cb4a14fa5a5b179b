Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The boat brands.
''' </summary>
Public Class MarcasEmbarcaciones
    Inherits TablaSimple(Of MarcaEmbarcacion)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' TablaSimple receives the table, its key column and its name column.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "MarcasEmbarcaciones", "IdMarcaEmbarcacion", "NombreMarcaEmbarcacion")
    End Sub

    ''' <summary>
    ''' Alias of TablaSimple's exact-name lookup, named for boat brands.
    ''' </summary>
    Public Function GetPorNombreMarca(ByVal nombreMarca As String) As DataTable
        Return GetPorNombreExacto(nombreMarca)
    End Function

    ''' <summary>
    ''' Alias of TablaSimple's exact-name existence check.
    ''' </summary>
    Public Function ExistePorNombreMarca(ByVal nombreMarca As String) As Boolean
        Return ExistePorNombreExacto(nombreMarca)
    End Function

End Class
