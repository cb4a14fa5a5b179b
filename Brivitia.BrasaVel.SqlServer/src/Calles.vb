Imports Brivitia.Datos

''' <summary>
''' SQL of the streets of a town.
''' </summary>
Public Class Calles
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function GetPorLocalidad(ByVal idLocalidad As Integer) As DataTable
        Return ConsultarConParametros(_da, "SELECT IdCalle, NombreCalle, IdLocalidad FROM Calles WHERE IdLocalidad = @localidad ORDER BY NombreCalle", "@localidad", idLocalidad)
    End Function

End Class
