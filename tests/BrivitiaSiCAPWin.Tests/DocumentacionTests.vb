''' <summary>
''' Contractor documents (Documentación de personas, as the menu opens it): a person is chosen by document, a document
''' of the kinds controlled for people is added through its editor, and the person's list shows it.
''' </summary>
<Collection("sicap_win")>
Public Class DocumentacionTests

    <Fact>
    Public Sub UnDocumentoDeLaPersonaSeAgregaYSeLista()
        ' Type 1 is seeded with Tipo 'P', the kind the people's document editor lists.
        SqlPrueba.Ejecutar("INSERT INTO TiposDocumentosControl (IdTipoDocumentoControl, NombreTipoDocumentoControl, Tipo) VALUES (1, 'Seguro de vida', 'P')")
        ' The person's induction expiry, passed as @p0, is six months ahead.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000008, 'Dora Documentada', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddMonths(6))
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("DocumentacionPersonas")
            Ctl(Of Brivitia.Controles.ComboBox)(f, "cmbTipoDocPersona").SelectedValue = "DNI"
            Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocPersona")
            bsc.Text = "27000008"
            ' Resolves the person by document type and number before the query.
            bsc.PresionarBoton()
            Application.DoEvents()
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            ' The handler fills the editor that the insert button below opens.
            Using New Dialogo(Of Brivitia.SiCAP.Win.AdministrarPersonas)(Sub(det)
                                                                           Dim tipo = Ctl(Of Brivitia.Controles.ComboBox)(det, "cmbTipoDocumentoControl")
                                                                           tipo.SelectedValue = 1
                                                                           ' The displayed text confirms that the seeded type
                                                                           ' is among the combo's items, not only that the
                                                                           ' value was assigned.
                                                                           Assert.Equal("Seguro de vida", tipo.Text)
                                                                           ' The observation ends up in the Detalle column,
                                                                           ' checked after the form is closed.
                                                                           Ctl(Of Brivitia.Controles.TextBox)(det, "txtObservacion").Text = "Poliza 123"
                                                                           Ctl(Of Brivitia.Controles.DateTimePicker)(det, "dtpHasta").Value = Date.Today.AddYears(1)
                                                                           Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                                       End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbInsertar").PerformClick()
            End Using
            Application.DoEvents()
            ' The count is read before Close; exactly one row means the list was refreshed with
            ' the new document.
            Dim filas = Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle").Rows.Count
            f.Close()
            Assert.True(filas = 1, String.Join(" | ", d.Mensajes))
        End Using
        Dim fila = SqlPrueba.Consultar("SELECT IdTipoDocumentoControl, Detalle, FechaHasta FROM DocumentosPersonas WHERE NroDocPersona = 27000008").Rows(0)
        Assert.Equal(1, CInt(fila("IdTipoDocumentoControl")))
        Assert.Equal("Poliza 123", fila("Detalle").ToString())
        ' Compared by date only: one year from the day the test runs.
        Assert.Equal(Date.Today.AddYears(1), CDate(fila("FechaHasta")).Date)
    End Sub

End Class
