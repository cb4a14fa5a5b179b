Imports Brivitia.SiCAP.Entidades

''' <summary>People, vehicles, lots and owners that several jobs start from, as their screens fill them.</summary>
Friend Module Datos

    Private _siguiente As Long = 100

    Friend Function Siguiente() As Long
        _siguiente += 1
        Return _siguiente
    End Function

    ''' <summary>A person as the person screen fills it before Aceptar (access type CONTRATISTA of provider 1).</summary>
    Friend Function NuevaPersona(ByVal nombre As String, Optional ByVal vtoInduccion As Date = #12/31/2099#) As Persona
        Dim p As New Persona With {.NroDocPersona = 20000000 + Siguiente(), .NombrePersona = nombre, .Direccion = "Mitre 10", .Telefono = "",
                                   .Celular = "", .CorreoElectronico = "", .FechaNacimiento = #4/1/1985#, .FechaAlta = Date.Today,
                                   .Observacion = "", .Activo = True, .IdTipoAcceso = "CONTRATISTA", .IdAreaComun = "PLANTA",
                                   .FechaVtoInduccSeguridad = vtoInduccion}
        p.TipoDocPersona.TipoDocumento = "DNI"
        p.Localidad.IdLocalidad = 1
        p.Proveedor.IdProveedor = 1
        p.Proveedor.TipoDocProveedor = "CUIT"
        p.Proveedor.NroDocProveedor = 30111111118
        Return p
    End Function

    ''' <summary>An owner (a client) that lots and vehicles point at; it has no rule of its own here.</summary>
    Friend Function NuevoPropietario(ByVal nombre As String) As Long
        Dim id As Long = Siguiente()
        SqlPrueba.Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, Direccion, Telefono, Celular, IdCategoria, Activo, IdLocalidad)" &
                           " VALUES (@p0, @p0, @p1, 'DNI', @p2, 'Lote', '', '', 1, 1, 1)", id, nombre, 25000000 + id)
        Return id
    End Function

    ''' <summary>A lot as the lot screen fills it.</summary>
    Friend Function NuevoInmueble(ByVal coeficiente As Decimal) As Inmueble
        Dim i As New Inmueble With {.IdInmueble = CInt(Siguiente()), .Direccion = "Manzana 1", .Superficie = 600, .CoefParticipacion = coeficiente,
                                    .PagaExpensas = True, .NumeroCatastro = "C-1"}
        i.TipoInmueble.IdTipoInmueble = "CASA"
        i.Sector.IdSector = "NORTE"
        Return i
    End Function

End Module
