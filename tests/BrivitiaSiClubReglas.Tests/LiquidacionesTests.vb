Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

<Collection("siclub")>
Public Class LiquidacionesTests

    Public Sub New(ByVal bd As BaseSiClub)
    End Sub

    <Fact>
    Public Sub LaLiquidacionDeCargosSeCalculaGrabaYSeEliminaLaUltima()
        Dim categoria As Integer = NuevaCategoria(700D)
        BaseSiClub.Ejecutar("INSERT INTO ActividadesSocios (IdActividad, NombreActividad) VALUES (21, 'Natacion')")
        BaseSiClub.Ejecutar("INSERT INTO CategoriasActividades (IdCategoriaActividad, NombreCategoriaActividad, IdActividad, ImporteCategoriaActividad) VALUES (1, 'Libre', 21, 250)")
        Dim socios As New Socios()
        Dim titular As Socio = NuevoSocio("Sosa Carla", categoria)
        socios.Insertar(titular)
        Dim hijo As Socio = NuevoSocio("Sosa Juan", categoria)
        hijo.Actividades = Actividades(21, 1)
        ' The son's account goes to the holder, so his charge must be billed to her id, with her
        ' name as Titular.
        hijo.IdClienteCtaCte = titular.IdCliente
        socios.Insertar(hijo)
        Dim reglas As New Liquidaciones()

        ' The calculation for period 202507 is read, checked, and then saved exactly as it was
        ' returned.
        Dim ds As DataSet = reglas.GetMovimientosLiquidacionPorCliente(1, 202507)
        Dim cargo As DataRow = ds.Tables(Liquidaciones.NombreDataTableCargosClientes).Select("IdCliente = " & hijo.IdCliente).Single()
        ' 950 is the 700 category fee plus the 250 swimming category.
        Assert.Equal(950D, CDec(cargo("importe")))
        Assert.Equal(titular.IdCliente, CLng(cargo("IdFacturarA")))
        Assert.Equal("Sosa Carla", cargo("Titular"))
        reglas.GuardarLiquidacionCliente(ds, 202507, 1)

        ' Reading back the last saved liquidation must give the same 950 and two detail lines, one
        ' of them Natacion at 250.
        Dim guardada As DataSet = reglas.GetUltimaLiquidacionPorCliente(1, 202507)
        Dim detalle As DataRow() = guardada.Tables(Liquidaciones.NombreDataTableCargosClientesDetalle).Select("IdCliente = " & hijo.IdCliente)
        Assert.Equal(2, detalle.Length)
        Assert.Contains(detalle, Function(d) d("Actividad").ToString = "Natacion" AndAlso CDec(d("Importe")) = 250D)
        Assert.Equal(950D, CDec(guardada.Tables(Liquidaciones.NombreDataTableCargosClientes).Select("IdCliente = " & hijo.IdCliente).Single()("importe")))

        ' Deleting the last liquidation of 202507 must clear its rows in both LiquidacionesCargos
        ' and Liquidaciones.
        reglas.EliminarLiquidacion(202507, 1)
        Assert.Empty(BaseSiClub.Consultar("SELECT * FROM LiquidacionesCargos WHERE PeriodoLiquidacion = 202507").Rows)
        Assert.Empty(BaseSiClub.Consultar("SELECT * FROM Liquidaciones WHERE PeriodoLiquidacion = 202507").Rows)
    End Sub

    <Fact>
    Public Sub LaMismaActividadDosVecesSeFacturaAlPrecioDeUnaPorPersona()
        ' Golf uses ids 31 so its rows stay apart from the Natacion test's 21 and 1.
        BaseSiClub.Ejecutar("INSERT INTO ActividadesSocios (IdActividad, NombreActividad) VALUES (31, 'Golf')")
        BaseSiClub.Ejecutar("INSERT INTO CategoriasActividades (IdCategoriaActividad, NombreCategoriaActividad, IdActividad, ImporteCategoriaActividad) VALUES (31, 'Libre', 31, 300)")
        Dim socio As Socio = NuevoSocio("Vera Ines", NuevaCategoria(700D))
        socio.Actividades = Actividades(31, 31)
        ' The same activity and category appear twice in the member's activities grid.
        socio.Actividades.Rows.Add(31, 31)
        Call New Socios().Insertar(socio)

        Dim ds As DataSet = New Liquidaciones().GetMovimientosLiquidacionPorCliente(1, 202508)
        Dim golf As DataRow = ds.Tables(Liquidaciones.NombreDataTableCargosClientesDetalle).Select("IdCliente = " & socio.IdCliente & " AND IdActividad = 31").Single()
        ' The two entries collapse into one detail line: 2 persons at 300, 600 in all.
        Assert.Equal({2D, 300D, 600D}, {CDec(golf("CantidadPersonas")), CDec(golf("Precio")), CDec(golf("importe"))})
    End Sub

End Class
