Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The interest rates on overdue debt.
''' </summary>
Public Class Intereses
    Inherits TablaSimple(Of Interes)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "Intereses", "IdInteres", "NombreInteres")
    End Sub

End Class
