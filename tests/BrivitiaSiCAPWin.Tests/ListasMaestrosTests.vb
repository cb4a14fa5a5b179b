Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The people and vehicle lists (as the menu opens them): a listed record, picked in the grid and edited through the
''' detail that the list opens, is saved and listed again with the new value; the visitor and lot lists: a new record
''' entered through the detail is listed (a visitor without a photo too), and a visitor saved is edited right after.
''' </summary>
<Collection("sicap_win")>
Public Class ListasMaestrosTests

    ''' <summary>
    ''' Opens the list, activates the row whose column holds the value, presses Editar, runs the edit on the detail and
    ''' returns the list's data after it refreshed; fails unless the detail reported the update.
    ''' </summary>
    Private Shared Function Editar(Of T As Form)(ByVal pantalla As String, ByVal columna As String, ByVal valor As String, ByVal cambiar As Action(Of T)) As DataTable
        ' The Dialogos scope spans the whole screen session, so d.Mensajes collects every message
        ' raised while the list and the detail are open; the update message is checked against it
        ' only after the form is closed.
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)(pantalla)
            Dim grilla = Ctl(Of UltraGrid)(f, "dgvDatos")
            ' Single throws unless exactly one listed row holds the value, so each test inserts a
            ' document number or plate used nowhere else. Activating the row's first cell makes
            ' that row the active one, and that is the record Editar opens.
            grilla.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells(columna).Value.ToString() = valor).Cells(0).Activate()
            ' The Dialogo is created before Editar is pressed, because that click opens the
            ' detail; its handler makes the change and then presses Aceptar. Without btnAceptar
            ' the detail would not save, and the update message would never appear.
            Using New Dialogo(Of T)(Sub(det)
                                        cambiar(det)
                                        Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                    End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbEditar").PerformClick()
            End Using
            ' Lets pending window messages run after the detail closes, so the list has refreshed
            ' before its DataSource is read.
            Application.DoEvents()
            ' The table is taken before f.Close, while the form still exists. The cast fails if
            ' the grid is bound to anything other than a DataTable.
            Dim tabla = CType(grilla.DataSource, DataTable)
            f.Close()
            ' Joining every collected message into the failure text shows what the screen reported
            ' instead, for example an error, when the update message is missing.
            Assert.True(d.Mensajes.Contains("Se actualizo el registro."), String.Join(" | ", d.Mensajes))
            Return tabla
        End Using
    End Function

    <Fact>
    Public Sub LaPersonaElegidaSeEditaYSeListaDeNuevo()
        ' The inserted person has to be listed by PersonasABM, and the edit must save. The
        ' document number 29000029 is used by Editar to find the row and by GetUno to read the
        ' record back.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, IdTipoAcceso, IdAreaComun, IdProveedor, TipoDocProveedor, NroDocProveedor, FechaAlta, FechaNacimiento, FechaVtoInduccSeguridad, Activo)" &
                              " VALUES ('DNI', 29000029, 'Lucia Lista', 'Calle 29', 1, 'CONTRATISTA', 'PLANTA', 1, 'CUIT', 30111111118, '2024-01-01', '1985-01-01', '2030-01-01', 1)")
        Dim tabla = Editar(Of Brivitia.SiCAP.Win.PersonasDetalle)("PersonasABM", "NroDocPersona", "29000029",
                                                                  Sub(det)
                                                                      ' Checking the name before changing it proves the
                                                                      ' detail opened on the picked record and not on
                                                                      ' another row or an empty form.
                                                                      Assert.Equal("Lucia Lista", Ctl(Of TextBox)(det, "txtNombre").Text)
                                                                      Ctl(Of TextBox)(det, "txtNombre").Text = "Lucia Editada"
                                                                  End Sub)
        ' A count of exactly 1 means the refreshed list shows the new name once. Showing it twice
        ' or not at all would both fail.
        Assert.Equal(1, tabla.Select("NombrePersona = 'Lucia Editada'").Length)
        ' Reads the record back through the rules layer, so the test covers the stored value as
        ' well as the value on screen.
        Assert.Equal("Lucia Editada", New Brivitia.SiCAP.Reglas.Personas().GetUno("DNI", 29000029).NombrePersona)
    End Sub

    <Fact>
    Public Sub ElVehiculoElegidoSeEditaYSeListaDeNuevo()
        SqlPrueba.Ejecutar("INSERT INTO Vehiculos (PatenteVehiculo, IdMarcaVehiculo, IdModeloVehiculo, Color, IdCliente, IdTipoAcceso, VencimientoSeguro, VTV, RUTA, EstaAdentro, Activo)" &
                              " VALUES ('LST123', 1, 1, 'Rojo', 7, 'PROPIETARIO', '2030-01-01', '2030-02-01', '2030-03-01', 0, 1)")
        ' Editar looks the row up by PatenteVehiculo because that is the value the test inserted,
        ' "LST123".
        Dim tabla = Editar(Of Brivitia.SiCAP.Win.VehiculosDetalle)("VehiculosABM", "PatenteVehiculo", "LST123",
                                                                   Sub(det)
                                                                       Assert.Equal("Rojo", Ctl(Of TextBox)(det, "txtColor").Text)
                                                                       Ctl(Of TextBox)(det, "txtColor").Text = "Azul"
                                                                   End Sub)
        ' Single also checks that the refresh did not duplicate the vehicle. The new color must
        ' appear in the list's own data.
        Assert.Equal("Azul", tabla.Select("PatenteVehiculo = 'LST123'").Single()("Color").ToString())
        ' Direct SQL confirms that the color was written to Vehiculos, not only shown in the list.
        Assert.Equal("Azul", SqlPrueba.Consultar("SELECT Color FROM Vehiculos WHERE PatenteVehiculo = 'LST123'").Rows(0)(0).ToString())
    End Sub

    ''' <summary>
    ''' Opens the list, presses Nuevo, fills the detail that the list opens, accepts it, runs what follows on the list (if
    ''' given), paints the refreshed list (a painting error is raised here) and returns its data.
    ''' </summary>
    Private Shared Function Nuevo(Of T As Form)(ByVal pantalla As String, ByVal llenar As Action(Of T), Optional ByVal luego As Action(Of Form) = Nothing) As DataTable
        ' Unlike Editar, Nuevo finds the list grid as Brivitia.Controles.DataGridView, the grid
        ' type these lists use.
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)(pantalla)
            Using New Dialogo(Of T)(Sub(det)
                                        llenar(det)
                                        Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                    End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbNuevo").PerformClick()
            End Using
            Application.DoEvents()
            ' luego runs after the insert has refreshed the list and before the grid is painted
            ' and read, so its own edits also go through the paint check and into the returned
            ' table.
            If luego IsNot Nothing Then luego(f)
            Dim grilla = Ctl(Of Brivitia.Controles.DataGridView)(f, "dgvDatos")
            ' The bitmap is only a target for drawing and is disposed straight away. Drawing at
            ' the grid's full size makes every visible cell format itself.
            Using imagen As New Drawing.Bitmap(grilla.Width, grilla.Height)
                grilla.DrawToBitmap(imagen, New Drawing.Rectangle(Drawing.Point.Empty, grilla.Size))
            End Using
            Dim tabla = CType(grilla.DataSource, DataTable)
            f.Close()
            ' Contains, not equality, so messages raised by luego, such as later update messages,
            ' do not fail the check.
            Assert.True(d.Mensajes.Contains("Se ingreso el registro."), String.Join(" | ", d.Mensajes))
            Return tabla
        End Using
    End Function

    <Fact>
    Public Sub UnVisitanteNuevoSinFotoSeLista()
        Dim tabla = Nuevo(Of Brivitia.SiCAP.Win.VisitantesDetalle)("VisitantesABM",
                                                                  Sub(det)
                                                                      ' No photo is set anywhere in this detail, and that
                                                                      ' is what makes this the visitor-without-photo case.
                                                                      Ctl(Of ComboBox)(det, "cmbTipoDocVisitante").SelectedValue = "DNI"
                                                                      Ctl(Of TextBox)(det, "txtNroDocVisitante").Text = "31000032"
                                                                      Ctl(Of TextBox)(det, "txtNombreVisitante").Text = "Sara Sinfoto"
                                                                      ' Locality 1 is the same IdLocalidad the other
                                                                      ' tests' inserted records use.
                                                                      Ctl(Of ComboBox)(det, "cmbLocalidad").SelectedValue = 1
                                                                  End Sub)
        Assert.Equal(1, tabla.Select("NombreVisitante = 'Sara Sinfoto'").Length)
    End Sub

    ''' <summary>
    ''' A visitor saved from the list is edited from the refreshed list right after, and again after the accepted edit:
    ''' Editar opens the detail of the picked row each time, and the edits keep the visitor's address.
    ''' </summary>
    <Fact>
    Public Sub UnVisitanteGrabadoSeEditaEnSeguida()
        ' The return value is ignored. The test checks the result through the rules layer and SQL
        ' after both edits.
        Nuevo(Of Brivitia.SiCAP.Win.VisitantesDetalle)("VisitantesABM",
                                                       Sub(det)
                                                           Ctl(Of ComboBox)(det, "cmbTipoDocVisitante").SelectedValue = "DNI"
                                                           Ctl(Of TextBox)(det, "txtNroDocVisitante").Text = "31000033"
                                                           Ctl(Of TextBox)(det, "txtNombreVisitante").Text = "Ema Enseguida"
                                                           ' The address is set only here. Neither edit touches
                                                           ' txtDireccion, so the check at the end shows that
                                                           ' the edits kept it.
                                                           Ctl(Of TextBox)(det, "txtDireccion").Text = "Calle Uno 100"
                                                           Ctl(Of ComboBox)(det, "cmbLocalidad").SelectedValue = 1
                                                       End Sub,
                                                       Sub(f)
                                                           ' Two edits run in sequence. The second proves that
                                                           ' Editar still opens the right record after the list
                                                           ' has refreshed from the first.
                                                           For Each nombre In {"Ema Editada", "Ema Reeditada"}
                                                               ' The grid and the row are looked up again on each
                                                               ' pass, after the previous edit's refresh, instead
                                                               ' of reusing row objects from before it.
                                                               Dim grilla = Ctl(Of Brivitia.Controles.DataGridView)(f, "dgvDatos")
                                                               ' Making a cell of the row current is how this grid
                                                               ' marks the record that Editar will open. Single
                                                               ' requires document 31000033 to be listed exactly
                                                               ' once.
                                                               grilla.CurrentCell = grilla.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("NroDocVisitante").Value.ToString() = "31000033").Cells("NombreVisitante")
                                                               Using New Dialogo(Of Brivitia.SiCAP.Win.VisitantesDetalle)(Sub(det)
                                                                                                                            Ctl(Of TextBox)(det, "txtNombreVisitante").Text = nombre
                                                                                                                            Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                                                                                        End Sub)
                                                                   Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbEditar").PerformClick()
                                                               End Using
                                                           Next
                                                       End Sub)
        ' The second name must win, so "Ema Reeditada" is expected rather than "Ema Editada".
        Assert.Equal("Ema Reeditada", New Brivitia.SiCAP.Reglas.Visitantes().GetUno("DNI", 31000033).NombreVisitante)
        ' The address entered at creation must still be stored after both edits.
        Assert.Equal("Calle Uno 100", SqlPrueba.Consultar("SELECT Direccion FROM Visitantes WHERE NroDocVisitante = 31000033").Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub UnLoteNuevoSeLista()
        Dim tabla = Nuevo(Of Brivitia.SiCAP.Win.InmueblesDetalle)("InmueblesABM",
                                                                 Sub(det)
                                                                     ' The lot id is typed in by hand, and 76 is what the
                                                                     ' list filter at the end looks for.
                                                                     Ctl(Of TextBox)(det, "txtIdInmueble").Text = "76"
                                                                     Ctl(Of TextBox)(det, "txtDireccion").Text = "Manzana 76"
                                                                     Ctl(Of TextBox)(det, "txtSuperficie").Text = "400"
                                                                     Ctl(Of ComboBox)(det, "cmbSector").SelectedValue = "NORTE"
                                                                     Ctl(Of TextBox)(det, "txtCoefPart").Text = "40"
                                                                     Ctl(Of TextBox)(det, "txtNumerocatastro").Text = "C-76"
                                                                 End Sub)
        ' IdInmueble is compared as a number in the filter, so no quotes are used.
        Assert.Equal(1, tabla.Select("IdInmueble = 76").Length)
    End Sub

End Class
