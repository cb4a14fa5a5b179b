Imports Brivitia.SiClub.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The member audit reports (InfAuditoriaSocios, InfTRANSITORIO, InfAuditoriaClientes)
''' and the access desk (Ingreso) as the menu opens them.
''' </summary>
<Collection("siclub_win")>
Public Class InformesTests

    ''' <summary>A new member through the member screen, as the menu opens it (its save writes the audit copy).</summary>
    Private Shared Sub SocioNuevo(ByVal nombre As String, ByVal documento As String)
        ' The shared member setup runs before the member screen opens, so each test in this class
        ' can create its member through this helper alone.
        SociosTests.Datos()
        ' The Dialogos instance and the screen share one Using block, so both are disposed once
        ' the member is saved, even when NuevoSocio throws.
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of SociosABM)("SociosABM")
            SociosTests.NuevoSocio(abm, nombre, documento)
        End Using
    End Sub

    ''' <summary>
    ''' Finds the ToolStrip named tstBarra anywhere in the form's control tree; Single throws if
    ''' there is no such strip or more than one, and an unknown item name gives Nothing, which fails
    ''' at the caller's PerformClick.
    ''' </summary>
    Private Shared Function Boton(ByVal f As Form, ByVal nombre As String) As ToolStripItem
        Return f.Controls.Find("tstBarra", True).OfType(Of ToolStrip)().Single().Items(nombre)
    End Function

    ''' <summary>The report name and first data source of the last report viewer opened, which is then closed.</summary>
    Private Shared Function Reporte(ByRef nombre As String) As DataTable
        ' Takes the VisorReportes that comes last in Application.OpenForms, which is the one the
        ' preceding print click opened; any earlier viewer is left open.
        Dim visor = Application.OpenForms.OfType(Of VisorReportes)().Last()
        ' The viewer control is cast to Object, so LocalReport and its members below are resolved
        ' late bound at run time.
        Dim informe As Object = CType(visor.Controls.Find("rvReporte", True)(0), Object).LocalReport
        nombre = CStr(informe.ReportEmbeddedResource)
        ' Only the first data source is read, and its value must be a DataTable or the CType
        ' throws.
        Dim tabla = CType(informe.DataSources(0).Value, DataTable)
        ' The viewer is closed and disposed before returning, so a later call of Reporte cannot
        ' find this same viewer again through Last.
        visor.Close()
        visor.Dispose()
        Return tabla
    End Function

    ''' <summary>The audit of one member, picked by name (or by the document given), with every operation; the list is printed to the viewer.</summary>
    Private Shared Sub AuditoriaDeUnSocio(ByVal pantalla As String, Optional ByVal documento As String = Nothing)
        ' The name comes from the document when one is given, otherwise from the screen, e.g.
        ' "Auditado InfTRANSITORIO" or "Auditado 23000005", so each test creates a member with its
        ' own name.
        Dim nombre = "Auditado " & If(documento, pantalla)
        ' Without a document, InfTRANSITORIO uses 23000002 and the other screen uses 23000001;
        ' with a document, e.g. "23000005", that number becomes both the stored document and part
        ' of the name.
        SocioNuevo(nombre, If(documento, If(pantalla = "InfTRANSITORIO", "23000002", "23000001")))
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)(pantalla)
            ' The member check box is set before the searcher is filled, in the same order a user
            ' would restrict the audit to one member.
            Ctl(Of CheckBox)(f, "chbSocio").Checked = True
            ' The search is by name in bscSocio when no document is given, and by number in
            ' bscNroDoc otherwise.
            Dim socio = Ctl(Of Brivitia.Controles.Buscador)(f, If(documento Is Nothing, "bscSocio", "bscNroDoc"))
            socio.Text = If(documento, nombre)
            socio.PresionarBoton()
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            ' A message recorded while searching or querying fails the test here, before the grid
            ' is read.
            Assert.Empty(dialogos.Mensajes)
            Dim grilla = Ctl(Of DataGridView)(f, "dgvDetalle")
            Dim filas = CType(grilla.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
            ' The grid must hold exactly one row, the "A" operation of the new member; any second
            ' audit row for that member would make this equality fail.
            Assert.Equal({"A|" & nombre}, filas.Select(Function(r) r("OperacionAuditoria").ToString() & "|" & r("NombreSocio").ToString()))
            Boton(f, "tsbImprimir").PerformClick()
            Dim informe As String = Nothing
            Dim tabla = Reporte(informe)
            ' Both audit screens, InfTRANSITORIO included, must print the InfAuditoriaSocios
            ' report.
            Assert.Equal("Brivitia.SiClub.Win.InfAuditoriaSocios.rdlc", informe)
            ' The printed table must have a single row, the same member shown in the grid.
            Assert.Equal(nombre, Assert.Single(tabla.Rows.Cast(Of DataRow))("NombreSocio"))
        End Using
    End Sub

    <Fact>
    Public Sub LaAuditoriaDeSociosMuestraElAltaDelSocioYLaImprime()
        AuditoriaDeUnSocio("InfAuditoriaSocios")
    End Sub

    <Fact>
    Public Sub ElInformeTransitorioMuestraElAltaDelSocioYLaImprime()
        AuditoriaDeUnSocio("InfTRANSITORIO")
    End Sub

    <Fact>
    Public Sub LaAuditoriaDeSociosBuscaAlSocioPorSuDocumento()
        ' Documents 23000005 and 23000006 differ from the 23000001 and 23000002 used by the name
        ' searches, so each test creates a distinct member.
        AuditoriaDeUnSocio("InfAuditoriaSocios", "23000005")
    End Sub

    <Fact>
    Public Sub ElInformeTransitorioBuscaAlSocioPorSuDocumento()
        AuditoriaDeUnSocio("InfTRANSITORIO", "23000006")
    End Sub

    <Fact>
    Public Sub LaAuditoriaDeClientesMuestraLasAltasDelDia()
        SocioNuevo("Auditado Cliente", "23000003")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InfAuditoriaClientes")
            Dim operacion = Ctl(Of ComboBox)(f, "cmbOperacion")
            ' Selects the first item whose displayed text starts with "A", ignoring case; if none
            ' does, FindIndex gives -1 and the combo is left with no selection.
            operacion.SelectedIndex = operacion.Items.Cast(Of Object)().ToList().FindIndex(Function(i) operacion.GetItemText(i).StartsWith("A", StringComparison.OrdinalIgnoreCase))
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            Dim filas = Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Cast(Of UltraGridRow)()
            ' Contains proves that the new member is listed, while All requires every row,
            ' including other members' rows, to be an "A" operation.
            Assert.Contains(filas, Function(r) r.Cells("NombreCliente").Value.ToString() = "Auditado Cliente" AndAlso r.Cells("OperacionAuditoria").Value.ToString() = "A")
            Assert.All(filas, Sub(r) Assert.Equal("A", r.Cells("OperacionAuditoria").Value.ToString()))
        End Using
    End Sub

    <Fact>
    Public Sub ElIngresoMuestraLasCuotasVencidasDelSocioYSuTotal()
        SocioNuevo("Moroso, Ingreso", "23000004")
        ' The DELETE lets reruns start from the same three rows: two dues from 2020 that are
        ' already past due, and one due in December 2099 that is not yet due.
        BaseSiClubWin.Consultar("DELETE FROM CtasCtesSocios WHERE NroDocSocio = 23000004; " &
            "INSERT INTO CtasCtesSocios (TipoDocSocio, NroDocSocio, Periodo, IdTipoComprobante, NumeroComprobante, Fecha, FechaVencimiento, ImporteTotal, Saldo) VALUES " &
            "('DNI', 23000004, 202001, 'CUOTA', 9001, '2020-01-01', '2020-01-10', 1000, 1000), " &
            "('DNI', 23000004, 202002, 'CUOTA', 9002, '2020-02-01', '2020-02-10', 1500, 1500), " &
            "('DNI', 23000004, 209912, 'CUOTA', 9003, '2099-12-01', '2099-12-10', 700, 700)")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("Ingreso")
            Ctl(Of TextBox)(f, "txtNroDoc").Text = "23000004"
            Ctl(Of Button)(f, "btnBuscar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            Dim filas = CType(Ctl(Of DataGridView)(f, "dgvDetalle").DataSource, DataTable).Rows.Cast(Of DataRow)()
            ' Only the two past-due periods are listed, formatted as yyyy/MM, so 202001 shows as
            ' "2020/01"; the 2099 due is left out.
            Assert.Equal({"2020/01", "2020/02"}, filas.Select(Function(r) r("Periodo").ToString()))
            ' The expected total is 1000 + 1500 = 2500, formatted with the same "#,##0.00" pattern
            ' under the current culture, so the check does not depend on the culture's separators.
            Assert.Equal(2500D.ToString("#,##0.00"), Ctl(Of TextBox)(f, "txtSaldo").Text)
        End Using
    End Sub

End Class
