Imports Brivitia.Datos
Imports Brivitia.Entidades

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
        ' Delegates the whole query to the SqlServer class of the same name inside its own
        ' connection.
        Return EjecutaConConexion(Function() New Brivitia.SqlServer.CuentasBancariasClase(da).GetTodos())
    End Function

    Public Function GetUna(ByVal idCuentaBancariaClase As Integer) As CuentaBancariaClase
        ' The id is bound as a parameter; with Vacio, a missing id gives the factory's empty
        ' CuentaBancariaClase, not an error.
        Return EjecutaConConexion(Function() CargaEntidad(Of CuentaBancariaClase)(SqlServer.ConsultarConParametros(da, "SELECT * FROM CuentasBancariasClase WHERE IdCuentaBancariaClase = @id", "@id", idCuentaBancariaClase),
                                                                                 AddressOf TablaSimple(Of CuentaBancariaClase).Cargar, Function() New CuentaBancariaClase, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

    Public Function GetFiltradoPorNombre(ByVal nombre As String) As DataTable
        ' The name is wrapped in %, so it matches anywhere: "caja" finds "Caja chica", and an
        ' empty nombre becomes "%%", which matches every non-null name.
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da, "SELECT * FROM CuentasBancariasClase WHERE NombreCuentaBancariaClase LIKE @nombre", "@nombre", "%" & nombre & "%"))
    End Function

End Class
