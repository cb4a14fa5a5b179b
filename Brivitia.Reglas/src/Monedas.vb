Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The currencies and their conversion factors.
''' </summary>
Public Class Monedas
    Inherits TablaSimple(Of Moneda)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "Monedas", "IdMoneda", "NombreMoneda")
    End Sub

End Class
