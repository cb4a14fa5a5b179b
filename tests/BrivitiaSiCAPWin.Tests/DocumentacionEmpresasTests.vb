''' <summary>
''' Provider documents (Documentación de empresas, as the menu opens it): with the provider chosen by name, a document
''' covering one of its people is added through its editor; the provider's list shows it with the person under it.
''' </summary>
<Collection("sicap_win")>
Public Class DocumentacionEmpresasTests

    <Fact>
    Public Sub UnDocumentoDelProveedorConSuPersonaSeAgrega()
        ' Document type 3 is stored with Tipo 'E', whereas the people's documents test seeds its
        ' type with 'P'.
        SqlPrueba.Ejecutar("INSERT INTO TiposDocumentosControl (IdTipoDocumentoControl, NombreTipoDocumentoControl, Tipo) VALUES (3, 'Poliza de caucion', 'E')")
        ' Seeds a person of provider 1 (CUIT 30111111118); the induction expiry, passed as @p0, is
        ' six months ahead.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000015, 'Elsa Empresa', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddMonths(6))
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("DocumentacionEmpresas")
            Dim prov = Ctl(Of Brivitia.Controles.Buscador)(f, "bscProveedor")
            prov.Text = "Proveedor"
            ' The provider is resolved by name before the first query.
            prov.PresionarBoton()
            Application.DoEvents()
            ' Nothing is stored for the provider yet, so this query gives the "no records" message
            ' expected first in the final check.
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            ' The handler fills the documents editor that the toolbar's insert button opens. It
            ' sets type, observation and end date, finds "Elsa" and adds her to the document, then
            ' accepts.
            Using New Dialogo(Of Brivitia.SiCAP.Win.AdministrarDocumentacion)(Sub(det)
                                                                                Ctl(Of Brivitia.Controles.ComboBox)(det, "cmbTipoDocumentoControl").SelectedValue = 3
                                                                                Ctl(Of Brivitia.Controles.TextBox)(det, "txtObservacion").Text = "Poliza 77"
                                                                                Ctl(Of Brivitia.Controles.DateTimePicker)(det, "dtpHasta").Value = Date.Today.AddMonths(3)
                                                                                Dim b = Ctl(Of Brivitia.Controles.Buscador)(det, "bscPersonaNombre")
                                                                                b.Text = "Elsa"
                                                                                b.PresionarBoton()
                                                                                ' Adds the person found by the searcher to the
                                                                                ' document's people; the detail table check below
                                                                                ' depends on her being there.
                                                                                Ctl(Of Button)(det, "btnInsertarPersona").PerformClick()
                                                                                Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                                            End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbInsertar").PerformClick()
            End Using
            Application.DoEvents()
            ' TryCast yields Nothing when the grid is not bound to a DataSet, which the next
            ' assertion reports with the messages instead of throwing.
            Dim datos = TryCast(Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle").DataSource, DataSet)
            ' The form is closed before the assertions, so a failing one does not leave it open.
            f.Close()
            ' Some row of the detail1 table must carry the person's document number 27000015, in
            ' any column.
            Assert.True(datos IsNot Nothing AndAlso datos.Tables("detalle1").Rows.Cast(Of DataRow)().Any(Function(r) r.ItemArray.Any(Function(v) v.ToString() = "27000015")),
                        String.Join(" | ", d.Mensajes))
            ' Exactly these two messages, in this order: the empty first query, then the
            ' successful insert.
            Assert.Equal({"ATENCION: NO hay registros que cumplan con la selección !!!", "Se ingreso el registro."}, d.Mensajes)
        End Using
        ' The observation text is saved in the Detalle column, which is how the new document is
        ' found.
        Dim doc = SqlPrueba.Consultar("SELECT IdDocumentoEmpresa, IdProveedor FROM DocumentosEmpresas WHERE Detalle = 'Poliza 77'")
        Assert.Equal(1, doc.Rows.Count)
        Assert.Equal(1L, CLng(doc.Rows(0)("IdProveedor")))
    End Sub

End Class
