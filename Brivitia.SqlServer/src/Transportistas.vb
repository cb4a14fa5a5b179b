Imports Brivitia.Datos

Public Class Transportistas
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function Transportistas_GA() As DataTable
        ' Lists all carriers sorted by name, through GetDataTable because it needs no parameters.
        Return GetDataTable("SELECT IdTransportista, NombreTransportista FROM Transportistas ORDER BY NombreTransportista")
    End Function

    Public Function Transportistas_G1(ByVal idTransportista As Long) As DataTable
        ' Returns the same two columns as the list, filtered by the Long id bound as @id.
        Return Consultar(_da, "SELECT IdTransportista, NombreTransportista FROM Transportistas WHERE IdTransportista = @id", "@id", idTransportista)
    End Function

End Class
