Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades

''' <summary>Members and reference rows that several jobs start from.</summary>
Friend Module Datos

    Private _siguiente As Long = 100

    ''' <summary>A member category, written as the category screen would leave it (table CategoriasSocios).</summary>
    Friend Function NuevaCategoria(ByVal importe As Decimal, Optional ByVal idMayorEdad As Object = Nothing) As Integer
        _siguiente += 1
        BaseSiClub.Ejecutar("INSERT INTO CategoriasSocios (IdCategoriaSocio, NombreCategoriaSocio, ImporteCuota, IdCategoriaMayorEdad) VALUES (@p0, @p1, @p2, @p3)",
                            CInt(_siguiente), "Categoria " & _siguiente, importe, If(idMayorEdad, DBNull.Value))
        Return CInt(_siguiente)
    End Function

    ''' <summary>A member as the member screen fills it before Aceptar.</summary>
    Friend Function NuevoSocio(ByVal nombre As String, ByVal idCategoria As Integer, Optional ByVal nacimiento As Date = #5/10/1980#) As Socio
        _siguiente += 1
        BaseSiClub.Ejecutar("INSERT INTO Localidades (IdLocalidad, NombreLocalidad) SELECT 1, 'Rosario' WHERE NOT EXISTS (SELECT 1 FROM Localidades WHERE IdLocalidad = 1)")
        Dim s As New Socio With {.CodigoCliente = _siguiente, .NombreCliente = nombre, .TipoDocCliente = "DNI", .NroDocCliente = 30000000 + _siguiente,
                                 .Direccion = "Cordoba 100", .FechaNacimiento = nacimiento, .FechaAlta = #3/1/2020#, .IdCategoria = idCategoria,
                                 .Activo = True, .Usuario = "admin", .Sexo = "M", .Telefono = "", .Celular = "", .CorreoElectronico = "", .Cuit = "",
                                 .DireccionTrabajo = "", .Observacion = "", .IdSucursal = 1}
        s.Localidad.IdLocalidad = 1
        Return s
    End Function

    ''' <summary>The activities grid of the member screen: one row per activity and its category.</summary>
    Friend Function Actividades(ByVal idActividad As Integer, ByVal idCategoriaActividad As Integer) As DataTable
        Dim dt As New DataTable()
        dt.Columns.Add("IdActividad", GetType(Integer))
        dt.Columns.Add("IdCategoriaActividad", GetType(Integer))
        dt.Rows.Add(idActividad, idCategoriaActividad)
        Return dt
    End Function

End Module
