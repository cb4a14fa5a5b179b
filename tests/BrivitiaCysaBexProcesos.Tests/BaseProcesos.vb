Imports Brivitia.Entidades

''' <summary>
''' Creates the cysabex22_procesos database once (database/Brivitia.sql + CysaBex.sql) through the stand-in's command and
''' signs in the shipped user admin at the first branch, as the login does.
''' </summary>
Public Class BaseProcesos
    Public Sub New()
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("cysabex22_procesos", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "CysaBex.sql"))
        Usuario.Actual = New Brivitia.Reglas.Usuarios().GetUno("admin")
    End Sub

    ''' <summary>Sets an application parameter as the settings screen stores it.</summary>
    Public Shared Sub Parametro(ByVal id As String, ByVal valor As String)
        Call New Brivitia.Reglas.Parametros().SetValor(id, valor)
    End Sub

    Private Shared _siguiente As Integer = 500

    ''' <summary>A client saved as its detail screen saves it.</summary>
    Public Shared Function NuevoCliente(ByVal nombre As String) As Brivitia.CysaBex.Entidades.Cliente
        _siguiente += 1
        Dim c As New Brivitia.CysaBex.Entidades.Cliente With {.CodigoCliente = _siguiente, .NombreCliente = nombre, .NroDocCliente = 30000000 + _siguiente,
            .IdTipoPersona = "F", .Direccion = "San Martin 100", .Telefono = "", .Celular = "", .CorreoElectronico = "", .FechaAlta = Today, .Activo = True,
            .Usuario = "admin", .IdSucursal = 1, .IdCobrador = 1}
        c.Categoria.IdCategoria = 1
        c.CategoriaFiscal.IdCategoriaFiscal = 1
        c.TipoDocCliente.TipoDocumento = "DNI"
        c.Localidad.IdLocalidad = 1
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(c)
        Return c
    End Function
End Class

<CollectionDefinition("cysabex22_procesos")>
Public Class ColeccionProcesos
    Implements ICollectionFixture(Of BaseProcesos)
End Class
