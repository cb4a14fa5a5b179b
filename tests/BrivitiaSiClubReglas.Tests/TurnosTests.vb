Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

<Collection("siclub")>
Public Class TurnosTests

    Public Sub New(ByVal bd As BaseSiClub)
    End Sub

    <Fact>
    Public Sub UnTurnoSeReservaLaSemanaSeDuplicaYElTurnoSeLibera()
        Dim socio As Socio = NuevoSocio("Vera Ines", NuevaCategoria(900D))
        Call New Socios().Insertar(socio)
        Dim turnos As New Turnos()
        ' VB date literals read month first.
        Dim lunes As Date = #4/7/2025#

        ' The member's document goes in the fourth and fifth arguments and the visitor's pair is
        ' left empty; False makes this a single booking.
        turnos.GuardarTurno(1, lunes, "10:00", False, "DNI", socio.NroDocCliente.ToString, "", "")
        Dim reserva As DataRow = turnos.Recuperarturnos(lunes, 1).Rows.Cast(Of DataRow).Single()
        Assert.Equal("Vera Ines", reserva("NombreSocio"))
        ' The hour of "10:00" comes back on its own in horario.
        Assert.Equal("10", reserva("horario"))

        ' The week from lunes to six days later is copied to the next week, so the booking
        ' reappears at lunes plus 7.
        turnos.duplicarSemana(lunes, lunes.AddDays(6), 1)
        Assert.Equal("Vera Ines", turnos.Recuperarturnos(lunes.AddDays(7), 1).Rows.Cast(Of DataRow).Single()("NombreSocio"))
        ' Over two weeks, the original and its copy are found.
        Assert.Equal(2, turnos.RecuperarturnosSemana(lunes, lunes.AddDays(13), 1).Rows.Count)

        ' With False, only that date's booking goes and the copy stays.
        turnos.QuitarTruno(1, lunes, "10:00", False)
        Assert.Empty(turnos.Recuperarturnos(lunes, 1).Rows)
    End Sub

    <Fact>
    Public Sub UnTurnoFijoSeRepiteCadaSemanaYSeLiberaDesdeUnaFecha()
        BaseSiClub.Ejecutar("INSERT INTO Canchas (idCancha, NombreCancha, capacidad, habilitada, idTipoCancha) VALUES (2, 'Auxiliar', 2, 1, 1)")
        Dim turnos As New Turnos()
        Dim martes As Date = #4/8/2025#
        turnos.GuardarTurno(2, martes, "18:30", True, "", "", "DNI", "22333444")
        ' There are 53 rows: the start date and each of the next 52 weeks, the last one 364 days
        ' later.
        Assert.Equal(53, BaseSiClub.Consultar("SELECT * FROM turnocancha WHERE idCancha = 2").Rows.Count)
        ' The last week's row carries the minutes of "18:30", "30", in horario2.
        Assert.Equal("30", turnos.Recuperarturnos(martes.AddDays(364), 2).Rows(0)("horario2"))

        ' Released from two weeks in, only the rows before that date remain, the start and a week
        ' later, which makes 2.
        turnos.QuitarTruno(2, martes.AddDays(14), "18:30", True)
        Assert.Equal(2, turnos.RecuperarturnosSemana(martes, martes.AddDays(364), 2).Rows.Count)
    End Sub

    <Fact>
    Public Sub LiberarUnTurnoFijoDejaElDeOtroDiaALaMismaHora()
        BaseSiClub.Ejecutar("INSERT INTO Canchas (idCancha, NombreCancha, capacidad, habilitada, idTipoCancha) VALUES (3, 'Tercera', 2, 1, 1)")
        Dim turnos As New Turnos()
        Dim martes As Date = #4/8/2025#
        ' A second fixed series at the same hour, two days later in the week, is booked for
        ' another visitor.
        turnos.GuardarTurno(3, martes, "19:00", True, "", "", "DNI", "22333444")
        turnos.GuardarTurno(3, martes.AddDays(2), "19:00", True, "", "", "DNI", "23444555")

        ' The release date falls on the first series' weekday and removes only that series from
        ' that date on: the other series keeps all 53 rows and the first keeps its 2 earlier ones.
        turnos.QuitarTruno(3, martes.AddDays(14), "19:00", True)
        Assert.Equal(53, BaseSiClub.Consultar("SELECT * FROM turnocancha WHERE idCancha = 3 AND NroDocVisitante = 23444555").Rows.Count)
        Assert.Equal(2, BaseSiClub.Consultar("SELECT * FROM turnocancha WHERE idCancha = 3 AND NroDocVisitante = 22333444").Rows.Count)
    End Sub

End Class
