Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The kinds of boat registration.
''' </summary>
Public Class TiposMatriculas
    Inherits TablaSimple(Of TipoMatricula)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' These names fix the table, key and sort column for every TablaSimple query and insert.
        MyBase.New(accesoDatos, "TiposMatriculas", "IdTipoMatricula", "NombreTipoMatricula")
    End Sub

End Class
