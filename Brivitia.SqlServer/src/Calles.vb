Imports Brivitia.Datos

Public Class Calles
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Returns IdCalle and NombreCalle for that id, or an empty table when no street has it.
    ''' </summary>
    Public Function Calles_G1(ByVal idCalle As Integer) As DataTable
        Return Consultar(_da, "SELECT IdCalle, NombreCalle FROM Calles WHERE IdCalle = @id", "@id", idCalle)
    End Function

End Class
