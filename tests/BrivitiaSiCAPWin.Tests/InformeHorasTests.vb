''' <summary>
''' The hour reports (Informe de horas and its summary, as the menu opens them): a contractor's closed visit of the day
''' from 8:00 to 10:30 is listed with its two and a half hours.
''' </summary>
<Collection("sicap_win")>
Public Class InformeHorasTests

    <Fact>
    Public Sub LaVisitaCerradaSeInformaConSusHoras()
        ' The contractor row supplies the name the report lists and the document that the visit
        ' below refers to.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000006, 'Horacio Horas', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', '2026-01-01', 1, 'CUIT', 30111111118)")
        ' Visit 9401 has both an entry at 08:00 and an exit at 10:30 on 5 May 2025, so it is
        ' closed and lasts 150 minutes.
        SqlPrueba.Ejecutar("INSERT INTO IngresosEgresos (NumeroIngresoEgreso, TipoDocPersona, NroDocPersona, FechaIngreso, FechaEgreso, IdPorteriaIngreso, IdPorteriaEgreso, IdAreaComun," &
                              " IdTipoAcceso, AccesoPermitido, CaminandoIngreso, CaminandoEgreso, CantidadPersonas, LogIngreso, Comentarios, IdUsuario)" &
                              " VALUES (9401, 'DNI', 27000006, '2025-05-05 08:00', '2025-05-05 10:30', 'PRINCIPAL', 'PRINCIPAL', 'PLANTA', 'CONTRATISTA', 1, 1, 1, 1, '', '', 'admin')")
        ' The detailed and the summary screens run against the same data, and each must give the
        ' same single row.
        For Each pantalla In {"InformeHoras", "InformeHorasResumido"}
            Using d As New Dialogos()
                Dim f = PantallaMenu.Abrir(Of Form)(pantalla)
                Ctl(Of Brivitia.Controles.DateTimePicker)(f, "dtpDesde").Value = #5/5/2025#
                Ctl(Of Brivitia.Controles.DateTimePicker)(f, "dtpHasta").Value = #5/5/2025 11:59:59 PM#
                Ctl(Of Button)(f, "btnConsultar").PerformClick()
                Application.DoEvents()
                Dim tabla = CType(Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle").DataSource, DataTable)
                f.Close()
                ' The screen name leads the failure text, so a failure shows which of the two
                ' screens gave it.
                Assert.True(tabla IsNot Nothing AndAlso tabla.Rows.Count = 1, pantalla & ": " & String.Join(" | ", d.Mensajes))
                Assert.Equal("Horacio Horas", tabla.Rows(0)("NombrePersona").ToString())
                ' Tiempo is compared as a double to three decimals: 10:30 minus 08:00 is 2.5
                ' hours.
                Assert.Equal(2.5, CDbl(tabla.Rows(0)("Tiempo")), 3)
            End Using
        Next
    End Sub

End Class
