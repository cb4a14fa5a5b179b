Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Win

''' <summary>
''' More master-data details as their list screens open them for a new record: vehicle model, entry reason, infraction
''' type, sector, controlled document type and lot; filled and accepted, the record is in the database.
''' </summary>
<Collection("sicap_win")>
Public Class DetallesMaestrosTests

    ''' <summary>Shows the detail in insert mode, fills it, presses Aceptar and returns the messages shown.</summary>
    Private Shared Function Grabar(ByVal f As Form, ByVal llenar As Action(Of Form)) As List(Of String)
        ' Dialogos collects the texts of the messages the form shows while it is in scope. Each
        ' test joins them into its assertion's failure text, so a record that did not save reports
        ' what the form said.
        Using d As New Dialogos()
            ' StateForm is not a Form member, so it is set through late binding on Object. It is
            ' set before Show so the insert state is in place when the form first displays.
            CType(f, Object).StateForm = Brivitia.Win.StateForm.Insertar
            f.Show()
            ' Lets the messages queued by Show run before any field is filled.
            Application.DoEvents()
            ' The caller's fill step runs on the shown, loaded form and sets its controls by name.
            llenar(f)
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            ' Processes what the accept click queued before the form is closed and the database is
            ' queried.
            Application.DoEvents()
            ' Accepting may already have closed and disposed the form, so Close runs only while it
            ' is still alive; Dispose follows either way.
            If Not f.IsDisposed Then f.Close()
            f.Dispose()
            Return d.Mensajes
        End Using
    End Function

    ''' <summary>
    ''' Returns the first cell only when the query yields exactly one row. Zero or several rows give
    ''' Nothing, so each caller's If(…, default) turns a missing or duplicated record into a failed
    ''' assertion.
    ''' </summary>
    Private Shared Function Uno(ByVal sql As String) As Object
        Dim t = SqlPrueba.Consultar(sql)
        Return If(t.Rows.Count = 1, t.Rows(0)(0), Nothing)
    End Function

    <Fact>
    Public Sub UnModeloNuevoSeGraba()
        ' Brand 1 is picked in the brand combo, and the assertion checks that the saved model
        ' carries that brand id.
        Dim m = Grabar(New ModelosVehiculosDetalle(New ModeloVehiculo), Sub(f)
                                                                           Ctl(Of ComboBox)(f, "cmbMarcaVehiculo").SelectedValue = 1
                                                                           Ctl(Of TextBox)(f, "txtNombreModeloVehiculo").Text = "Fiesta"
                                                                       End Sub)
        ' With no 'Fiesta' row, the default 0 makes the comparison with 1 fail.
        Assert.True(1 = CInt(If(Uno("SELECT IdMarcaVehiculo FROM ModelosVehiculos WHERE NombreModeloVehiculo = 'Fiesta'"), 0)), String.Join(" | ", m))
    End Sub

    <Fact>
    Public Sub UnMotivoDeIngresoNuevoSeGraba()
        ' The id 61 is typed by hand. The check reads back the ticked SolicitaEmpleado flag as a
        ' boolean, with False when the row is missing.
        Dim m = Grabar(New MotivosIngresoDetalle(New MotivoIngreso), Sub(f)
                                                                         Ctl(Of TextBox)(f, "txtIdMotivoIngreso").Text = "61"
                                                                         Ctl(Of TextBox)(f, "txtNombreMotivoIngreso").Text = "Mudanza"
                                                                         Ctl(Of CheckBox)(f, "chbSolicitaEmpleado").Checked = True
                                                                     End Sub)
        Assert.True(CBool(If(Uno("SELECT SolicitaEmpleado FROM MotivosIngreso WHERE NombreMotivoIngreso = 'Mudanza'"), False)), String.Join(" | ", m))
    End Sub

    <Fact>
    Public Sub UnTipoDeInfraccionNuevoSeGraba()
        Dim m = Grabar(New TiposInfraccionesDetalle(New TipoInfraccion), Sub(f)
                                                                             Ctl(Of TextBox)(f, "txtIdTipoInfraccion").Text = "61"
                                                                             Ctl(Of TextBox)(f, "txtNombreTipoInfraccion").Text = "Ruidos molestos"
                                                                         End Sub)
        ' Only checks that exactly one row with that name exists; the id value itself is not
        ' compared.
        Assert.True(Uno("SELECT IdTipoInfraccion FROM TiposInfracciones WHERE NombreTipoInfraccion = 'Ruidos molestos'") IsNot Nothing, String.Join(" | ", m))
    End Sub

    <Fact>
    Public Sub UnSectorNuevoSeGraba()
        ' Sectors have a text key, so the lookup below goes by IdSector and compares the saved
        ' name.
        Dim m = Grabar(New SectoresDetalle(New Sector), Sub(f)
                                                            Ctl(Of TextBox)(f, "txtIdSector").Text = "SURESTE"
                                                            Ctl(Of TextBox)(f, "txtNombreSector").Text = "Sector sudeste"
                                                        End Sub)
        Assert.True("Sector sudeste" = CStr(If(Uno("SELECT NombreSector FROM Sectores WHERE IdSector = 'SURESTE'"), "")), String.Join(" | ", m))
    End Sub

    <Fact>
    Public Sub UnDocumentoAControlarNuevoSeGraba()
        Dim m = Grabar(New TiposDocumentosControlDetalle(New TipoDocumentoControl), Sub(f)
                                                                                                    ' The control name is used exactly as it stands in
                                                                                                    ' the form. The assertion checks that the typed 63
                                                                                                    ' became the stored id.
                                                                                                    Ctl(Of TextBox)(f, "txtIdTipoDocumentodControl").Text = "63"
                                                                                                    Ctl(Of TextBox)(f, "txtNombreTipoDocumentoControl").Text = "Libreta sanitaria"
                                                                                                End Sub)
        Assert.True(63 = CInt(If(Uno("SELECT IdTipoDocumentoControl FROM TiposDocumentosControl WHERE NombreTipoDocumentoControl = 'Libreta sanitaria'"), 0)), String.Join(" | ", m))
    End Sub

    <Fact>
    Public Sub UnLoteNuevoSeGraba()
        Dim m = Grabar(New InmueblesDetalle(New Inmueble), Sub(f)
                                                               Ctl(Of TextBox)(f, "txtIdInmueble").Text = "75"
                                                               Ctl(Of TextBox)(f, "txtDireccion").Text = "Manzana 75"
                                                               Ctl(Of TextBox)(f, "txtSuperficie").Text = "410"
                                                               ' The sector combo takes the text key "NORTE",
                                                               ' unlike the numeric keys used for brands and
                                                               ' localities.
                                                               Ctl(Of ComboBox)(f, "cmbSector").SelectedValue = "NORTE"
                                                               Ctl(Of TextBox)(f, "txtCoefPart").Text = "41"
                                                               Ctl(Of TextBox)(f, "txtNumerocatastro").Text = "C-75"
                                                               Ctl(Of CheckBox)(f, "chbPagaExpensas").Checked = True
                                                           End Sub)
        ' The lot is looked up by the typed id 75 and must carry the typed address. The owner
        ' insert after it is reached only when this assertion passes.
        Assert.True("Manzana 75" = CStr(If(Uno("SELECT Direccion FROM Inmuebles WHERE IdInmueble = 75"), "")), String.Join(" | ", m))
        ' The settlement refuses to run while a lot has no owner: the new lot gets one.
        SqlPrueba.Ejecutar("INSERT INTO InmueblesPropietarios (IdInmueble, IdCliente, Expensas) VALUES (75, 7, 1)")
    End Sub

    ''' <summary>
    ''' A new access type (as its menu entry opens it) with only "Solicita Datos Carga" ticked: that flag is saved and the
    ''' induction flag stays off.
    ''' </summary>
    <Fact>
    Public Sub UnTipoDeAccesoNuevoGrabaSolicitaDatosCarga()
        Using d As New Dialogos()
            ' Opened the way the menu opens it, so this test makes no StateForm or Show call and
            ' only fills the three fields below.
            Dim f = PantallaMenu.Abrir(Of Form)("TiposAccesosDetalle")
            Ctl(Of TextBox)(f, "txtIdTipoAcceso").Text = "ZONACARGA"
            Ctl(Of TextBox)(f, "txtNombreTipoAcceso").Text = "Zona de carga"
            ' Only this flag is ticked; the induction checkbox is left as the form loaded it.
            Ctl(Of CheckBox)(f, "chbSolicitaDatosCarga").Checked = True
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            ' Closed only if accepting did not already dispose the form.
            If Not f.IsDisposed Then f.Close()
            ' Both flags come from one query: column 0 is SolicitaDatosCarga and column 1 is
            ' ControlaVtoInduccSeg.
            Dim t = SqlPrueba.Consultar("SELECT SolicitaDatosCarga, ControlaVtoInduccSeg FROM TiposAccesos WHERE IdTipoAcceso = 'ZONACARGA'")
            ' The row count is asserted first, with the messages, so a failed save is reported
            ' with the form's messages rather than as an index error on Rows(0).
            Assert.True(1 = t.Rows.Count, String.Join(" | ", d.Mensajes))
            Assert.True(CBool(t.Rows(0)(0)))
            Assert.False(CBool(t.Rows(0)(1)))
        End Using
    End Sub

End Class
