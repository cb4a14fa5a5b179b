''' <summary>
''' The plant gate (Ingreso y Egreso a la planta, as the menu opens it): a contractor whose safety induction has
''' expired is found by document; the entry is recorded as refused with the reason, and closed at once; the rejection
''' ticket printed shows the person and the reason.
''' </summary>
<Collection("sicap_win")>
Public Class IngresoPlantaTests

    <Fact>
    Public Sub LaInduccionVencidaRechazaElIngreso()
        ' The induction expired three days before today, so the entry must be refused whatever day
        ' the test runs.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000002, 'Ramon Vencido', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddDays(-3))
        ' This run is set up with DialogResult.Yes, and the rejection-ticket question is asserted
        ' among the messages further down.
        Using d As New Dialogos(DialogResult.Yes)
            Dim f = PantallaMenu.Abrir(Of Form)("AdminIngresoEgreso")
            Ctl(Of ComboBox)(f, "cmbTipoDocPersona").SelectedValue = "DNI"
            Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocPersona")
            bsc.Text = "27000002"
            bsc.PresionarBoton()
            Application.DoEvents()
            ' With the induction expired, the permitted button stays hidden.
            Assert.False(Ctl(Of Button)(f, "btnAccesoPermitido").Visible)
            Dim ticket As String = Nothing
            Dim parametros As IEnumerable(Of Microsoft.Reporting.WinForms.ReportParameter) = Nothing
            ' When the report viewer is shown, the callback copies the report's resource name and
            ' parameters out, so they can be checked after the viewer is gone.
            Using New Dialogo(Of Brivitia.Win.VisorReportes)(Sub(v)
                                                              Dim informe = v.rvReporte.LocalReport
                                                              ticket = informe.ReportEmbeddedResource
                                                              ' Parameters is read through reflection from a
                                                              ' non-public instance property of the local report.
                                                              ' ToList copies the sequence so it stays readable
                                                              ' later.
                                                              parametros = CType(informe.GetType().GetProperty("Parameters", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(informe), IEnumerable(Of Microsoft.Reporting.WinForms.ReportParameter)).ToList()
                                                          End Sub)
                ' Recording the entry is what leads to the rejection question and the ticket.
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbIngreso").PerformClick()
                Application.DoEvents()
            End Using
            ' The form may already be disposed at this point, so Close is called only if it is
            ' not.
            If Not f.IsDisposed Then f.Close()
            Assert.Contains("Desea imprimir Ticket de Rechazo?", d.Mensajes)
            Assert.Equal("Brivitia.SiCAP.Win.LogIngreso.rdlc", ticket)
            ' The Persona parameter must hold the refused person's name.
            Assert.Contains("Ramon Vencido", parametros.Single(Function(p) p.Name = "Persona").Values(0))
            ' A non-empty LogIngreso parameter means the ticket carries a reason.
            Assert.NotEqual("", parametros.Single(Function(p) p.Name = "LogIngreso").Values(0))
        End Using

        ' The refused entry is still stored, with its reason, in IngresosEgresos.
        Dim fila = SqlPrueba.Consultar("SELECT AccesoPermitido, LogIngreso, FechaEgreso FROM IngresosEgresos WHERE NroDocPersona = 27000002").Rows(0)
        Assert.False(CBool(fila("AccesoPermitido")))
        ' A non-null FechaEgreso shows the refused entry was closed at once.
        Assert.False(IsDBNull(fila("FechaEgreso")))
        Assert.NotEqual("", fila("LogIngreso").ToString())
    End Sub

End Class
