''' <summary>
''' Rules of Registración de Pagos: the states a delivered sale can be registered in.
''' </summary>
Public Class RegistracionPagos
    Inherits Base

    Public Sub New()
        NombreEntidad = "RegistracionPagos"
        da = New Datos.DataAccess
    End Sub

    Public Function getMotivos() As DataTable
        Return EjecutaConConexion(Function() New SqlServer.EstadosVenta(da).EstadosVenta_GA())
    End Function

End Class
