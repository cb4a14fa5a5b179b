''' <summary>
''' Scheduled visits and jobs (Visitas y trabajos, as the menu opens it): a visit with its reason, comment and one
''' person is entered through the editor the calendar opens, and is stored with its person and shown on the calendar.
''' </summary>
<Collection("sicap_win")>
Public Class VisitasTrabajosTests

    <Fact>
    Public Sub UnaVisitaConSuPersonaSeAgenda()
        ' Motive 31 is the one the editor selects below, and the calendar subject must name it.
        SqlPrueba.Ejecutar("INSERT INTO MotivosIngreso (IdMotivoIngreso, NombreMotivoIngreso, SolicitaEmpleado) VALUES (31, 'Jardineria', 0)")
        ' The person exists beforehand so the editor's name finder can return them.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000009, 'Valentin Visita', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddMonths(6))
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("CargaVisitasTrabajos")
            ' The lambda fills the editor the calendar opens: motive, comment, and one person
            ' found by name and added to the visit. Then it accepts.
            Using New Dialogo(Of Brivitia.SiCAP.Win.AdministrarVisitasTrabajos)(Sub(det)
                                                                                  Ctl(Of Brivitia.Controles.ComboBox)(det, "cmbMotivoIngreso").SelectedValue = 31
                                                                                  Ctl(Of Brivitia.Controles.TextBox)(det, "txtObservacion").Text = "Poda del frente"
                                                                                  Dim b = Ctl(Of Brivitia.Controles.Buscador)(det, "bscPersonaNombre")
                                                                                  b.Text = "Valentin"
                                                                                  b.PresionarBoton()
                                                                                  Ctl(Of Button)(det, "btnInsertarPersona").PerformClick()
                                                                                  Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                                              End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbInsertar").PerformClick()
            End Using
            Application.DoEvents()
            ' CalendarInfo is taken before Close and checked after it.
            Dim calendario = Ctl(Of Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle)(f, "UltraMonthViewSingle1").CalendarInfo
            f.Close()
            ' No message shown may start with Debe; any such message is treated as a refused save.
            Assert.DoesNotContain(d.Mensajes, Function(m) m.StartsWith("Debe"))
            ' The subject joins the motive name and the comment with a hyphen.
            Assert.Contains(calendario.Appointments, Function(a) a.Subject.Contains("Jardineria-Poda del frente"))
        End Using
        ' The visit is looked up by its comment text, and exactly one such visit must exist.
        Dim visita = SqlPrueba.Consultar("SELECT NumeroVisitaTrabajo, IdMotivoIngreso FROM VisitasTrabajos WHERE Comentarios = 'Poda del frente'")
        Assert.Equal(1, visita.Rows.Count)
        Assert.Equal(31, CInt(visita.Rows(0)("IdMotivoIngreso")))
        ' The visit number links the visit to its persons; the stored person must carry document
        ' 27000009.
        Assert.Equal(27000009L, CLng(SqlPrueba.Consultar("SELECT NrodocPersona FROM VisitasTrabajosPersonas WHERE NumeroVisitaTrabajo = " & CLng(visita.Rows(0)("NumeroVisitaTrabajo"))).Rows(0)(0)))
    End Sub

End Class
