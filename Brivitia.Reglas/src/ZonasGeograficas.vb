Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The geographic zones of the clients.
''' </summary>
Public Class ZonasGeograficas
    Inherits TablaSimple(Of ZonaGeografica)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "ZonasGeograficas", "IdZonaGeografica", "NombreZonaGeografica")
    End Sub

End Class
