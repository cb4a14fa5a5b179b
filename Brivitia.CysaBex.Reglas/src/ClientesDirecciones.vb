Imports Brivitia.Datos
Imports Brivitia.SqlServer
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' A client's addresses (table ClientesDirecciones), kept as the rows of Cliente.Direcciones.
''' </summary>
Public Class ClientesDirecciones
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "ClientesDirecciones"
        da = accesoDatos
    End Sub

    ''' <summary>The client's addresses, as the table ClientesDirecciones (the name lets the client be serialized).</summary>
    Public Function GetClientesDirecciones(ByVal idCliente As Long) As DataTable
        Dim dt As DataTable = EjecutaConConexion(Function() ConsultarConParametros(da, "SELECT IdCliente, IdDireccion, Calle, IdLocalidad FROM ClientesDirecciones WHERE IdCliente = @IdCliente ORDER BY IdDireccion",
                                                                                   "@IdCliente", idCliente))
        dt.TableName = "ClientesDirecciones"
        Return dt
    End Function

    ''' <summary>Deletes the client's addresses.</summary>
    Public Overloads Sub Borrar(ByVal idCliente As Long)
        EjecutarConParametros(da, "DELETE FROM ClientesDirecciones WHERE IdCliente = @IdCliente", "@IdCliente", idCliente)
    End Sub

    ''' <summary>Writes each row of direcciones (deleted rows aside) as the client's addresses 1, 2...</summary>
    Public Overloads Sub Insertar(ByVal idCliente As Long, ByVal direcciones As DataTable)
        Dim numero As Integer = 0
        For Each r As DataRow In direcciones.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            numero += 1
            EjecutarConParametros(da, "INSERT INTO ClientesDirecciones (IdCliente, IdDireccion, Calle, IdLocalidad) VALUES (@IdCliente, @IdDireccion, @Calle, @IdLocalidad)",
                                  "@IdCliente", idCliente, "@IdDireccion", numero, "@Calle", r(ClienteDireccion.Columnas.Calle.ToString),
                                  "@IdLocalidad", r(ClienteDireccion.Columnas.IdLocalidad.ToString))
        Next
    End Sub

End Class
