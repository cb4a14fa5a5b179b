Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The groups of racks that share charges.
''' </summary>
Public Class GruposCamas
    Inherits TablaSimple(Of GrupoCama)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "GruposCamas", "IdGrupoCama", "NombreGrupoCama")
    End Sub

End Class
