''' <summary>
''' The plant gate (as the menu opens it): a visitor whose access type prints a visitor pass enters on foot with the
''' employee responsible for the visit chosen by name; the entry is saved as permitted with the responsible, and the pass printed shows the stored person and document.
''' </summary>
<Collection("sicap_win")>
Public Class PaseDeVisitaTests

    <Fact>
    Public Sub ElIngresoDeUnaVisitaImprimeSuPase()
        ' The visitor has access type VISITA and an induction expiry six months ahead, so the
        ' entry is not refused on that date.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000010, 'Vera Visitante', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'VISITA', 'PLANTA', @p0, 0, '', 0)",
                              Date.Today.AddMonths(6))
        ' The responsible employee is found later by the partial name "Rodolfo", so no other
        ' listed person should match it.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000011, 'Rodolfo Responsable', '', 1, '', '', '', '1970-01-01', '2020-01-01', '', 1, 'EMPLEADO', 'PLANTA', @p0, 0, '', 0)",
                              Date.Today.AddMonths(6))
        ' Filled inside the viewer handler and read after the screen has closed. They stay Nothing
        ' if no report opens.
        Dim pase As String = Nothing
        Dim parametros As List(Of Microsoft.Reporting.WinForms.ReportParameter) = Nothing
        ' DialogResult.Yes is the answer the test relies on for the print question, so the entry
        ' goes on to open the report viewer.
        Using d As New Dialogos(DialogResult.Yes)
            Dim f = PantallaMenu.Abrir(Of Form)("AdminIngresoEgreso")
            Ctl(Of ComboBox)(f, "cmbTipoDocPersona").SelectedValue = "DNI"
            Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocPersona")
            bsc.Text = "27000010"
            ' Pressing the Buscador's button runs the lookup for the typed document, and DoEvents
            ' lets it fill the form.
            bsc.PresionarBoton()
            Application.DoEvents()
            Dim responsable = Ctl(Of Brivitia.Controles.Buscador)(f, "bscResponsableNombre")
            responsable.Text = "Rodolfo"
            responsable.PresionarBoton()
            Application.DoEvents()
            ' The responsible's document is filled in from the name search, which shows the search
            ' chose "Rodolfo Responsable".
            Assert.Equal("27000011", Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocResponsable").Text)
            Using New Dialogo(Of Brivitia.Win.VisorReportes)(Sub(v)
                                                              Dim informe = v.rvReporte.LocalReport
                                                              pase = informe.ReportEmbeddedResource
                                                              ' The report's parameters are read through a
                                                              ' non-public Parameters property by reflection, and
                                                              ' copied to a list while the viewer is still open.
                                                              parametros = CType(informe.GetType().GetProperty("Parameters", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(informe), IEnumerable(Of Microsoft.Reporting.WinForms.ReportParameter)).ToList()
                                                          End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbIngreso").PerformClick()
                Application.DoEvents()
            End Using
            ' The entry may close the screen on its own, so Close is called only if the form still
            ' exists.
            If Not f.IsDisposed Then f.Close()
            Assert.True(d.Mensajes.Contains("Desea imprimir Pase de Visita?"), String.Join(" | ", d.Mensajes))
        End Using
        ' The embedded resource name shows which report was printed: the visitor pass.
        Assert.Equal("Brivitia.SiCAP.Win.PaseDeVisita.rdlc", pase)
        Assert.Equal("Vera Visitante", parametros.Single(Function(p) p.Name = "Persona").Values(0))
        Assert.Equal("DNI 27000010", parametros.Single(Function(p) p.Name = "DNI").Values(0))
        ' The stored entry is read back to confirm it was saved as permitted with responsible
        ' 27000011.
        Dim fila = SqlPrueba.Consultar("SELECT AccesoPermitido, NroDocResponsable FROM IngresosEgresos WHERE NroDocPersona = 27000010").Rows(0)
        Assert.True(CBool(fila("AccesoPermitido")))
        Assert.Equal(27000011L, CLng(fila("NroDocResponsable")))
        Assert.Equal("Rodolfo Responsable", parametros.Single(Function(p) p.Name = "Responsable").Values(0))
    End Sub

End Class
