Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The sheds (naves) that hold the racks.
''' </summary>
Public Class Naves
    Inherits TablaSimple(Of Nave)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "Naves", "IdNave", "NombreNave")
    End Sub

End Class
