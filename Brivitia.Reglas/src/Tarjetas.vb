Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The card brands.
''' </summary>
Public Class Tarjetas
    Inherits TablaSimple(Of Tarjeta)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' The table, id and name columns given here drive every TablaSimple query and insert.
        MyBase.New(accesoDatos, "Tarjetas", "IdTarjeta", "NombreTarjeta")
    End Sub

End Class
