Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

<Collection("siclub")>
Public Class TorneosTests

    Public Sub New(ByVal bd As BaseSiClub)
    End Sub

    <Fact>
    Public Sub UnTorneoConCategoriasYTarifasSeGrabaYUnSocioSeInscribe()
        ' This test's type, categories and fee use ids 1 and 2, while the later tests use 7 and 8,
        ' so they don't collide in the shared database.
        BaseSiClub.Ejecutar("INSERT INTO TiposTorneos (IdTipoTorneo, NombreTipoTorneo, HandicapAl85) VALUES (1, 'Medal', 0)")
        BaseSiClub.Ejecutar("INSERT INTO CategoriasTorneos (IdCategoriaTorneo, NombreCategoriaTorneo) VALUES (1, 'Damas')")
        BaseSiClub.Ejecutar("INSERT INTO CategoriasTorneos (IdCategoriaTorneo, NombreCategoriaTorneo) VALUES (2, 'Caballeros')")
        Call New TarifasGolf().Insertar(New TarifaGolf With {.IdTarifaGolf = 1, .NombreTarifaGolf = "Mayores", .MontoSugerido = 3000D, .AñosDesde = 18, .AñosHasta = 99})
        Dim socio As Socio = NuevoSocio("Luna Sofia", NuevaCategoria(1200D))
        ' The member's handicap of 14 matches the handicap given in the registration below.
        socio.Handicap = 14
        Call New Socios().Insertar(socio)
        Dim torneos As New Torneos()
        ' The id comes from GetProximoId before Insertar. VB date literals read month first.
        Dim torneo As New Torneo With {.IdTorneo = torneos.GetProximoId(), .NombreTorneo = "Copa Otoño", .Estado = True, .FechaInicio = #4/12/2025#, .FechaFin = #4/13/2025#, .MaximoJugadores = 80}
        ' The type is read with GetUno, so the tournament holds a complete entity.
        torneo.TipoTorneo = New TiposTorneos().GetUno(1)
        ' The categories are given by id only; the names asserted later come from the database
        ' when the tournament is read.
        torneo.CategoriasTorneos = New List(Of CategoriaTorneo) From {New CategoriaTorneo With {.IdCategoriaTorneo = 1}, New CategoriaTorneo With {.IdCategoriaTorneo = 2}}
        torneo.FechasJuego = New List(Of Date) From {#4/12/2025#, #4/13/2025#}
        ' The tournament charges 2500 against the fee's suggested 3000, so the amount read back
        ' must be the tournament's own.
        torneo.TarifasGolf = New List(Of TorneoTarifaGolf) From {New TorneoTarifaGolf With {.TarifaGolf = New TarifasGolf().GetUno(1), .Monto = 2500D}}
        torneos.Insertar(torneo)

        ' The member is read again by id. The registration takes the first category (1, Damas) and
        ' the tournament's only fee.
        Dim inscripcion As New TorneoSocio With {.Torneo = torneo, .Socio = New Socios().GetUno(socio.IdCliente), .FechaInscripcion = #4/1/2025#, .Pago = True, .MontoAbonado = 2500D,
                                                 .Handicap = 14, .CategoriaTorneo = torneo.CategoriasTorneos(0), .TarifaGolf = torneo.TarifasGolf(0).TarifaGolf}
        Call New TorneosSocios().Insertar(inscripcion)

        Dim leido As Torneo = torneos.GetUno(torneo.IdTorneo)
        ' The names are sorted before comparing, so the order in which the read returns them
        ' doesn't matter.
        Assert.Equal({"Caballeros", "Damas"}, leido.CategoriasTorneos.Select(Function(c) c.NombreCategoriaTorneo).OrderBy(Function(n) n))
        Assert.Equal(2500D, leido.TarifasGolf.Single().Monto)
        Assert.Equal(2, leido.FechasJuego.Count)
        Assert.Equal(socio.IdCliente, leido.Jugadores.Single().IdCliente)
        ' A registration is looked up by tournament, document type and document number.
        Dim inscripto As TorneoSocio = New TorneosSocios().GetUno(torneo.IdTorneo, "DNI", socio.NroDocCliente)
        Assert.True(inscripto.Pago)
        Assert.Equal(1, inscripto.CategoriaTorneo.IdCategoriaTorneo)
        ' Only one registration exists, so the first row of GetMontoPorCategoria carries its 2500.
        Assert.Equal(2500D, CDec(New TorneosSocios().GetMontoPorCategoria(torneo.IdTorneo).Rows(0)("Monto")))
    End Sub

    <Fact>
    Public Sub UnTorneoEditadoGuardaElNuevoMontoDeSuTarifa()
        BaseSiClub.Ejecutar("INSERT INTO TiposTorneos (IdTipoTorneo, NombreTipoTorneo, HandicapAl85) VALUES (7, 'Fourball', 0)")
        BaseSiClub.Ejecutar("INSERT INTO CategoriasTorneos (IdCategoriaTorneo, NombreCategoriaTorneo) VALUES (7, 'Juveniles')")
        Call New TarifasGolf().Insertar(New TarifaGolf With {.IdTarifaGolf = 7, .NombreTarifaGolf = "Menores", .MontoSugerido = 1000D, .AñosDesde = 12, .AñosHasta = 17})
        Dim torneos As New Torneos()
        Dim torneo As New Torneo With {.IdTorneo = torneos.GetProximoId(), .NombreTorneo = "Copa Invierno", .Estado = True, .FechaInicio = #7/5/2025#, .FechaFin = #7/5/2025#, .MaximoJugadores = 40}
        torneo.TipoTorneo = New TiposTorneos().GetUno(7)
        torneo.CategoriasTorneos = New List(Of CategoriaTorneo) From {New CategoriaTorneo With {.IdCategoriaTorneo = 7}}
        torneo.FechasJuego = New List(Of Date) From {#7/5/2025#}
        torneo.TarifasGolf = New List(Of TorneoTarifaGolf) From {New TorneoTarifaGolf With {.TarifaGolf = New TarifasGolf().GetUno(7), .Monto = 1000D}}
        torneos.Insertar(torneo)

        ' As the tournament screen does: the fee is taken out of the list and added again with the new amount.
        Dim leido As Torneo = torneos.GetUno(torneo.IdTorneo)
        ' The fee list is emptied and refilled with the same fee at 1200; Actualizar must replace
        ' the stored fee, so Single finds exactly one.
        leido.TarifasGolf.Clear()
        leido.TarifasGolf.Add(New TorneoTarifaGolf With {.TarifaGolf = New TarifasGolf().GetUno(7), .IdTorneo = torneo.IdTorneo, .Monto = 1200D})
        torneos.Actualizar(leido)

        Assert.Equal(1200D, torneos.GetUno(torneo.IdTorneo).TarifasGolf.Single().Monto)
    End Sub

    <Fact>
    Public Sub UnaInscripcionLeidaTraeASuSocioYSeBorra()
        BaseSiClub.Ejecutar("INSERT INTO TiposTorneos (IdTipoTorneo, NombreTipoTorneo, HandicapAl85) VALUES (8, 'Stableford', 0)")
        BaseSiClub.Ejecutar("INSERT INTO CategoriasTorneos (IdCategoriaTorneo, NombreCategoriaTorneo) VALUES (8, 'Seniors')")
        Dim socio As Socio = NuevoSocio("Rios Marta", NuevaCategoria(1200D))
        Call New Socios().Insertar(socio)
        Dim torneos As New Torneos()
        ' The tournament has no player limit, play dates or fees, since the registration doesn't
        ' need them.
        Dim torneo As New Torneo With {.IdTorneo = torneos.GetProximoId(), .NombreTorneo = "Copa Primavera", .Estado = True, .FechaInicio = #9/6/2025#, .FechaFin = #9/6/2025#}
        torneo.TipoTorneo = New TiposTorneos().GetUno(8)
        torneo.CategoriasTorneos = New List(Of CategoriaTorneo) From {New CategoriaTorneo With {.IdCategoriaTorneo = 8}}
        torneos.Insertar(torneo)
        ' Ejecutar binds the trailing arguments to @p0 and @p1 in order; the row has no golf fee.
        BaseSiClub.Ejecutar("INSERT INTO TorneosSocios (IdTorneo, TipoDocSocio, NroDocSocio, FechaInscripcion, Pago, MontoAbonado, Handicap, IdCategoriaTorneo) VALUES (@p0, 'DNI', @p1, '2025-09-01', 0, 0, 0, 8)",
                            torneo.IdTorneo, socio.NroDocCliente)

        ' As the tournaments screen deletes a sign-up: read again by its key, then Borrar.
        Dim inscripto As TorneoSocio = New TorneosSocios().GetUno(torneo.IdTorneo, "DNI", socio.NroDocCliente)
        Call New TorneosSocios().Borrar(inscripto)
        Assert.Equal(0, New TorneosSocios().GetPorTorneo(torneo.IdTorneo).Rows.Count)
        ' This is checked after Borrar: the entity read before the delete still carries the member
        ' it loaded.
        Assert.Equal("Rios Marta", inscripto.Socio.NombreSocio)
    End Sub

End Class
