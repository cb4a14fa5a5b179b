Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' The rack categories and their rent.
''' </summary>
Public Class CategoriasCamas
    Inherits Brivitia.Reglas.TablaSimple(Of Brivitia.Entidades.CategoriaCama)

    ''' <summary>
    ''' Builds a new DataAccess of its own, so this instance shares no connection with other rule
    ''' objects.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' Passes the caller's DataAccess, the table name CategoriasCamas and its IdCategoriaCama and
    ''' NombreCategoriaCama columns on to TablaSimple.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "CategoriasCamas", "IdCategoriaCama", "NombreCategoriaCama")
    End Sub

End Class
