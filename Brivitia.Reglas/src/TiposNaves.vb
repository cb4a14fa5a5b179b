Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The kinds of shed.
''' </summary>
Public Class TiposNaves
    Inherits TablaSimple(Of TipoNave)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' These names fix the table, key and sort column for each TablaSimple query.
        MyBase.New(accesoDatos, "TiposNaves", "IdTipoNave", "NombreTipoNave")
    End Sub

End Class
