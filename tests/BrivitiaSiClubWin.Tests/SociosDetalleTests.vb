Imports System.Drawing
Imports Brivitia.SiClub.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The search of the member list and the jobs of the member detail (family group,
''' activities, photo, card print) as the menu opens them.
''' </summary>
<Collection("siclub_win")>
Public Class SociosDetalleTests

    Private Shared Function Nombres(ByVal abm As SociosABM) As List(Of String)
        ' Reads the NombreCliente cell of each row in dgvDatos, in grid order.
        Return Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreCliente").Value.ToString()).ToList()
    End Function

    ''' <summary>The stored member of the document: IdCliente, CodigoCliente, IdClienteCtaCte.</summary>
    Private Shared Function Socio(ByVal documento As String) As DataRow
        ' The document is joined into the SQL as a bare number; Rows(0) throws when no member has
        ' that document, and only the first row is used when several do.
        Return BaseSiClubWin.Consultar("SELECT IdCliente, CodigoCliente, IdClienteCtaCte FROM Clientes WHERE NroDocCliente = " & documento).Rows(0)
    End Function

    ''' <summary>Opens the member of the document in its detail (Editar), runs accion on it and presses Aceptar.</summary>
    Private Shared Sub Editar(ByVal abm As SociosABM, ByVal nombre As String, ByVal accion As Action(Of SociosDetalle))
        Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
        ' The NombreCliente cell of the first row with that name becomes the active cell, which
        ' selects the member for tsbEditar; First throws if no row has that name.
        grilla.ActiveCell = grilla.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("NombreCliente").Value.ToString() = nombre).Cells("NombreCliente")
        ' The handler is registered before tsbEditar is clicked, so it is in place when the detail
        ' opens; it runs accion first and then Aceptar, which saves whatever accion changed.
        SociosTests.AlAbrir(Of SociosDetalle)(Sub(det)
                                                       accion(det)
                                                       Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                   End Sub)
        Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbEditar").PerformClick()
    End Sub

    ''' <summary>Selects the tab of the member detail, as the user does before using its controls.</summary>
    Private Shared Sub Pestania(ByVal det As SociosDetalle, ByVal nombre As String)
        Dim tabs = Ctl(Of TabControl)(det, "tbcDetalle")
        ' TabPages is indexed by page name, so an unknown name gives Nothing as the selected tab.
        tabs.SelectedTab = tabs.TabPages(nombre)
    End Sub

    <Fact>
    Public Sub LaBusquedaDeSociosDejaSoloLosQueCoinciden()
        SociosTests.Datos()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            SociosTests.NuevoSocio(abm, "Buscado, Primero", "22000001")
            SociosTests.NuevoSocio(abm, "Otro, Segundo", "22000002")
            Dim barra = Ctl(Of ToolStrip)(abm, "tstBarra")
            ' The column and the text must both be set before tsbFiltrar is clicked, because the
            ' filter reads them when it runs.
            CType(barra.Items("tstColumnas"), ToolStripComboBox).Text = "NombreCliente"
            CType(barra.Items("tstBuscar"), ToolStripTextBox).Text = "Buscado"
            barra.Items("tsbFiltrar").PerformClick()
            ' Exactly one name must remain, so "Otro, Segundo" must be filtered out.
            Assert.Equal({"Buscado, Primero"}, Nombres(abm))
        End Using
    End Sub

    <Fact>
    Public Sub UnFamiliarAgregadoAlTitularQuedaBajoElYVeASuTitular()
        SociosTests.Datos()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            SociosTests.NuevoSocio(abm, "Titular, Ana", "22000011")
            SociosTests.NuevoSocio(abm, "Hijo, Beto", "22000012")
            Dim titular = Socio("22000011")
            Dim hijo = Socio("22000012")
            Dim familiares As New List(Of String)
            Editar(abm, "Titular, Ana", Sub(det)
                                            Pestania(det, "tbpFamiliar")
                                            Dim bsc = Ctl(Of Brivitia.Controles.Buscador2)(det, "bscCodigoGrupoFamiliar")
                                            ' The same member is inserted twice; the second insert
                                            ' must be refused with the message asserted below,
                                            ' which leaves one row in the group.
                                            For vez = 1 To 2
                                                bsc.Text = hijo("CodigoCliente").ToString()
                                                bsc.PresionarBoton()
                                                Ctl(Of Button)(det, "btnInsertarGrupoFamiliar").PerformClick()
                                            Next
                                            Dim grilla = Ctl(Of DataGridView)(det, "dgvGrupoFamiliar")
                                            familiares.AddRange(CType(grilla.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("NombreSocio").ToString()))
                                            ' A double-click on the member in the grid picks it again in the family searcher.
                                            bsc.Text = ""
                                            ' OnCellDoubleClick is protected, so it is invoked
                                            ' through reflection on the DataGridView type to raise
                                            ' CellDoubleClick for row 0, column 0, as a real
                                            ' double-click would.
                                            GetType(System.Windows.Forms.DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grilla, {New DataGridViewCellEventArgs(0, 0)})
                                            Assert.Equal(hijo("CodigoCliente").ToString(), bsc.Text)
                                            ' After the double-click, the searcher's Text holds
                                            ' the member's CodigoCliente and its Tag holds the
                                            ' IdCliente.
                                            Assert.Equal(hijo("IdCliente").ToString(), bsc.Tag.ToString())
                                        End Sub)
            ' The names were collected inside the handler before Aceptar, and the group must hold
            ' only the child, once.
            Assert.Equal({"Hijo, Beto"}, familiares)
            Assert.Contains("Ya existe la Integrante.", dialogos.Mensajes)
            ' After saving, the child's IdClienteCtaCte must equal the holder's IdCliente, which
            ' is how the link to the group is stored.
            Assert.Equal(titular("IdCliente").ToString(), Socio("22000012")("IdClienteCtaCte").ToString())

            Dim nombreTitular As String = Nothing
            Editar(abm, "Hijo, Beto", Sub(det)
                                          ' The dependant's detail must show chbTitular checked,
                                          ' and its bscNombreTitular is read while the detail is
                                          ' still open.
                                          Assert.True(Ctl(Of Brivitia.Controles.CheckBox)(det, "chbTitular").Checked)
                                          nombreTitular = Ctl(Of Brivitia.Controles.Buscador2)(det, "bscNombreTitular").Text
                                      End Sub)
            ' The name captured inside the handler is checked only after Aceptar has closed the
            ' detail.
            Assert.Equal("Titular, Ana", nombreTitular)
        End Using
    End Sub

    <Fact>
    Public Sub UnFamiliarSinDocumentoSeAgregaAlTitular()
        SociosTests.Datos()
        ' A member the import stored without a document (no type and no number).
        BaseSiClubWin.Consultar("DELETE FROM Clientes WHERE IdCliente = 8301; " &
            "INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, IdCategoria, Activo, EsVisitante, FechaNacimiento, FechaAlta, Direccion, DireccionTrabajo, Telefono, Celular, CorreoElectronico, Sexo, IdLocalidad, DebitoDirecto, IdSucursal) " &
            "VALUES (8301, 8301, 'Sindoc, Eva', 1, 1, 0, '1990-01-01', '2020-01-01', '', '', '', '', '', 'F', 2000, 0, 1)")
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            SociosTests.NuevoSocio(abm, "Titular, Ciro", "22000051")
            Editar(abm, "Titular, Ciro", Sub(det)
                                             Pestania(det, "tbpFamiliar")
                                             Dim bsc = Ctl(Of Brivitia.Controles.Buscador2)(det, "bscCodigoGrupoFamiliar")
                                             ' 8301 is the CodigoCliente given to the inserted
                                             ' row, which has no document type or number, and it
                                             ' is typed into the family searcher.
                                             bsc.Text = "8301"
                                             bsc.PresionarBoton()
                                             Ctl(Of Button)(det, "btnInsertarGrupoFamiliar").PerformClick()
                                         End Sub)
            ' The member without a document must get the holder's IdCliente as its
            ' IdClienteCtaCte.
            Assert.Equal(Socio("22000051")("IdCliente").ToString(), BaseSiClubWin.Consultar("SELECT IdClienteCtaCte FROM Clientes WHERE IdCliente = 8301").Rows(0)(0).ToString())
        End Using
    End Sub

    <Fact>
    Public Sub UnTipoDeDocumentoAutoincrementalNumeraElDocumentoDelSocioNuevo()
        SociosTests.Datos()
        ' The NUM type is deleted and inserted again so reruns find a single NUM row flagged
        ' EsAutoincremental.
        BaseSiClubWin.Consultar("DELETE FROM TiposDocumento WHERE TipoDocumento = 'NUM'; INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento, EsAutoincremental) VALUES ('NUM', 'Numerado', 1)")
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            SociosTests.NuevoSocio(abm, "Previo, Ines", "22000061")
            ' The expected values are read after the previous member is saved: the highest stored
            ' document and the highest stored code, each plus one; e.g. a highest document of
            ' 22000061 would give 22000062.
            Dim proximo = CLng(BaseSiClubWin.Consultar("SELECT MAX(NroDocCliente) FROM Clientes").Rows(0)(0)) + 1
            Dim codigo = CLng(BaseSiClubWin.Consultar("SELECT MAX(CodigoCliente) FROM Clientes").Rows(0)(0)) + 1
            ' The document is left empty and the NUM type is chosen in the detail, so the save
            ' must assign the number itself.
            SociosTests.NuevoSocio(abm, "Numerado, Ugo", "", Sub(det) Ctl(Of Brivitia.Controles.ComboBox)(det, "cmbTipoDoc").SelectedValue = "NUM")
            Dim fila = BaseSiClubWin.Consultar("SELECT NroDocCliente, CodigoCliente FROM Clientes WHERE NombreCliente = 'Numerado, Ugo'").Rows(0)
            ' Both the document and the code must be the next numbers computed above.
            Assert.Equal({proximo, codigo}, {CLng(fila(0)), CLng(fila(1))})
        End Using
    End Sub

    <Fact>
    Public Sub UnSocioNuevoQueDejaDeSerFamiliarGrabaSusFamiliares()
        SociosTests.Datos()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            SociosTests.NuevoSocio(abm, "Ajeno, Luis", "22000081")
            SociosTests.NuevoSocio(abm, "Nieto, Pablo", "22000082")
            SociosTests.NuevoSocio(abm, "Abuela, Rosa", "22000083",
                                   Sub(det)
                                       Pestania(det, "tbpFamiliar")
                                       Dim chb = Ctl(Of Brivitia.Controles.CheckBox)(det, "chbTitular")
                                       ' chbTitular is checked and a holder is looked up, then
                                       ' unchecked again before the family member is added, so the
                                       ' new member is saved with a dependant of its own.
                                       chb.Checked = True
                                       Dim titular = Ctl(Of Brivitia.Controles.Buscador2)(det, "bscCodigoTitular")
                                       titular.Text = Socio("22000081")("CodigoCliente").ToString()
                                       titular.PresionarBoton()
                                       chb.Checked = False
                                       Dim bsc = Ctl(Of Brivitia.Controles.Buscador2)(det, "bscCodigoGrupoFamiliar")
                                       bsc.Text = Socio("22000082")("CodigoCliente").ToString()
                                       bsc.PresionarBoton()
                                       Ctl(Of Button)(det, "btnInsertarGrupoFamiliar").PerformClick()
                                   End Sub)
            ' After the save, the grandchild's IdClienteCtaCte must point to the new member's
            ' IdCliente.
            Assert.Equal(Socio("22000083")("IdCliente").ToString(), Socio("22000082")("IdClienteCtaCte").ToString())
        End Using
    End Sub

    <Fact>
    Public Sub UnFamiliarQueDejaElGrupoNoSeLlevaASusHermanos()
        SociosTests.Datos()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            SociosTests.NuevoSocio(abm, "Hermano, Juan", "22000091")
            SociosTests.NuevoSocio(abm, "Hermana, Sol", "22000092")
            SociosTests.NuevoSocio(abm, "Madre, Eva", "22000093",
                                   Sub(det)
                                       Pestania(det, "tbpFamiliar")
                                       Dim bsc = Ctl(Of Brivitia.Controles.Buscador2)(det, "bscCodigoGrupoFamiliar")
                                       ' Both siblings are added to the mother's group before her
                                       ' first save.
                                       For Each documento In {"22000091", "22000092"}
                                           bsc.Text = Socio(documento)("CodigoCliente").ToString()
                                           bsc.PresionarBoton()
                                           Ctl(Of Button)(det, "btnInsertarGrupoFamiliar").PerformClick()
                                       Next
                                   End Sub)
            ' The sister leaves the group: she is no longer a dependant, and her brother stays with his mother.
            Editar(abm, "Hermana, Sol", Sub(det) Ctl(Of Brivitia.Controles.CheckBox)(det, "chbTitular").Checked = False)
            Dim madre = Socio("22000093")("IdCliente").ToString()
            ' DBNull converts to "" through ToString, so the sister's link must be empty while the
            ' brother's must still hold the mother's IdCliente.
            Assert.Equal({"", madre}, {Socio("22000092")("IdClienteCtaCte").ToString(), Socio("22000091")("IdClienteCtaCte").ToString()})
        End Using
    End Sub

    <Fact>
    Public Sub UnaActividadConSuCategoriaSeGrabaEnElSocio()
        SociosTests.Datos()
        ' Categories are deleted before activities, then activity 61 is inserted with a single
        ' category 2, so reruns start from the same rows.
        BaseSiClubWin.Consultar("DELETE FROM CategoriasActividades WHERE IdActividad = 61; DELETE FROM ActividadesSocios WHERE IdActividad = 61; " &
                                "INSERT INTO ActividadesSocios (IdActividad, NombreActividad) VALUES (61, 'Tenis'); " &
                                "INSERT INTO CategoriasActividades (IdActividad, IdCategoriaActividad, NombreCategoriaActividad, ImporteCategoriaActividad) VALUES (61, 2, 'Mayores', 450)")
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            SociosTests.NuevoSocio(abm, "Tenista, Carla", "22000021")
            Editar(abm, "Tenista, Carla", Sub(det)
                                              Ctl(Of Brivitia.Controles.ComboBox)(det, "cboActividad").SelectedValue = 61
                                              Ctl(Of Brivitia.Controles.ComboBox)(det, "cboCategoriaActividad").SelectedValue = 2
                                              ' Activity and category are both chosen before
                                              ' btnInsertarCategoria, which adds the pair to the
                                              ' member before Aceptar saves.
                                              Ctl(Of Button)(det, "btnInsertarCategoria").PerformClick()
                                          End Sub)
        End Using
        ' The query runs after the Using block has closed the screen, and it reads the member's
        ' activities by IdCliente.
        Dim fila = BaseSiClubWin.Consultar("SELECT IdActividad, IdCategoriaActividad FROM SociosActividades WHERE IdCliente = " & Socio("22000021")("IdCliente").ToString()).Rows
        ' There must be a single row holding exactly activity 61 and category 2.
        Assert.Equal({"61", "2"}, Assert.Single(fila.Cast(Of DataRow)).ItemArray.Select(Function(v) v.ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub LaFotoCargadaSeGrabaYSeLeeDeNuevo()
        SociosTests.Datos()
        ' The file name is fixed in the temp folder, so each run overwrites the previous image.
        Dim archivo = Path.Combine(Path.GetTempPath(), "foto-socio.png")
        Using bmp As New Bitmap(40, 30)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.Red)
            End Using
            ' The image saved is a 40×30 PNG filled with red.
            bmp.Save(archivo, Imaging.ImageFormat.Png)
        End Using
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            SociosTests.NuevoSocio(abm, "Retratado, Dario", "22000031")
            Editar(abm, "Retratado, Dario", Sub(det)
                                                Pestania(det, "tbpFoto")
                                                ' The file path is passed to CuotasTests.GuardarComo
                                                ' around the click, and whatever it returns is
                                                ' disposed once btnBuscarImagen has run.
                                                Using CuotasTests.GuardarComo(archivo)
                                                    Ctl(Of Button)(det, "btnBuscarImagen").PerformClick()
                                                End Using
                                            End Sub)
            Dim foto As Image = Nothing
            ' The image is cloned inside the handler because the detail closes after Aceptar; the
            ' clone stays usable for the checks that follow.
            Editar(abm, "Retratado, Dario", Sub(det) foto = CType(Ctl(Of PictureBox)(det, "pcbFoto").Image.Clone(), Image))
            Assert.Equal(New Size(40, 30), foto.Size)
            Dim pixel = CType(foto, Bitmap).GetPixel(2, 2)
            ' The pixel is checked with bounds rather than exact values, and the pixel is passed
            ' as the failure message.
            Assert.True(pixel.R > 200 AndAlso pixel.G < 60 AndAlso pixel.B < 60, pixel.ToString())
        End Using
    End Sub

    ''' <summary>
    ''' Records each report viewer (Brivitia.SiClub.Win's VisorReportes on the report stand-in) that opens, as its report name and the
    ''' NombreCliente of the parameters it shows, and closes it.
    ''' </summary>
    Private Shared Function Visores(ByVal vistos As List(Of String)) As Timer
        ' The timer ticks on the UI thread, so it sees viewers only while messages are being
        ' processed, for example during the modal waits of the clicks.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' The visible viewers are copied with ToList before any is
                                   ' closed, because closing changes Application.OpenForms while
                                   ' it is being enumerated.
                                   For Each v In Application.OpenForms.OfType(Of VisorReportes)().Where(Function(x) x.Visible).ToList()
                                       Dim informe As Object = CType(v.Controls.Find("rvReporte", True)(0), Object).LocalReport
                                       Dim parametros = CType(Ctl(Of DataGridView)(v, "Parametros").DataSource, DataTable)
                                       ' Each entry is the report name and the NombreCliente value
                                       ' joined by "|"; the (0) throws if no parameter row has
                                       ' that name.
                                       vistos.Add(CStr(informe.ReportEmbeddedResource) & "|" & parametros.Select("Parametro = 'NombreCliente'")(0)("Valor").ToString())
                                       v.Close()
                                   Next
                               End Sub
        timer.Start()
        ' The timer is returned already running; disposing it, as the callers' Using blocks do,
        ' stops the recording.
        Return timer
    End Function

    <Fact>
    Public Sub LaCredencialDelSocioLlegaAlVisor()
        SociosTests.Datos()
        Dim vistos As New List(Of String)
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            SociosTests.NuevoSocio(abm, "Carnet, Elena", "22000041")
            ' Recording lasts only for the edit, so viewers from the member's creation are not in
            ' the list.
            Using Visores(vistos)
                Editar(abm, "Carnet, Elena", Sub(det) Ctl(Of ToolStrip)(det, "ToolStrip2").Items("tsbImprimirCredencial").PerformClick())
            End Using
            ' Except removes the three expected save and search messages; any other message fails
            ' the test.
            Assert.Empty(dialogos.Mensajes.Except({"No se encontraron registros", "Se ingreso el registro.", "Se actualizo el registro."}))
        End Using
        ' The front and back of the card must reach the viewer in this order, both for the new
        ' member.
        Assert.Equal({"Brivitia.SiClub.Win.Credencial.rdlc|Carnet, Elena", "Brivitia.SiClub.Win.CredencialReverso.rdlc|Carnet, Elena"}, vistos)

        vistos.Clear()
        ' Using disposes its resources in reverse order, so the form closes first and the
        ' recording timer stops after it, followed by Dialogos.
        Using dialogos As New Dialogos(), visor = Visores(vistos), f = PantallaMenu.Abrir(Of ImpresionCredencial)("ImpresionCredencial")
            Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(f, "bscCodigoCliente")
            bsc.Text = Socio("22000041")("CodigoCliente").ToString()
            bsc.PresionarBoton()
            ' Printing from this screen must open the same two reports as the member detail.
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImprimirCredencial").PerformClick()
            Assert.Empty(dialogos.Mensajes)
        End Using
        ' The list was cleared before this block, so it holds only what ImpresionCredencial
        ' printed.
        Assert.Equal({"Brivitia.SiClub.Win.Credencial.rdlc|Carnet, Elena", "Brivitia.SiClub.Win.CredencialReverso.rdlc|Carnet, Elena"}, vistos)
    End Sub

End Class
