Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' The destinations of the launches.
''' </summary>
Public Class Destinos
    Inherits Brivitia.Reglas.TablaSimple(Of Brivitia.Entidades.Destino)

    Public Sub New()
        ' Builds a new DataAccess of its own, so these queries do not run on a caller's connection
        ' or transaction.
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' The generic TablaSimple base does all table access, given the Destinos table and these
        ' two column names.
        MyBase.New(accesoDatos, "Destinos", "IdDestino", "NombreDestino")
    End Sub

End Class
