Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The alerts a user gets for a branch. The shared framework gives none of its own; each program
''' adds its alerts by overriding CargaAlertas.
''' </summary>
Public Class Alertas
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Alertas"
        da = accesoDatos
    End Sub

    Public Function GetPorSucursal(ByVal idUsuario As String, ByVal idSucursal As Integer) As List(Of Alerta)
        Dim lista As New List(Of Alerta)
        EjecutaConConexion(Sub() CargaAlertas(idUsuario, idSucursal, lista))
        Return lista
    End Function

    ''' <summary>The same alerts under the name SiCAP's screens call.</summary>
    Public Function GetAlertas(ByVal idUsuario As String, ByVal idSucursal As Integer) As List(Of Alerta)
        Return GetPorSucursal(idUsuario, idSucursal)
    End Function

    Protected Overridable Sub CargaAlertas(ByVal idUsuario As String, ByVal idSucursal As Integer, ByVal oLis As List(Of Alerta))
    End Sub

End Class
