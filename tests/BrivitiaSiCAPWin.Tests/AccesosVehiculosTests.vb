Imports Brivitia.Controles
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Win

''' <summary>
''' The vehicle gate's entry detail as the gate calendar opens it (a new Acceso): the plate, the owner by code, name
''' and document, the authoriser by code and name, the interviewee by document and name, and a visitor by name, each
''' chosen through its searcher; Aceptar records the entry.
''' </summary>
<Collection("sicap_win")>
Public Class AccesosVehiculosTests

    ''' <summary>
    ''' Finds the one control with that name anywhere inside the form and types into it. It presses
    ''' the search button whether the control is a Buscador or a Buscador2, then lets the UI process
    ''' the result.
    ''' </summary>
    Private Shared Sub Buscar(ByVal f As Form, ByVal buscador As String, ByVal texto As String)
        Dim c As Control = f.Controls.Find(buscador, True).Single()
        c.Text = texto
        If TypeOf c Is Buscador Then CType(c, Buscador).PresionarBoton() Else CType(c, Buscador2).PresionarBoton()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub IngresoConLosOchoBuscadoresSeGraba()
        ' The vehicle is a visitor's vehicle for client 7. Insurance, RUTA and VTV all take the
        ' same date, a year ahead, so no expiry check fails.
        SqlPrueba.Ejecutar("INSERT INTO Vehiculos (PatenteVehiculo, IdMarcaVehiculo, IdModeloVehiculo, Color, VencimientoSeguro, IdTipoAcceso, IdCliente, EstaAdentro, RUTA, VTV, Activo" &
                              ", TipoDocVisitante, NroDocVisitante) VALUES ('ACC001', 1, 1, 'Azul', @p0, 'VISITA', 7, 0, @p0, @p0, 1, 'DNI', 30000004)", Date.Today.AddYears(1))
        Using d As New Dialogos(), f As New ControlAccesosDetalle(New Acceso)
            ' The form is put in insert mode before it is shown.
            f.StateForm = Brivitia.Win.StateForm.Insertar
            f.Show()
            Application.DoEvents()
            ' The access type is chosen before the plate is searched.
            Ctl(Of Brivitia.Controles.ComboBox)(f, "cmbTipoAcceso").SelectedValue = "VISITA"
            Buscar(f, "bscPatente", "ACC001")

            ' The owner is looked up three ways in turn: by code, by name and by document. Each
            ' search fills the other owner fields.
            Buscar(f, "bscPropietarioCodigo", "707")
            Assert.Equal("Perez Dueño", Ctl(Of Buscador2)(f, "bscPropietarioCliente").Text)
            Buscar(f, "bscPropietarioCliente", "Perez")
            Assert.Equal("707", Ctl(Of Buscador2)(f, "bscPropietarioCodigo").Text)
            Ctl(Of Brivitia.Controles.ComboBox)(f, "cmbPropietarioTipoDoc").SelectedValue = "DNI"
            Buscar(f, "bscPropietarioNroDoc", "17000007")
            Assert.Equal("Perez Dueño", Ctl(Of Buscador2)(f, "bscPropietarioCliente").Text)

            Buscar(f, "bscNombreAutorizante", "Gomez")
            ' A search by name fills the code field with "8". The stored IdPropietarioAutorizante
            ' checked below is also 8.
            Assert.Equal("8", Ctl(Of Buscador)(f, "bscCodigoAutorizante").Text)
            Buscar(f, "bscCodigoAutorizante", "808")
            Assert.Equal("Gomez Autoriza", Ctl(Of Buscador)(f, "bscNombreAutorizante").Text)

            Buscar(f, "bscNombreEntrevistante", "Ernesto")
            Assert.Equal("30000004", Ctl(Of Buscador)(f, "bscNroDocEntrevistante").Text)
            Ctl(Of Brivitia.Controles.ComboBox)(f, "cmbTipoDocEntrevistante").SelectedValue = "DNI"
            Buscar(f, "bscNroDocEntrevistante", "30000004")
            Assert.Equal("Ernesto Entrevistado", Ctl(Of Buscador)(f, "bscNombreEntrevistante").Text)

            Buscar(f, "bscVisitaNombre", "Rita")
            Assert.Equal("30000003", Ctl(Of Buscador)(f, "bscNroDocVisitante").Text)
            ' The visitor found by name is added to the entry's list with the button.
            Ctl(Of System.Windows.Forms.Button)(f, "btnInsertarVisitante").PerformClick()
            Ctl(Of Control)(f, "txtCantidad").Text = "2"

            Ctl(Of System.Windows.Forms.Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            Assert.Contains("Se ingreso el registro.", d.Mensajes)
        End Using

        ' The database row must hold the client, the authoriser and the interviewee chosen through
        ' the searchers.
        Dim fila = SqlPrueba.Consultar("SELECT IdCliente, IdPropietarioAutorizante, NroDocVisitanteEntrevistante FROM Accesos WHERE PatenteVehiculo = 'ACC001'").Rows(0)
        Assert.Equal(7L, CLng(fila("IdCliente")))
        Assert.Equal(8L, CLng(fila("IdPropietarioAutorizante")))
        Assert.Equal(30000004L, CLng(fila("NroDocVisitanteEntrevistante")))
        ' Two visitor rows are expected joined to the ACC001 entry, although only one visitor was
        ' added with the button.
        Assert.Equal(2, SqlPrueba.Consultar("SELECT * FROM AccesosVisitantes AV INNER JOIN Accesos A ON A.NumeroAcceso = AV.NumeroAcceso WHERE A.PatenteVehiculo = 'ACC001'").Rows.Count)
    End Sub

    ''' <summary>A visitor added to the entry with its button and taken off with the other leaves the list empty, silently.</summary>
    <Fact>
    Public Sub UnVisitanteSeAgregaYSeQuitaDelIngreso()
        SqlPrueba.Ejecutar("INSERT INTO Visitantes (TipoDocVisitante, NroDocVisitante, NombreVisitante, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento, FechaAlta, Observacion, Activo)" &
                           " VALUES ('DNI', 30000011, 'Quique Quitado', '', 1, '', '', '', '1990-01-01', '2024-01-01', '', 1)")
        Using d As New Dialogos(), f As New ControlAccesosDetalle(New Acceso)
            f.StateForm = Brivitia.Win.StateForm.Insertar
            f.Show()
            Application.DoEvents()
            Buscar(f, "bscVisitaNombre", "Quique")
            Ctl(Of System.Windows.Forms.Button)(f, "btnInsertarVisitante").PerformClick()
            Application.DoEvents()
            ' The button puts the visitor found by name into the grid.
            Assert.Equal(1, Ctl(Of DataGridView)(f, "dgvVisitantes").Rows.Count)
            Ctl(Of System.Windows.Forms.Button)(f, "btnEliminarVisitante").PerformClick()
            Application.DoEvents()
            Assert.Equal(0, Ctl(Of DataGridView)(f, "dgvVisitantes").Rows.Count)
            ' Removing the visitor shows no message at all.
            Assert.Empty(d.Mensajes)
        End Using
    End Sub

    ''' <summary>
    ''' An owner's vehicle entered from the gate calendar (as the menu opens it) is listed there among those inside.
    ''' </summary>
    <Fact>
    Public Sub UnIngresoDesdeElCalendarioSeListaAdentro()
        ' An owner's vehicle with no visitor, for client 7.
        SqlPrueba.Ejecutar("INSERT INTO Vehiculos (PatenteVehiculo, IdMarcaVehiculo, IdModeloVehiculo, Color, VencimientoSeguro, IdTipoAcceso, IdCliente, EstaAdentro, RUTA, VTV, Activo)" &
                              " VALUES ('CAL001', 1, 1, 'Negro', @p0, 'PROPIETARIO', 7, 0, @p0, @p0, 1)", Date.Today.AddYears(1))
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ControlAccesos")
            ' The handler fills the detail form that the tsbIngreso click opens and accepts it
            ' there.
            Using New Dialogo(Of ControlAccesosDetalle)(Sub(det)
                                                            Ctl(Of Brivitia.Controles.ComboBox)(det, "cmbTipoAcceso").SelectedValue = "PROPIETARIO"
                                                            Buscar(det, "bscPatente", "CAL001")
                                                            Ctl(Of Control)(det, "txtCantidad").Text = "1"
                                                            Ctl(Of System.Windows.Forms.Button)(det, "btnAceptar").PerformClick()
                                                        End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbIngreso").PerformClick()
            End Using
            Application.DoEvents()
            f.Close()
            ' The calendar is closed and opened again, so its interior list is built afresh.
            f = PantallaMenu.Abrir(Of Form)("ControlAccesos")
            ' Counts the rows in the interior grid whose plate is CAL001; exactly one is expected.
            Dim adentro = Ctl(Of System.Windows.Forms.DataGridView)(f, "dgvEnElInterior").Rows.Cast(Of DataGridViewRow)().Count(Function(r) r.Cells("PatenteVehiculo").Value.ToString() = "CAL001")
            f.Close()
            Assert.True(adentro = 1, String.Join(" | ", d.Mensajes))
        End Using
    End Sub

End Class
