Imports Brivitia.SiClub.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The member list and detail as the menu opens them.
''' </summary>
<Collection("siclub_win")>
Public Class SociosTests

    ''' <summary>
    ''' Runs accion on the form of type T that a button opens with ShowDialog, once it has been shown (its load has
    ''' ended: a message box shown while it loads keeps it loading), and closes it if still open.
    ''' </summary>
    Friend Shared Sub AlAbrir(Of T As Form)(ByVal accion As Action(Of T))
        ' Reads Form's private shown_raised flag by reflection; where the runtime has no such
        ' field, mostrada stays Nothing and only visibility is checked before acting.
        Dim mostrada = GetType(Form).GetField("shown_raised", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' Callers set this up before pressing the button that calls ShowDialog, so the 20 ms ticks
        ' are handled inside the dialog's modal loop while the caller is blocked.
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If f Is Nothing OrElse Not f.Visible OrElse (mostrada IsNot Nothing AndAlso Not CBool(mostrada.GetValue(f))) Then Return
                                   ' Message boxes are matched by type name across all open forms,
                                   ' so one raised by any form postpones the action.
                                   If Application.OpenForms.Cast(Of Form)().Any(Function(m) m.GetType().Name = "MessageBoxForm") Then Return
                                   ' The timer is stopped and disposed before accion runs, so the
                                   ' action happens once even if accion opens further dialogs that
                                   ' keep the message loop turning.
                                   timer.Stop()
                                   timer.Dispose()
                                   accion(f)
                                   ' If accion has already closed the form, nothing more is done;
                                   ' otherwise closing it lets ShowDialog return and the caller
                                   ' resume.
                                   If f.Visible Then f.Close()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' What a new member needs beside the shipped data (database/SiClub.sql ships the collector 1 and the town 2000):
    ''' member category 1, made once through the category screen.
    ''' </summary>
    Friend Shared Sub Datos()
        ' Only IdCategoriaSocio is checked, so the first test in the shared collection creates the
        ' category and later ones skip this.
        If BaseSiClubWin.Consultar("SELECT 1 FROM CategoriasSocios WHERE IdCategoriaSocio = 1").Rows.Count > 0 Then Return
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of CategoriasSociosABM)("CategoriasSociosABM")
            CatalogosTests.NuevaCategoria(abm, "1", "Activo", "1000")
        End Using
    End Sub

    Private Shared Function Nombres(ByVal abm As SociosABM) As List(Of String)
        Return Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreCliente").Value.ToString()).ToList()
    End Function

    ''' <summary>Presses Nuevo and fills the member detail: name, document, address, collector, category and town, then runs accion where given.</summary>
    Friend Shared Sub NuevoSocio(ByVal abm As SociosABM, ByVal nombre As String, ByVal documento As String, Optional ByVal accion As Action(Of SociosDetalle) = Nothing)
        ' This is registered before Nuevo is pressed at the end, because the detail is modal and
        ' must be filled from the timer while it is open.
        AlAbrir(Of SociosDetalle)(Sub(det)
                                      Ctl(Of Brivitia.Controles.TextBox)(det, "txtNombreSocio").Text = nombre
                                      Ctl(Of Brivitia.Controles.TextBox)(det, "txtNroDocCliente").Text = documento
                                      Ctl(Of Brivitia.Controles.TextBox)(det, "txtDireccion").Text = "Córdoba 1234"
                                      Ctl(Of Brivitia.Controles.TextBox)(det, "txtDireccionCobro").Text = "Córdoba 1234"
                                      ' The combos are set by value, so collector 1 and category 1
                                      ' must already exist; that is why each test calls Datos
                                      ' first.
                                      Ctl(Of Brivitia.Controles.ComboBox)(det, "cboCobrador").SelectedValue = 1
                                      Ctl(Of Brivitia.Controles.ComboBox)(det, "cmbCategoriaPrincipal").SelectedValue = 1
                                      Dim loc = Ctl(Of Brivitia.Controles.Buscador)(det, "bscCodigoLocalidad")
                                      ' The town code is typed and then the finder's button
                                      ' pressed, which the later IdLocalidad check of 2000 relies
                                      ' on.
                                      loc.Text = "2000"
                                      loc.PresionarBoton()
                                      If accion IsNot Nothing Then accion(det)
                                      Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                  End Sub)
        ' This click opens the detail, and the call returns once the detail has closed, so the
        ' caller can check the list and table right away.
        Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
    End Sub

    <Fact>
    Public Sub UnSocioNuevoSeGrabaYApareceEnLaLista()
        Datos()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            NuevoSocio(abm, "Pérez, Juan", "20123456")
            Assert.Contains("Se ingreso el registro.", dialogos.Mensajes)
            Assert.Contains("Pérez, Juan", Nombres(abm))
            ' NuevoSocio does not set TipoDocCliente, so the DNI compared below is what saving
            ' filled in.
            Dim t = BaseSiClubWin.Consultar("SELECT TipoDocCliente, IdLocalidad, IdCategoria, IdCobrador FROM Clientes WHERE NroDocCliente = 20123456")
            ' The values are compared as text in SELECT column order: document type, town 2000,
            ' category 1, collector 1.
            Assert.Equal({"DNI", "2000", "1", "1"}, t.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub UnSocioEditadoGuardaElCambioYBorradoSaleDeLaLista()
        Datos()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            NuevoSocio(abm, "López, Marta", "21987654")
            Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
            ' Making a cell of the new member's row active picks the record that Editar opens;
            ' First throws if the name is not listed.
            grilla.ActiveCell = grilla.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("NombreCliente").Value.ToString() = "López, Marta").Cells("NombreCliente")
            AlAbrir(Of SociosDetalle)(Sub(det)
                                          Ctl(Of Brivitia.Controles.TextBox)(det, "txtNombreSocio").Text = "López, Marta Inés"
                                          Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                      End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbEditar").PerformClick()
            Assert.Contains("López, Marta Inés", Nombres(abm))
            ' The row is looked up by the same document, so the edit changed the existing row
            ' rather than adding one.
            Assert.Equal("López, Marta Inés", BaseSiClubWin.Consultar("SELECT NombreCliente FROM Clientes WHERE NroDocCliente = 21987654").Rows(0)(0))

            grilla.ActiveCell = grilla.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("NombreCliente").Value.ToString() = "López, Marta Inés").Cells("NombreCliente")
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbBorrar").PerformClick()
            Assert.DoesNotContain("López, Marta Inés", Nombres(abm))
            Assert.Equal(0, BaseSiClubWin.Consultar("SELECT * FROM Clientes WHERE NroDocCliente = 21987654").Rows.Count)
        End Using
    End Sub

End Class
