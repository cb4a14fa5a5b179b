Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The kinds of company.
''' </summary>
Public Class TiposSociedades
    Inherits TablaSimple(Of TipoSociedad)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' The table, id and name columns passed here drive every TablaSimple operation.
        MyBase.New(accesoDatos, "TiposSociedades", "IdTipoSociedad", "NombreTipoSociedad")
    End Sub

End Class
