Imports Brivitia.SiClub.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The catalogs of the members (categories, leave reasons, activities and their categories, visitors)
''' as the menu opens them: a record typed in the detail is saved and shows in the list.
''' </summary>
<Collection("siclub_win")>
Public Class CatalogosTests

    ''' <summary>
    ''' Looks up the named control on the form and sets its text, as a user typing into that field
    ''' would.
    ''' </summary>
    Private Shared Sub Texto(ByVal f As Form, ByVal nombre As String, ByVal valor As String)
        Ctl(Of Brivitia.Controles.TextBox)(f, nombre).Text = valor
    End Sub

    ''' <summary>
    ''' Clicks a button on the screen's "tstBarra" toolbar by its item name. The list screens open
    ''' their detail forms from this toolbar, so the tests press tsbNuevo and tsbEditar through
    ''' here.
    ''' </summary>
    Private Shared Sub Boton(ByVal abm As Form, ByVal nombre As String)
        Ctl(Of ToolStrip)(abm, "tstBarra").Items(nombre).PerformClick()
    End Sub

    ''' <summary>Types a member category in the category screen's detail and saves it; returns the category list.</summary>
    Friend Shared Function NuevaCategoria(ByVal abm As CategoriasSociosABM, ByVal id As String, ByVal nombre As String, ByVal importe As String) As List(Of String)
        ' The detail's handler is registered before the toolbar click below, because that click is
        ' what opens the detail. Once the handler has filled the fields and pressed btnAceptar,
        ' control comes back to the list.
        SociosTests.AlAbrir(Of CategoriasSociosDetalle)(Sub(det)
                                                                 Texto(det, "txtIdCategoriaSocio", id)
                                                                 Texto(det, "txtNombreCategoriaSocio", nombre)
                                                                 Texto(det, "txtImporteCuota", importe)
                                                                 ' The "chbCategoria" box is cleared so that the
                                                                 ' saved category does not depend on the box's
                                                                 ' default state.
                                                                 Ctl(Of Brivitia.Controles.CheckBox)(det, "chbCategoria").Checked = False
                                                                 Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                             End Sub)
        Boton(abm, "tsbNuevo")
        Dim grilla = Ctl(Of Brivitia.Controles.DataGridView)(abm, "dgvDatos")
        ' Reads back the visible name of every row in the list after saving. This screen's list is
        ' a plain DataGridView, not the UltraGrid that the other catalog screens use. A row whose
        ' NombreCategoriaSocio cell is null would throw on ToString.
        Return grilla.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("NombreCategoriaSocio").Value.ToString()).ToList()
    End Function

    <Fact>
    Public Sub UnaCategoriaDeSocioNuevaApareceEnLaLista()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of CategoriasSociosABM)("CategoriasSociosABM")
            ' Category id 71 with the name "Cadete" and a fee of "1500" typed as text. The next
            ' assertion reads ImporteCuota back for id 71, which shows the typed text was stored
            ' as the number 1500.
            Assert.Contains("Cadete", NuevaCategoria(abm, "71", "Cadete", "1500"))
            Assert.Equal(1500D, CDec(BaseSiClubWin.Consultar("SELECT ImporteCuota FROM CategoriasSocios WHERE IdCategoriaSocio = 71").Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub UnMotivoDeBajaNuevoApareceEnLaLista()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of MotivosBajasABM)("MotivosBajasABM")
            SociosTests.AlAbrir(Of MotivosBajasDetalle)(Sub(det)
                                                                 Texto(det, "txtIdMotivoBaja", "7")
                                                                 Texto(det, "txtNombreMotivoBaja", "Mudanza")
                                                                 Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                             End Sub)
            Boton(abm, "tsbNuevo")
            ' The leave-reasons list is an UltraGrid, so its rows are cast to UltraGridRow rather
            ' than DataGridViewRow.
            Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
            Assert.Contains("Mudanza", grilla.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreMotivoBaja").Value.ToString()))
        End Using
    End Sub

    <Fact>
    Public Sub UnaActividadNuevaConSuCategoriaSeGraban()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of ActividadesSociosABM)("ActividadesSociosABM")
            SociosTests.AlAbrir(Of ActividadesSociosDetalle)(Sub(det)
                                                                      ' In the activity detail, txtCategoria and
                                                                      ' txtNombreCategoria take the activity's id (5) and
                                                                      ' name. The list check below reads that name from
                                                                      ' the NombreActividad column.
                                                                      Texto(det, "txtCategoria", "5")
                                                                      Texto(det, "txtNombreCategoria", "Natación")
                                                                      Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                                  End Sub)
            Boton(abm, "tsbNuevo")
            Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
            Assert.Contains("Natación", grilla.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreActividad").Value.ToString()))
        End Using
        ' This second screen is opened on its own from the menu. It relies on activity 5, which
        ' the block above has just saved.
        Using dialogos As New Dialogos(), det = PantallaMenu.Abrir(Of CategoriasActividadesDetalle)("CategoriasActividadesDetalle")
            ' Selecting the combo's value 5 ties the new activity category to activity 5.
            Ctl(Of Brivitia.Controles.ComboBox)(det, "cboActividad").SelectedValue = 5
            ' The query below finds the saved row under IdCategoriaActividad = 1, which is the
            ' value typed into this field.
            Texto(det, "txtIdCobrador", "1")
            Texto(det, "txtNombreCobrador", "Menores")
            Texto(det, "txtImporteCuota", "300")
            Dim producto = Ctl(Of Brivitia.Controles.Buscador2)(det, "bscCodigoProducto2")
            ' The product that database/SiClub.sql ships.
            producto.Text = "ACTIVIDAD"
            ' Pressing the search button resolves the typed code into a product. The final
            ' assertion expects IdProducto to hold "ACTIVIDAD".
            producto.PresionarBoton()
            Ctl(Of Button)(det, "btnAceptar").PerformClick()
            Dim fila = BaseSiClubWin.Consultar("SELECT NombreCategoriaActividad, IdProducto FROM CategoriasActividades WHERE IdActividad = 5 AND IdCategoriaActividad = 1").Rows(0)
            ' Compares the name and the product id as strings, in the column order of the SELECT.
            Assert.Equal({"Menores", "ACTIVIDAD"}, fila.ItemArray.Select(Function(v) v.ToString()).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub LaBusquedaDeActividadesDejaSoloLasQueCoinciden()
        ' Deleting before inserting lets the fixture run again on the same database without
        ' duplicate keys. Ids 62 and 63 are kept out of the way of the other tests' ids.
        BaseSiClubWin.Consultar("DELETE FROM ActividadesSocios WHERE IdActividad IN (62, 63); " &
                                "INSERT INTO ActividadesSocios (IdActividad, NombreActividad) VALUES (62, 'Esgrima'), (63, 'Remo')")
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of ActividadesSociosABM)("ActividadesSociosABM")
            Dim barra = Ctl(Of ToolStrip)(abm, "tstBarra")
            ' Chooses the column to search and types only the start of a name. The filter has to
            ' match "Esgr" against "Esgrima" and leave out "Remo".
            CType(barra.Items("tstColumnas"), ToolStripComboBox).Text = "NombreActividad"
            CType(barra.Items("tstBuscar"), ToolStripTextBox).Text = "Esgr"
            barra.Items("tsbFiltrar").PerformClick()
            Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
            ' Assert.Equal demands exactly one row, so any other activity in the table whose name
            ' contains "Esgr" would make this test fail.
            Assert.Equal({"Esgrima"}, grilla.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreActividad").Value.ToString()).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub UnaActividadElegidaPorSuFilaSeEdita()
        ' Same delete-then-insert reset, using id 64.
        BaseSiClubWin.Consultar("DELETE FROM ActividadesSocios WHERE IdActividad = 64; " &
                                "INSERT INTO ActividadesSocios (IdActividad, NombreActividad) VALUES (64, 'Hockey')")
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of ActividadesSociosABM)("ActividadesSociosABM")
            Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
            ' Chosen by its row (row selector or keyboard), so no cell is active.
            grilla.ActiveRow = grilla.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("NombreActividad").Value.ToString() = "Hockey")
            SociosTests.AlAbrir(Of ActividadesSociosDetalle)(Sub(det)
                                                                      Texto(det, "txtNombreCategoria", "Hockey Césped")
                                                                      Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                                  End Sub)
            ' tsbEditar opens the detail for the active row. The handler registered above renames
            ' the activity and saves it, and the table is then read back by id 64.
            Boton(abm, "tsbEditar")
            Assert.Equal("Hockey Césped", BaseSiClubWin.Consultar("SELECT NombreActividad FROM ActividadesSocios WHERE IdActividad = 64").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub UnVisitanteNuevoApareceEnLaLista()
        ' Runs before the screen opens. The locality code 2000 searched below has to resolve to
        ' Rosario, as the last query checks.
        SociosTests.Datos()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of VisitantesABM)("VisitantesABM")
            SociosTests.AlAbrir(Of VisitantesDetalle)(Sub(det)
                                                               Texto(det, "txtNroDocVisitante", "30111222")
                                                               Texto(det, "txtNombreVisitante", "Gómez, Ana")
                                                               Texto(det, "txtDireccion", "Mitre 10")
                                                               Dim loc = Ctl(Of Brivitia.Controles.Buscador)(det, "bscCodigoLocalidad")
                                                               ' Typing the code and pressing the search button
                                                               ' fills the locality. Only then can the visitor be
                                                               ' saved with an IdLocalidad.
                                                               loc.Text = "2000"
                                                               loc.PresionarBoton()
                                                               Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                           End Sub)
            Boton(abm, "tsbNuevo")
            Dim grilla = Ctl(Of Brivitia.Controles.DataGridView)(abm, "dgvDatos")
            Assert.Contains("Gómez, Ana", grilla.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("NombreVisitante").Value.ToString()))
            ' Joins the saved visitor, found by document number 30111222, to its locality, so the
            ' check covers the resolved link and not just the typed code.
            Assert.Equal("Rosario", BaseSiClubWin.Consultar("SELECT L.NombreLocalidad FROM Visitantes V JOIN Localidades L ON L.IdLocalidad = V.IdLocalidad WHERE NroDocVisitante = 30111222").Rows(0)(0))
        End Using
    End Sub

End Class
