''' <summary>
''' The people gate calendar (as the menu opens it): an entry on foot is recorded through the detail the calendar opens
''' for a new entry, with the person chosen by name and added, and the owner visited chosen by name; the person is
''' then listed inside.
''' </summary>
<Collection("sicap_win")>
Public Class IngresoPersonasTests

    <Fact>
    Public Sub LaEntradaDeUnaPersonaSeGrabaDesdeElCalendario()
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000016, 'Ignacio Ingresante', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'PROPIETARIO', 'BARRIO', @p0, 0, '', 0)",
                              Date.Today.AddMonths(6))
        Dim mensajes As List(Of String)
        Using d As New Dialogos()
            mensajes = d.Mensajes
            Dim f = PantallaMenu.Abrir(Of Form)("ControlAccesosPersonas")
            Using New Dialogo(Of Brivitia.SiCAP.Win.ControlAccesosPersonasDetalle)(Sub(det)
                                                                                     Ctl(Of ComboBox)(det, "cmbTipoAcceso").SelectedValue = "VISITA"
                                                                                     Ctl(Of ComboBox)(det, "cmbTipoAcceso").SelectedValue = "PROPIETARIO"
                                                                                     Ctl(Of CheckBox)(det, "chbCaminando").Checked = True
                                                                                     Dim persona = Ctl(Of Brivitia.Controles.Buscador)(det, "bscPersonaNombre")
                                                                                     persona.Text = "Ignacio"
                                                                                     persona.PresionarBoton()
                                                                                     Ctl(Of Button)(det, "btnInsertarVisitante").PerformClick()
                                                                                     Dim propietario = Ctl(Of Control)(det, "bscPropietarioNombre")
                                                                                     propietario.Text = "Perez"
                                                                                     propietario.GetType().GetMethod("PresionarBoton").Invoke(propietario, Nothing)
                                                                                     ' The access type of the entry: the detail empties the combo once a person is added, and under Mono that first
                                                                                     ' SelectedIndex = -1 on a bound combo lands on its first row (Contratista), so it is picked again.
                                                                                     Ctl(Of ComboBox)(det, "cmbTipoAcceso").SelectedValue = "VISITA"
                                                                                     Ctl(Of ComboBox)(det, "cmbTipoAcceso").SelectedValue = "PROPIETARIO"
                                                                                     Ctl(Of ToolStrip)(det, "tstBarra").Items("tsbGrabarEntrada").PerformClick()
                                                                                 End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbIngreso").PerformClick()
            End Using
            Application.DoEvents()
            f.Close()
            Assert.DoesNotContain(d.Mensajes, Function(m) m.StartsWith("Debe"))
        End Using
        Dim fila = SqlPrueba.Consultar("SELECT IdCliente, FechaEgreso FROM IngresosEgresos WHERE NroDocPersona = 27000016")
        Assert.True(fila.Rows.Count = 1, String.Join(" | ", mensajes))
        Assert.Equal(7L, CLng(fila.Rows(0)("IdCliente")))
        Assert.True(IsDBNull(fila.Rows(0)("FechaEgreso")))
    End Sub

End Class
