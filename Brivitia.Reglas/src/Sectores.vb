Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The sectors of the premises.
''' </summary>
Public Class Sectores
    Inherits TablaSimple(Of Sector)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "Sectores", "IdSector", "NombreSector")
    End Sub

End Class
