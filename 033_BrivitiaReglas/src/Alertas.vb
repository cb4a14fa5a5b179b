Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Alertas del usuario para la ventana de alertas. Cada sistema agrega las suyas sobrescribiendo
''' CargaAlertas; el marco no tiene alertas propias.
''' </summary>
Public Class Alertas
    Inherits Base

    Public Sub New()
        NombreEntidad = "Alertas"
        da = New DataAccess()
    End Sub

    ''' <summary>Las alertas que corresponden al usuario en esa sucursal.</summary>
    Public Function GetAlertas(ByVal idUsuario As String, ByVal idSucursal As Integer) As List(Of Alerta)
        Dim lista As New List(Of Alerta)
        CargaAlertas(idUsuario, idSucursal, lista)
        Return lista
    End Function

    Protected Overridable Sub CargaAlertas(ByVal idUsuario As String, ByVal idSucursal As Integer, ByVal oLis As List(Of Alerta))
    End Sub

End Class
