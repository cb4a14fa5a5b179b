Imports System.IO
Imports Brivitia.Entidades

''' <summary>
''' Creates the sicap_reglas database once (database/Brivitia.sql + SiCAP.sql) through the stand-in's command
''' and signs in the shipped user at the first branch, as the login does.
''' </summary>
Public Class BaseSiCAP
    Public Sub New()
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("sicap_reglas", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "SiCAP.sql"))
        ' The provider, vehicle make and model and infraction that the people, vehicles and charges point at.
        Ejecutar("INSERT INTO Proveedores (IdProveedor, CodigoProveedor, NombreProveedor, TipoDocProveedor, NroDocProveedor) VALUES (1, 1, 'Proveedor Uno', 'CUIT', 30111111118)")
        Ejecutar("INSERT INTO MarcasVehiculos (IdMarcaVehiculo, NombreMarcaVehiculo) VALUES (1, 'Ford')")
        Ejecutar("INSERT INTO ModelosVehiculos (IdModeloVehiculo, NombreModeloVehiculo, IdMarcaVehiculo) VALUES (1, 'Ka', 1)")
        Ejecutar("INSERT INTO TiposInfracciones (IdTipoInfraccion, NombreTipoInfraccion) VALUES (1, 'Velocidad')")
        Ejecutar("INSERT INTO Infracciones (IdInfraccion, NombreInfraccion, IdTipoInfraccion, Precio, Activo) VALUES (1, 'Exceso de velocidad', 1, 200, 1)")
        Usuario.Actual = New Usuario With {.Id = "admin", .Nombre = "admin", .Sucursal = New Sucursal With {.Id = 1, .IdEmpresa = 1}}
    End Sub
End Class

<CollectionDefinition("sicap")>
Public Class ColeccionSiCAP
    Implements ICollectionFixture(Of BaseSiCAP)
End Class
