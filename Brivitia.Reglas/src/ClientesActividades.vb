Imports Brivitia.Datos

''' <summary>
''' The activities a client is registered for in each province (gross-income tax), with their rate.
''' </summary>
Public Class ClientesActividades
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "ClientesActividades"
        da = accesoDatos
    End Sub

    ''' <summary>The client's activities in the province (all of them when it is empty); the category is not a filter.</summary>
    Public Function GetClientesActividades(ByVal idCliente As Long, ByVal idProvincia As String, ByVal idCategoriaFiscal As Integer) As DataTable
        Dim dt As DataTable = EjecutaConConexion(Function() New SqlServer.ClientesActividades(da).GetClientesActividades(idCliente, idProvincia))
        dt.TableName = "ClientesActividades"
        Return dt
    End Function

End Class
