Imports Brivitia.Datos

''' <summary>
''' Lists the movement types. GetAll delegates to TiposMovimientos_GA inside EjecutaConConexion.
''' </summary>
Public Class TiposMovimientos
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "TiposMovimientos"
        Me.da = accesoDatos
    End Sub

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.TiposMovimientos(da).TiposMovimientos_GA())
    End Function

End Class
