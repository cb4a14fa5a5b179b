Imports Brivitia.Datos

''' <summary>
''' SQL of the states a delivered sale can be registered in (Registración de Pagos).
''' </summary>
Public Class EstadosVenta
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function EstadosVenta_GA() As DataTable
        Return GetDataTable("SELECT IdEstadoVenta, NombreEstadoVenta FROM EstadosVenta ORDER BY IdEstadoVenta")
    End Function

End Class
