Imports Brivitia.Datos

Public Class CuentasBancariasClase
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "CuentasBancariasClase"
        Me.da = accesoDatos
    End Sub

    Public Function GetTodos() As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.CuentasBancariasClase(da).GetTodos())
    End Function

End Class
