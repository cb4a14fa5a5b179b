''' <summary>
''' The plant gate (as the menu opens it): the provider searchers by name and by document each fill the provider's
''' document type, number and name; a contractor with a valid safety induction who is found by document enters
''' walking, and the entry is recorded as permitted and left open.
''' </summary>
<Collection("sicap_win")>
Public Class IngresoPlantaProveedorTests

    <Fact>
    Public Sub LosBuscadoresDelProveedorLlenanSusDatosYElIngresoSeGraba()
        ' The contractor works for provider 1 with CUIT 30111111118. The induction date is passed
        ' as @p0 six months from today, so it is valid whenever the test runs.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000003, 'Rosa Vigente', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddMonths(6))
        ' Every message shown while the screen runs is kept in d.Mensajes, and the final assertion
        ' checks that list.
        Using d As New Dialogos(DialogResult.No)
            Dim f = PantallaMenu.Abrir(Of Form)("AdminIngresoEgreso")
            Dim prov = Ctl(Of Brivitia.Controles.Buscador)(f, "bscProveedor")
            ' Searching the provider by the name text "Proveedor" must fill in the provider's
            ' document number and type.
            prov.Text = "Proveedor"
            prov.PresionarBoton()
            Application.DoEvents()
            Assert.Equal("30111111118", Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocProv").Text)
            Assert.Equal("CUIT", Ctl(Of ComboBox)(f, "cmbTipoDocProv").Text)

            ' The name is cleared first, so the name that appears afterwards can only have come
            ' from the search by number.
            prov.Text = ""
            Dim nro = Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocProv")
            nro.Text = "30111111118"
            nro.PresionarBoton()
            Application.DoEvents()
            ' Searching by CUIT 30111111118 must fill in the provider's full name.
            Assert.Equal("Proveedor Uno", prov.Text)

            ' The document type is chosen before the number is searched, because the person is
            ' identified by type and number together.
            Ctl(Of ComboBox)(f, "cmbTipoDocPersona").SelectedValue = "DNI"
            Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocPersona")
            bsc.Text = "27000003"
            bsc.PresionarBoton()
            Application.DoEvents()
            ' With a valid induction, the permitted button shows before the entry is recorded.
            Assert.True(Ctl(Of Button)(f, "btnAccesoPermitido").Visible)
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbIngreso").PerformClick()
            Application.DoEvents()
            ' The form may already be disposed after the entry is recorded, and calling Close on a
            ' disposed form throws, hence the check.
            If Not f.IsDisposed Then f.Close()
            ' Messages starting with "Debe" or mentioning "Exception" mean the entry was refused
            ' or failed.
            Assert.DoesNotContain(d.Mensajes, Function(m) m.StartsWith("Debe") OrElse m.Contains("Exception"))
        End Using

        ' Only the row for this person's document is read back.
        Dim fila = SqlPrueba.Consultar("SELECT AccesoPermitido, FechaEgreso FROM IngresosEgresos WHERE NroDocPersona = 27000003").Rows(0)
        Assert.True(CBool(fila("AccesoPermitido")))
        ' A null FechaEgreso means the entry was left open.
        Assert.True(IsDBNull(fila("FechaEgreso")))
    End Sub

    ''' <summary>
    ''' With the health-and-safety filing required of providers and not filed by the person's provider, the entry is
    ''' denied even though the contractor's access type asks for no documents.
    ''' </summary>
    <Fact>
    Public Sub ElIngresoSeDeniegaSiAlProveedorLeFaltaUnRequisito()
        ' This contractor has the same provider and a valid induction, so the only thing that can
        ' deny entry here is the parameter set below.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000031, 'Raul Requisito', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddMonths(6))
        ' Turning the parameter on makes the provider's health-and-safety filing a requirement for
        ' entry.
        SqlPrueba.Ejecutar("UPDATE Parametros SET ValorParametro = 'True' WHERE IdParametro = 'PROVEEDORREQUIEREFECHAHIGIENEYSEGURIDAD'")
        ' The Finally block turns the parameter back off even when an assertion fails, so later
        ' tests in the collection start with it off.
        Try
            Using d As New Dialogos(DialogResult.No)
                Dim f = PantallaMenu.Abrir(Of Form)("AdminIngresoEgreso")
                Ctl(Of ComboBox)(f, "cmbTipoDocPersona").SelectedValue = "DNI"
                Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocPersona")
                bsc.Text = "27000031"
                bsc.PresionarBoton()
                Application.DoEvents()
                ' Both buttons' visibility is read before Close, while the form and its controls
                ' still exist.
                Dim permitido = Ctl(Of Button)(f, "btnAccesoPermitido").Visible
                Dim denegado = Ctl(Of Button)(f, "btnAccesoDenegado").Visible
                f.Close()
                ' The joined messages explain a failure if the denied button is not shown.
                Assert.True(denegado, String.Join(" | ", d.Mensajes))
                Assert.False(permitido)
            End Using
        Finally
            ' Restores the parameter to 'False'.
            SqlPrueba.Ejecutar("UPDATE Parametros SET ValorParametro = 'False' WHERE IdParametro = 'PROVEEDORREQUIEREFECHAHIGIENEYSEGURIDAD'")
        End Try
    End Sub

End Class
