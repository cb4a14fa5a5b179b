Imports Brivitia.Datos

''' <summary>
''' SQL de los intereses por mora (tabla Intereses) y sus tramos por días (tabla InteresesDias).
''' </summary>
Public Class Intereses
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function Intereses_G1(ByVal idInteres As Integer) As DataTable
        Return Consultar(_da, "SELECT IdInteres, NombreInteres FROM Intereses WHERE IdInteres = @id", "@id", idInteres)
    End Function

    ''' <summary>Los tramos del interés, del más corto al más largo.</summary>
    Public Function InteresesDias_GPorInteres(ByVal idInteres As Integer) As DataTable
        Return Consultar(_da, "SELECT DiasHasta, Interes FROM InteresesDias WHERE IdInteres = @id ORDER BY DiasHasta", "@id", idInteres)
    End Function

End Class
