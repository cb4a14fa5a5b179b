Imports Brivitia.Datos

''' <summary>
''' SQL of the activities of the clients (table ClientesActividades).
''' </summary>
Public Class ClientesActividades
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function GetClientesActividades(ByVal idCliente As Long, ByVal idProvincia As String) As DataTable
        Return Consultar(_da, "SELECT IdCliente, IdProvincia, IdActividad, Alicuota FROM ClientesActividades WHERE IdCliente = @cliente" &
                              " AND (@provincia = '' OR IdProvincia = @provincia) ORDER BY IdProvincia, IdActividad", "@cliente", idCliente, "@provincia", If(idProvincia, ""))
    End Function

    Public Sub ClientesActividades_I(ByVal idCliente As Long, ByVal idProvincia As String, ByVal idActividad As Integer)
        Ejecutar(_da, "INSERT INTO ClientesActividades (IdCliente, IdProvincia, IdActividad) VALUES (@cliente, @provincia, @actividad)",
                 "@cliente", idCliente, "@provincia", idProvincia, "@actividad", idActividad)
    End Sub

    ''' <summary>Deletes the client's activities of the province and activity, or all of them when the province is empty.</summary>
    Public Sub ClientesActividades_D(ByVal idCliente As Long, ByVal idProvincia As String, ByVal idActividad As Integer)
        Ejecutar(_da, "DELETE FROM ClientesActividades WHERE IdCliente = @cliente AND (@provincia = '' OR (IdProvincia = @provincia AND IdActividad = @actividad))",
                 "@cliente", idCliente, "@provincia", If(idProvincia, ""), "@actividad", idActividad)
    End Sub

End Class
