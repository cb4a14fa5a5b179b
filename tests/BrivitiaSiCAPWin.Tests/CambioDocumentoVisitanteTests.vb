''' <summary>
''' The visitor document move screen as the menu opens it: the visitor chosen by name, the new document typed, and on
''' confirming the visitor and the entries it came in with are under the new document.
''' </summary>
<Collection("sicap_win")>
Public Class CambioDocumentoVisitanteTests

    ''' <summary>
    ''' The test adds its own visitor, 30000009 with entry 9101, and leaves the fixture's visitors
    ''' alone; after the move no row may remain under the old number, and 30000010 must be free
    ''' beforehand.
    ''' </summary>
    <Fact>
    Public Sub LosRegistrosDeUnVisitantePasanAlNuevoDocumento()
        SqlPrueba.Ejecutar("INSERT INTO Visitantes (TipoDocVisitante, NroDocVisitante, NombreVisitante, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento, FechaAlta, Observacion, Activo)" &
                           " VALUES ('DNI', 30000009, 'Mudo Mudado', '', 1, '', '', '', '1990-01-01', '2024-01-01', '', 1)")
        SqlPrueba.Ejecutar("INSERT INTO AccesosVisitantes (NumeroAcceso, TipoDocVisitante, NrodocVisitante) VALUES (9101, 'DNI', 30000009)")
        ' Dialogos answers Yes to any confirmation the update asks and records each message text,
        ' so the success notice can be checked once the screen is closed.
        Using d As New Dialogos(DialogResult.Yes)
            Dim f = PantallaMenu.Abrir(Of Form)("VisitantesCambiarCod")
            Dim nombre = Ctl(Of Brivitia.Controles.Buscador)(f, "bscVisitanteNombre")
            nombre.Text = "Mudo"
            ' The lookup runs on the name searcher; DoEvents lets pending window messages run so
            ' the document searcher is filled before it is read.
            nombre.PresionarBoton()
            Application.DoEvents()
            Assert.Equal("30000009", Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocVisitante").Text)
            Ctl(Of Brivitia.Controles.ComboBox)(f, "cmbTipoDocVisitaDestino").SelectedValue = "DNI"
            Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocVisitaDestino").Text = "30000010"
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbActualizar").PerformClick()
            Application.DoEvents()
            f.Close()
            ' The assertion's message joins every recorded text, so a failure shows what the
            ' screen said instead.
            Assert.True(d.Mensajes.Contains("Los datos se actualizaron con Exito !!"), String.Join(Environment.NewLine, d.Mensajes))
        End Using

        ' The visitor row moves rather than being copied, and its entries follow it.
        Assert.Equal(0, SqlPrueba.Consultar("SELECT * FROM Visitantes WHERE NroDocVisitante = 30000009").Rows.Count)
        Assert.Equal("Mudo Mudado", SqlPrueba.Consultar("SELECT NombreVisitante FROM Visitantes WHERE NroDocVisitante = 30000010").Rows(0)(0).ToString())
        Assert.Equal(30000010L, CLng(SqlPrueba.Consultar("SELECT NrodocVisitante FROM AccesosVisitantes WHERE NumeroAcceso = 9101").Rows(0)(0)))
    End Sub

End Class
