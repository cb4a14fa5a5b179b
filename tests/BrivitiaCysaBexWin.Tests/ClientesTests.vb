Imports Brivitia.CysaBex.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The client record as the client list opens it: a new client with a share is saved and listed.
''' </summary>
<Collection("cysabexwin_win")>
Public Class ClientesTests

    <Fact>
    Public Sub UnClienteNuevoConSuAccionSeGrabaYApareceEnLaLista()
        ' Share 610 is seeded as usable in charges, so the share dialog's search by code "610"
        ' finds it.
        Consultar("DELETE FROM Acciones WHERE IdAccion = 610; INSERT INTO Acciones (IdAccion, CodigoAccion, IdCategoriaAccion, SeUtilizaEnCargos) VALUES (610, '610', 1, 1)")
        ' Condition 20 is seeded active so it can be chosen in the detail below. The row is
        ' deleted first so the insert does not repeat.
        Consultar("DELETE FROM CondicionesGanancias WHERE IdCondicionGanancias = 20; INSERT INTO CondicionesGanancias (IdCondicionGanancias, NombreCondicionGanancias, Activo) VALUES (20, 'Exento', 1)")
        ' Condition 21 for gross income is seeded the same way as 20 above.
        Consultar("DELETE FROM CondicionesIngresosBrutos WHERE IdCondicionIngresosBrutos = 21; INSERT INTO CondicionesIngresosBrutos (IdCondicionIngresosBrutos, NombreCondicionIngresosBrutos, Activo) VALUES (21, 'Exento', 1)")
        Using mensajes As New Mensajes(), abm = Abrir(Of ClientesABM)("ClientesABM")
            AlAbrir(Of ClientesDetalle)(Sub(det)
                                            ' The category is picked by value 1, an Integer.
                                            Ctl(Of ComboBox)(det, "cmbCategorias").SelectedValue = 1
                                            Ctl(Of Control)(det, "txtNombre").Text = "Perez Juan"
                                            Ctl(Of Control)(det, "txtNroDoc").Text = "20111222"
                                            Ctl(Of Control)(det, "txtDireccion").Text = "Mitre 100"
                                            Ctl(Of Control)(det, "txtNivelAutorizacion").Text = "1"
                                            Ctl(Of ComboBox)(det, "cmbNacionalidad").SelectedIndex = 0
                                            Ctl(Of ComboBox)(det, "cmbEstadoCivil").SelectedIndex = 0
                                            ' This dialog handler is nested in the detail's
                                            ' handler. It is registered before the add-share click
                                            ' that opens the dialog.
                                            AlAbrir(Of AccionesDLG)(Sub(dlg)
                                                                        Dim accion = Ctl(Of Brivitia.Controles.Buscador)(dlg, "bscAccion")
                                                                        accion.Text = "610"
                                                                        ' PresionarBoton runs the search for the code typed
                                                                        ' in Text.
                                                                        accion.PresionarBoton()
                                                                        ' The first type in cmbTipo is chosen, which is
                                                                        ' stored below as "T".
                                                                        Ctl(Of ComboBox)(dlg, "cmbTipo").SelectedIndex = 0
                                                                        Ctl(Of Button)(dlg, "btnAceptar").PerformClick()
                                                                    End Sub)
                                            ' This click opens AccionesDLG, so the handler
                                            ' registered above runs here.
                                            Ctl(Of ToolStrip)(det, "tspMenuAcciones").Items("tsbAgregarAccion").PerformClick()
                                            Ctl(Of Control)(det, "txtIngresosBrutos").Text = "0211112223"
                                            ' The S suffix makes these values Short, not Integer
                                            ' like the 1 used for the category.
                                            Ctl(Of ComboBox)(det, "cmbCondicionGanancias").SelectedValue = 20S
                                            Ctl(Of ComboBox)(det, "cmbCondicionIngresosBrutos").SelectedValue = 21S
                                            ' Accepting comes after the share dialog has returned,
                                            ' so the share is already in the detail.
                                            Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                        End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            Dim cliente = Consultar("SELECT IdCliente, NroDocCliente, IdLocalidad FROM Clientes WHERE NombreCliente = 'Perez Juan'")
            ' The document typed as text "20111222" is read back as a Long.
            Assert.Equal(20111222L, CLng(cliente.Rows(0)("NroDocCliente")))
            ' No locality was set in the form, yet the saved IdLocalidad is expected to be 1.
            Assert.Equal(1L, CLng(cliente.Rows(0)("IdLocalidad")))
            ' The share link is found by share 610 and the new client's id read just above.
            Assert.Equal("T", Consultar("SELECT Tipo FROM AccionesClientes WHERE IdAccion = 610 AND IdCliente = " & cliente.Rows(0)("IdCliente").ToString()).Rows(0)(0).ToString())
            Assert.Contains("Perez Juan", Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreCliente").Value.ToString()))
        End Using
    End Sub

    <Fact>
    Public Sub UnTitularDeUnaEmbarcacionSeEditaYTomaCarnetDeTimonelDelTipoEnviado()
        ' Client 770 and boat 9770 are the ids checked and cleaned up below.
        SocioConEmbarcacion(770, "Titular Timonel", 670, 9770, "Baliza")
        ' The boat's record accepts its member holder as responsible for the charges.
        Assert.Contains("Se actualizo el registro.", EditarEmbarcacion(9770, Sub(det)
                                                                             End Sub))
        ' EditarCliente opens the client by name, runs the handler and returns the messages shown.
        Assert.Contains("Se actualizo el registro.", EditarCliente("Titular Timonel", Sub(det)
                                                                                   Ctl(Of CheckBox)(det, "chbTimonel").Checked = True
                                                                                   ' Timonel type index 0 is expected to be stored as
                                                                                   ' IdTipoTimonel 1.
                                                                                   Ctl(Of ComboBox)(det, "cmbTipoTimonel").SelectedIndex = 0
                                                                                   Ctl(Of Control)(det, "txtNumeroCarnet").Text = "T-770"
                                                                               End Sub))
        Assert.Equal(1, CInt(Consultar("SELECT IdTipoTimonel FROM Clientes WHERE IdCliente = 770").Rows(0)(0)))
        ' The boat is deleted at the end. The assertions above stop the test before this line if
        ' they fail.
        Consultar("DELETE FROM Embarcaciones WHERE IdEmbarcacion = 9770")
    End Sub

    <Fact>
    Public Sub EnModoCamaUnaCamaAgregadaSeGrabaConSusMarcasYSeMuestraConSuCodigo()
        ' Rack 880 is seeded in state ALTA with code 'C-880', the code searched in the rack
        ' dialog.
        Consultar("DELETE FROM Camas WHERE IdCama = 880; INSERT INTO Camas (IdCama, CodigoCama, IdNave, Posicion, m3, Estado, IdCategoriaCama, Coeficiente) VALUES (880, 'C-880', 1, 1, 10, 'ALTA', 1, 1)")
        ' CARGOSCALCULARPOR is set to CAMA for this test only; the Finally below removes it.
        Consultar("DELETE FROM Parametros WHERE IdParametro = 'CARGOSCALCULARPOR'; INSERT INTO Parametros (IdEmpresa, IdParametro, ValorParametro) VALUES (1, 'CARGOSCALCULARPOR', 'CAMA')")
        ' These are declared outside the Try so values read inside the handler can be asserted
        ' after the Finally.
        Dim cama As Object = Nothing, cargos As Object = Nothing
        Try
            ' A new client of the shipped rack category, its rack added with Agregar Cama and saved; then opened again, its row
            ' read and saved once more.
            Assert.Contains("Se ingreso el registro.", EditarCliente(Nothing, Sub(det)
                                                                                        ' The category is set to value 2.
                                                                                        Ctl(Of ComboBox)(det, "cmbCategorias").SelectedValue = 2
                                                                                        Ctl(Of Control)(det, "txtNombre").Text = "Cliente Cama"
                                                                                        Ctl(Of Control)(det, "txtNroDoc").Text = "20111780"
                                                                                        Ctl(Of Control)(det, "txtNivelAutorizacion").Text = "1"
                                                                                        AlAbrir(Of CamasClientesDLG)(Sub(dlg)
                                                                                                                         Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(dlg, "bscCama")
                                                                                                                         bsc.Text = "C-880"
                                                                                                                         ' PresionarBoton looks up rack C-880 by the code
                                                                                                                         ' typed.
                                                                                                                         bsc.PresionarBoton()
                                                                                                                         ' chkCargos is ticked, which is expected as Cargos
                                                                                                                         ' true both in the grid and in CamasClientes.
                                                                                                                         Ctl(Of CheckBox)(dlg, "chkCargos").Checked = True
                                                                                                                         Ctl(Of Button)(dlg, "btnAceptar").PerformClick()
                                                                                                                     End Sub)
                                                                                        ' This click opens CamasClientesDLG, the dialog
                                                                                        ' handled just above.
                                                                                        Ctl(Of ToolStrip)(det, "ToolStrip1").Items("tsbAgregarCama").PerformClick()
                                                                                    End Sub))
            Assert.Contains("Se actualizo el registro.", EditarCliente("Cliente Cama", Sub(det)
                                                                                        Dim fila = Ctl(Of UltraGrid)(det, "dgvCamas").Rows(0)
                                                                                        ' The cell is found by its header caption "Cama",
                                                                                        ' not by a column key. Single requires exactly one
                                                                                        ' such column.
                                                                                        cama = fila.Cells.Cast(Of UltraGridCell)().Single(Function(c) c.Column.Header.Caption = "Cama").Value
                                                                                        ' The Cargos cell, unlike the rack cell, is read by
                                                                                        ' its column key.
                                                                                        cargos = fila.Cells("Cargos").Value
                                                                                    End Sub))
        Finally
            ' The parameter is removed even when an assertion inside the Try fails, so later tests
            ' do not run with it set to CAMA.
            Consultar("DELETE FROM Parametros WHERE IdParametro = 'CARGOSCALCULARPOR'")
        End Try
        Assert.Equal("C-880", cama.ToString())
        ' cargos holds the grid value from the second opening, after the client was saved.
        Assert.True(CBool(cargos))
        Dim vinculo = Consultar("SELECT CC.Cargos, CC.UsuarioEmbarcacion FROM CamasClientes CC INNER JOIN Clientes C ON C.IdCliente = CC.IdCliente WHERE CC.IdCama = 880 AND C.NombreCliente = 'Cliente Cama'")
        Assert.True(CBool(vinculo.Rows(0)("Cargos")))
        ' UsuarioEmbarcacion was never ticked in the dialog, so it must be stored false.
        Assert.False(CBool(vinculo.Rows(0)("UsuarioEmbarcacion")))
    End Sub

    <Fact>
    Public Sub LaFechaDeMandatoTildadaConUnClicSeGrabaYSeConservaAlVolverAGrabar()
        ' Client 790 is the id read back at the end.
        ClienteConAccion(790, "Socio Mandato", 690)
        ' A click on the box ticks it, the date left as shown; then the client is opened again and saved as it is.
        Assert.Contains("Se actualizo el registro.", EditarCliente("Socio Mandato", Sub(det)
                                                                                     Dim fecha = Ctl(Of Brivitia.Controles.DateTimePicker)(det, "dtpFechaFirmaMandato")
                                                                                     ' OnMouseDown is protected on Control, so it is
                                                                                     ' called through reflection with NonPublic or
                                                                                     ' Instance. The left click lands at x 8 and at half
                                                                                     ' the height by integer division, e.g. height 21
                                                                                     ' gives y 10.
                                                                                     GetType(Control).GetMethod("OnMouseDown", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(fecha, {New MouseEventArgs(MouseButtons.Left, 1, 8, fecha.Height \ 2, 0)})
                                                                                 End Sub))
        ' The client is opened and saved again with no change, and the date must survive that
        ' second save.
        Assert.Contains("Se actualizo el registro.", EditarCliente("Socio Mandato", Sub(det)
                                                                                 End Sub))
        ' Only the date part is compared with today, since the ticked picker kept the date it
        ' showed.
        Assert.Equal(Date.Today, CDate(Consultar("SELECT FechaFirmaMandato FROM Clientes WHERE IdCliente = 790").Rows(0)(0)).Date)
    End Sub

    <Fact>
    Public Sub UnaPersonaFisicaConElCuitVacioSeGraba()
        ClienteConAccion(793, "Socio Sin Cuit", 693)
        ' The CUIT field is emptied and the save must still report an update.
        Assert.Contains("Se actualizo el registro.", EditarCliente("Socio Sin Cuit", Sub(det) Ctl(Of Control)(det, "txtCuitTPFisica").Text = ""))
    End Sub

    <Fact>
    Public Sub ElCodigoDelConyugeBuscaYCargaAlConyuge()
        ' Client 735 is the spouse searched for by code below.
        ClienteConAccion(735, "Conyuge Prueba", 635)
        Dim nombre As String = Nothing, idConyuge As Object = Nothing
        Using mensajes As New Mensajes(), abm = Abrir(Of ClientesABM)("ClientesABM")
            AlAbrir(Of ClientesDetalle)(Sub(det)
                                            ' The spouse box is ticked before the code search.
                                            Ctl(Of CheckBox)(det, "chbClienteConyuge").Checked = True
                                            Dim codigo = Ctl(Of Brivitia.Controles.Buscador)(det, "bscCodigoClienteConyuge")
                                            codigo.Text = "735"
                                            codigo.PresionarBoton()
                                            ' The name and Tag are copied out inside the handler
                                            ' and checked after the Using closes the forms.
                                            nombre = Ctl(Of Control)(det, "bscNombreClienteConyuge").Text
                                            idConyuge = codigo.Tag
                                        End Sub)
            ' This click opens the client detail. The detail is never accepted, so only the search
            ' result is tested.
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
        End Using
        Assert.Equal("Conyuge Prueba", nombre)
        ' The Buscador's Tag holds the spouse's id, converted here to a Long.
        Assert.Equal(735L, CLng(idConyuge))
    End Sub

End Class
