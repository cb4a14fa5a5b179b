Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The helmsman's licence classes.
''' </summary>
Public Class TiposTimoneles
    Inherits TablaSimple(Of TipoTimonel)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' These names fix the table, key and sort column for each TablaSimple query and insert.
        MyBase.New(accesoDatos, "TiposTimoneles", "IdTipoTimonel", "NombreTipoTimonel")
    End Sub

End Class
