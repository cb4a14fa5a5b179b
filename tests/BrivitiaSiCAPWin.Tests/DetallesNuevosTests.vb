Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Win

''' <summary>
''' The detail screens that their list screens open for a new record (as GetDetalle(Insertar) creates them): filled
''' and accepted, the record is in the database.
''' </summary>
<Collection("sicap_win")>
Public Class DetallesNuevosTests


    <Fact>
    Public Sub UnVisitanteNuevoSeGraba()
        ' The message collector and the form are both disposed at the end of the Using. The record
        ' is then read back through the business-layer Visitantes class, not through SQL.
        Using d As New Dialogos(), f As New VisitantesDetalle(New Visitante)
            ' Set before Show, so the form displays in insert mode as its list would create it.
            f.StateForm = Brivitia.Win.StateForm.Insertar
            f.Show()
            Application.DoEvents()
            Ctl(Of ComboBox)(f, "cmbTipoDocVisitante").SelectedValue = "DNI"
            Ctl(Of TextBox)(f, "txtNroDocVisitante").Text = "31000031"
            Ctl(Of TextBox)(f, "txtNombreVisitante").Text = "Vilma Nueva"
            Ctl(Of ComboBox)(f, "cmbLocalidad").SelectedValue = 1
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            ' "Se ingreso el registro." is the form's success text. Assert.Contains needs an
            ' element that matches it exactly.
            Assert.Contains("Se ingreso el registro.", d.Mensajes)
        End Using
        ' The document number, typed as text, is looked up here as the integer 31000031.
        Assert.Equal("Vilma Nueva", New Brivitia.SiCAP.Reglas.Visitantes().GetUno("DNI", 31000031).NombreVisitante)
    End Sub

    <Fact>
    Public Sub UnaMarcaNuevaSeGrabaConElNumeroSiguiente()
        Using d As New Dialogos(), f As New MarcasVehiculosDetalle(New MarcaVehiculo)
            f.StateForm = Brivitia.Win.StateForm.Insertar
            f.Show()
            Application.DoEvents()
            ' The id is not typed: the form fills it on load. "2" is expected as the number
            ' following brand 1, which the vehicle tests in this file select.
            Assert.Equal("2", Ctl(Of TextBox)(f, "txtIdMarcaVehiculo").Text)
            Ctl(Of TextBox)(f, "txtNombreMarcaVehiculo").Text = "Renault"
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            Assert.Contains("Se ingreso el registro.", d.Mensajes)
        End Using
        ' Reading the brand back by id 2 shows that the proposed number is the one stored.
        Assert.Equal("Renault", New Brivitia.SiCAP.Reglas.MarcasVehiculos().GetUna(2).NombreMarcaVehiculo)
    End Sub

    <Fact>
    Public Sub UnAdicionalNuevoSeGraba()
        Using d As New Dialogos(), f As New AdicionalesDetalle(New Adicional)
            f.StateForm = Brivitia.Win.StateForm.Insertar
            f.Show()
            Application.DoEvents()
            Ctl(Of TextBox)(f, "txtIdAdicional").Text = "55"
            Ctl(Of TextBox)(f, "txtNombreAdicional").Text = "Seguridad"
            Ctl(Of TextBox)(f, "txtMonto").Text = "1500"
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            Assert.Contains("Se ingreso el registro.", d.Mensajes)
        End Using
        ' Read back by the typed id 55. The amount text "1500" must arrive as the decimal 1500,
        ' and the new charge must be active although no control for that is set.
        Dim a = New Brivitia.SiCAP.Reglas.Adicionales().GetUno(55)
        Assert.Equal("Seguridad", a.NombreAdicional)
        Assert.Equal(1500D, a.Monto)
        Assert.True(a.Activo)
    End Sub

    <Fact>
    Public Sub UnVehiculoNuevoConSuPropietarioSeGraba()
        ' NuevoVehiculo returns the shown form with plate, make, model, colour and access type
        ' already set; the Using disposes it.
        Using d As New Dialogos(), f = NuevoVehiculo("NUE777", "Verde", "PROPIETARIO")
            Dim propietario = Ctl(Of Brivitia.Controles.Buscador2)(f, "bscCliente")
            propietario.Text = "Perez"
            ' The search for "Perez" runs with no pick-list handler in place; the assertions below
            ' expect it to land on client 7.
            propietario.PresionarBoton()
            Application.DoEvents()
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            Assert.True(d.Mensajes.Contains("Se ingreso el registro."), String.Join(" | ", d.Mensajes))
        End Using
        ' Rows(0) throws if no vehicle with the plate was saved, which also fails the test.
        Dim fila = SqlPrueba.Consultar("SELECT IdModeloVehiculo, IdCliente, Color, IdTipoAcceso FROM Vehiculos WHERE PatenteVehiculo = 'NUE777'").Rows(0)
        Assert.Equal(1, CInt(fila("IdModeloVehiculo")))
        ' IdCliente is read as a Long, hence 7L.
        Assert.Equal(7L, CLng(fila("IdCliente")))
        Assert.Equal("Verde", fila("Color").ToString())
        Assert.Equal("PROPIETARIO", fila("IdTipoAcceso").ToString())
    End Sub

    <Fact>
    Public Sub UnVehiculoDeVisitaGrabaElVisitanteElegidoDeUnaListaConSusColumnas()
        Using d As New Dialogos(), f = NuevoVehiculo("VIS222", "Gris", "VISITA")
            Dim visitante = Ctl(Of Brivitia.Controles.Buscador2)(f, "bscCliente")
            ' "i" is a loose search text, meant to match several visitors so that the pick list
            ' handled below opens.
            visitante.Text = "i"
            Dim lista As Brivitia.Controles.SeleccionaFila2 = Nothing
            ' The handler receives the SeleccionaFila2 pick list the searcher shows. It keeps a
            ' reference so the list's columns can still be checked after the search returns.
            Using New Dialogo(Of Brivitia.Controles.SeleccionaFila2)(Sub(l)
                                                                       lista = l
                                                                       ' Single fails unless exactly one row is named "Rita
                                                                       ' Visita". Making that row active and setting
                                                                       ' DialogResult to OK takes it and ends the modal
                                                                       ' list.
                                                                       l.dgvDatos.ActiveRow = l.dgvDatos.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("NombreVisitante").Value.ToString() = "Rita Visita")
                                                                       l.DialogResult = DialogResult.OK
                                                                   End Sub)
                visitante.PresionarBoton()
                ' The visitor name column in the list's first band must be visible, not hidden.
                Assert.False(lista.dgvDatos.DisplayLayout.Bands(0).Columns("NombreVisitante").Hidden)
            End Using
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            Assert.True(d.Mensajes.Contains("Se ingreso el registro."), String.Join(" | ", d.Mensajes))
        End Using
        ' The vehicle must store the document number of the visitor taken from the list.
        Assert.Equal(30000003L, CLng(SqlPrueba.Consultar("SELECT NroDocVisitante FROM Vehiculos WHERE PatenteVehiculo = 'VIS222'").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' In the visitor searcher's pick list, a click selects a row and a double click on that row then takes it.
    ''' </summary>
    <Fact>
    Public Sub UnVehiculoDeVisitaTomaConDobleClicLaFilaYaElegida()
        Using d As New Dialogos(), f = NuevoVehiculo("VIS333", "Negro", "VISITA")
            Dim visitante = Ctl(Of Brivitia.Controles.Buscador2)(f, "bscCliente")
            visitante.Text = "i"
            Using New Dialogo(Of Brivitia.Controles.SeleccionaFila2)(Sub(l)
                                                                       ' The mouse messages go to the single DataGridView
                                                                       ' found two control levels under the list's
                                                                       ' dgvDatos; Single fails if there is not exactly
                                                                       ' one.
                                                                       Dim vista = l.dgvDatos.Controls(0).Controls.OfType(Of DataGridView)().Single()
                                                                       Dim celda = vista.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("NombreVisitante").Value) = "Rita Visita").Cells("NombreVisitante")
                                                                       ' First a plain click (button down, then up) selects
                                                                       ' the row.
                                                                       Pulsar(celda, &H201, &H202)
                                                                       ' Then a second press, its release, a double click
                                                                       ' and its release, the order Windows sends for a
                                                                       ' double click. No DialogResult is set, so the row
                                                                       ' is taken by the double click alone.
                                                                       Pulsar(celda, &H201, &H202, &H203, &H202)
                                                                   End Sub)
                visitante.PresionarBoton()
            End Using
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            Assert.True(d.Mensajes.Contains("Se ingreso el registro."), String.Join(" | ", d.Mensajes))
        End Using
        ' Same visitor as the previous test, compared here as text.
        Assert.Equal("30000003", SqlPrueba.Consultar("SELECT NroDocVisitante FROM Vehiculos WHERE PatenteVehiculo = 'VIS333'").Rows(0)(0).ToString())
    End Sub

    ''' <summary>
    ''' The mouse on a grid cell: the pointer moves there and each button message (down, up, double click) goes to the
    ''' control under it, as the window system sends them.
    ''' </summary>
    Private Shared Sub Pulsar(ByVal celda As DataGridViewCell, ParamArray mensajes As Integer())
        Dim vista = celda.DataGridView
        ' The full cell rectangle, not cut at the visible edge, in grid client coordinates. Its
        ' centre uses integer halves: a cell at X 10 with width 101 gives X = 10 + 50 = 60.
        Dim area = vista.GetCellDisplayRectangle(celda.ColumnIndex, celda.RowIndex, False)
        ' The real pointer is moved so that any code reading Cursor.Position agrees with the
        ' coordinates packed into the messages.
        Cursor.Position = vista.PointToScreen(New Drawing.Point(area.X + area.Width \ 2, area.Y + area.Height \ 2))
        For Each mensaje In mensajes
            ' The target is found again for each message, descending from the grid to the deepest
            ' child under the pointer, because an earlier message may bring up a child that must
            ' receive the next one.
            Dim destino As Control = vista
            Dim hijo = destino.GetChildAtPoint(destino.PointToClient(Cursor.Position))
            While hijo IsNot Nothing
                destino = hijo
                hijo = destino.GetChildAtPoint(destino.PointToClient(Cursor.Position))
            End While
            Dim punto = destino.PointToClient(Cursor.Position)
            ' wParam is 1 (left button held) for press and double-click messages and 0 for the
            ' release &H202. lParam packs Y in the high word and X in the low word, so point (60,
            ' 25) gives 25 × 65536 + 60 = 1638460.
            Dim m = Message.Create(destino.Handle, mensaje, New IntPtr(If(mensaje = &H202, 0, 1)), New IntPtr(punto.Y << 16 Or punto.X))
            ' WndProc is protected, so it is reached by reflection. The call dispatches to the
            ' target's override and handles the message synchronously instead of queuing it.
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(destino, {m})
            ' Lets any messages that the handling posted run before the next one is sent.
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub UnaPersonaNuevaConTipoDeAccesoYProveedorSeGraba()
        Using d As New Dialogos(), f As New PersonasDetalle(New Persona)
            f.StateForm = Brivitia.Win.StateForm.Insertar
            f.Show()
            Application.DoEvents()
            Ctl(Of ComboBox)(f, "cmbTipoDoc").SelectedValue = "DNI"
            Ctl(Of TextBox)(f, "txtNroDoc").Text = "28000028"
            Ctl(Of TextBox)(f, "txtNombre").Text = "Pablo Proveedor"
            Ctl(Of TextBox)(f, "txtDireccion").Text = "Ruta 9 km 3"
            Ctl(Of ComboBox)(f, "cmbLocalidad").SelectedValue = 1
            ' The access type and common area are chosen by their text keys before the provider
            ' search.
            Ctl(Of ComboBox)(f, "cmbTipoAcceso").SelectedValue = "CONTRATISTA"
            Ctl(Of ComboBox)(f, "cmbAreasComunes").SelectedValue = "PLANTA"
            Dim proveedor = Ctl(Of Brivitia.Controles.Buscador)(f, "bscProveedor")
            proveedor.Text = "Proveedor"
            ' This provider searcher is a Buscador, not a Buscador2. The check below expects
            ' "Proveedor" to resolve to the provider with tax number 30111111118.
            proveedor.PresionarBoton()
            Application.DoEvents()
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            Assert.True(d.Mensajes.Contains("Se ingreso el registro."), String.Join(" | ", d.Mensajes))
        End Using
        ' Read back through the business-layer Personas class, including its linked Proveedor
        ' object.
        Dim p = New Brivitia.SiCAP.Reglas.Personas().GetUno("DNI", 28000028)
        Assert.Equal("Pablo Proveedor", p.NombrePersona)
        Assert.Equal("CONTRATISTA", p.IdTipoAcceso)
        Assert.Equal(30111111118L, p.Proveedor.NroDocProveedor)
    End Sub

    ''' <summary>A new vehicle's detail as its list opens it (Insertar), with plate, the first make and model, colour and access type filled.</summary>
    Private Function NuevoVehiculo(ByVal patente As String, ByVal color As String, ByVal tipoAcceso As String) As VehiculosDetalle
        ' The caller owns the returned form and disposes it through its Using block.
        Dim f As New VehiculosDetalle(New Vehiculo)
        f.StateForm = Brivitia.Win.StateForm.Insertar
        f.Show()
        Application.DoEvents()
        Ctl(Of TextBox)(f, "txtPatenteVehiculo").Text = patente
        ' The make is set before the model, the order a user fills them in.
        Ctl(Of ComboBox)(f, "cmbMarcaVehiculo").SelectedValue = 1
        Ctl(Of ComboBox)(f, "cmbModeloVehiculo").SelectedValue = 1
        Ctl(Of TextBox)(f, "txtColor").Text = color
        Ctl(Of ComboBox)(f, "cmbTipoAcceso").SelectedValue = tipoAcceso
        ' Returned shown and filled; choosing the owner or visitor and accepting are left to the
        ' caller.
        Return f
    End Function

    ''' <summary>
    ''' A new person whose access type controls the safety induction, saved while the form shows its first tab: the
    ''' induction expiry entered is saved.
    ''' </summary>
    <Fact>
    Public Sub UnaPersonaNuevaQueControlaInduccionGrabaSuVencimiento()
        Using d As New Dialogos(), f As New PersonasDetalle(New Persona)
            f.StateForm = Brivitia.Win.StateForm.Insertar
            f.Show()
            Application.DoEvents()
            Ctl(Of ComboBox)(f, "cmbTipoDoc").SelectedValue = "DNI"
            Ctl(Of TextBox)(f, "txtNroDoc").Text = "27000027"
            Ctl(Of TextBox)(f, "txtNombre").Text = "Ines Induccion"
            Ctl(Of TextBox)(f, "txtDireccion").Text = "Calle 27"
            Ctl(Of ComboBox)(f, "cmbLocalidad").SelectedValue = 1
            ' EMPLEADO is the access type this test relies on to control the induction, so the
            ' expiry below must be saved.
            Ctl(Of ComboBox)(f, "cmbTipoAcceso").SelectedValue = "EMPLEADO"
            Ctl(Of ComboBox)(f, "cmbAreasComunes").SelectedValue = "PLANTA"
            ' The VB date literal is month/day/year, so this is 1 May 2031.
            Ctl(Of DateTimePicker)(f, "dtpFechaVtoInduccSeguridad").Value = #5/1/2031#
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            Assert.True(d.Mensajes.Contains("Se ingreso el registro."), String.Join(" | ", d.Mensajes))
        End Using
        ' Only the date part is compared, so a stored time of day does not affect the result.
        Assert.Equal(#5/1/2031#, New Brivitia.SiCAP.Reglas.Personas().GetUno("DNI", 27000027).FechaVtoInduccSeguridad.Date)
    End Sub

End Class
