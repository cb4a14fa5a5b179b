''' <summary>
''' The vehicle entries query (Consulta de accesos, as the menu opens it): today's entries of a plate chosen through
''' its searcher are listed, and printing sends them to the report viewer.
''' </summary>
<Collection("sicap_win")>
Public Class ConsultaAccesosTests

    <Fact>
    Public Sub LosAccesosDeUnaPatenteSeConsultanYSeImprimen()
        SqlPrueba.Ejecutar("INSERT INTO Vehiculos (PatenteVehiculo, IdMarcaVehiculo, IdModeloVehiculo, Color, VencimientoSeguro, IdTipoAcceso, IdCliente, EstaAdentro, RUTA, VTV, Activo)" &
                           " VALUES ('CON001', 1, 1, 'Negro', @p0, 'PROPIETARIO', 7, 0, @p0, @p0, 1)", Date.Today.AddYears(1))
        ' The entry is at 00:05 today, so it falls among today's entries that the query lists.
        SqlPrueba.Ejecutar("INSERT INTO Accesos (NumeroAcceso, PatenteVehiculo, FechaIngreso, PorteriaIngreso, IdAreaComun, CantidadPersonas, TipoAcceso, IdCliente)" &
                           " VALUES (9601, 'CON001', @p0, 'PRINCIPAL', 'BARRIO', 3, 'PROPIETARIO', 7)", Date.Today.AddMinutes(5))
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ConsultarAccesos")
            Ctl(Of Brivitia.Controles.CheckBox)(f, "chbPatente").Checked = True
            Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(f, "bscPatente")
            bsc.Text = "CON001"
            bsc.PresionarBoton()
            Application.DoEvents()
            Ctl(Of Brivitia.Controles.Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            Dim grilla = Ctl(Of DataGridView)(f, "dgvDetalle")
            ' The recorded messages go into the failure text, so an empty grid explains itself.
            Assert.True(grilla.Rows.Count = 1, String.Join(" | ", d.Mensajes))
            Dim impresas As Integer = -1
            ' The Dialogo is created before the click because the viewer's ShowDialog blocks; its
            ' timer runs the checks inside the viewer and then closes it.
            Using New Dialogo(Of Brivitia.Win.VisorReportes)(Sub(v)
                                                              Assert.Equal("Brivitia.SiCAP.Win.ConsultarAccesos.rdlc", v.rvReporte.LocalReport.ReportEmbeddedResource)
                                                              ' The row count is taken from the report's data
                                                              ' source while the viewer is open.
                                                              impresas = CType(v.rvReporte.LocalReport.DataSources("SistemaDataSet_Accesos").Value, DataTable).Rows.Count
                                                          End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImprimir").PerformClick()
            End Using
            f.Close()
            ' impresas starts at -1, so if the viewer never showed, this still fails.
            Assert.Equal(1, impresas)
        End Using
    End Sub

End Class
