Imports Brivitia.CysaBex.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The marina's daily operations as their menu entries open them.
''' </summary>
<Collection("cysabexwin_win")>
Public Class OperacionesTests

    <Fact>
    Public Sub ElTableroDePartidasNumeraLasReservasActivasDelDia()
        Dim hoy As String = Date.Today.ToString("yyyy-MM-dd")
        Consultar("DELETE FROM Camas WHERE IdCama = 900; INSERT INTO Camas (IdCama, CodigoCama, IdNave) VALUES (900, 'T-900', 1)")
        Consultar("DELETE FROM Embarcaciones WHERE IdEmbarcacion IN (900, 901); INSERT INTO Embarcaciones (IdEmbarcacion, NombreEmbarcacion, IdCama) VALUES (900, 'Gaviota', 900); INSERT INTO Embarcaciones (IdEmbarcacion, NombreEmbarcacion, IdCama) VALUES (901, 'Albatros', 900)")
        Consultar("DELETE FROM Reservas WHERE IdEmbarcacion IN (900, 901); INSERT INTO Reservas (IdReserva, IdEmbarcacion, FechaHoraSalida, Estado) VALUES (900, 900, '" & hoy & " 08:00', 'ACTIVA'); INSERT INTO Reservas (IdReserva, IdEmbarcacion, FechaHoraSalida, Estado) VALUES (901, 901, '" & hoy & " 09:00', 'ACTIVA')")
        Using mensajes As New Mensajes(), tablero = Abrir(Of TableroPartidas)("TableroPartidas")
            Dim filas = Ctl(Of UltraGrid)(tablero, "dgvInfo").Rows.Cast(Of UltraGridRow)().
                        ToDictionary(Function(r) r.Cells("NombreEmbarcacion").Value.ToString(), Function(r) r.Cells("Estado").Value.ToString())
            Assert.Equal("BOTANDO", filas("Gaviota"))
            Assert.Equal("EN ESPERA", filas("Albatros"))
        End Using
    End Sub

End Class
