' A Windows form that lists audit records of member changes between two dates, optionally narrowed
' to one member and to one kind of operation, and passes those records to a report viewer. On
' load, the document-type combo is filled. Two search boxes, one by document number and one by
' name, let the user pick a member, and either choice fills and locks all three member fields. The
' query button checks the member filter, calls the business layer and copies each returned row
' into a typed table that becomes the grid's data source. Printing reads that same table back from
' the grid, and F5 or the refresh button resets the filters and empties the grid.
Imports Brivitia.Controles
Imports Brivitia.Win
Imports Brivitia.SiClub.Reglas

#Region "Informe Modificaciones de Socios "
Public Class InfAuditoriaSocios

    ''' <summary>
    ''' Created in OnLoad and used by both search-click handlers to prepare their grids, so those
    ''' handlers depend on the form having loaded.
    ''' </summary>
    Dim _publicos As Publicos

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The base call raises the Load event first, so the combo is filled only after any Load
        ' handlers have run.
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos()
            _publicos.CargaComboTipoDocumento(cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.SI)
            ' The member document type becomes the default only when loading put items in the
            ' combo.
            If cmbTipoDoc.Items.Count > 0 Then cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub InfAuditoriaSocios_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            ' F5 goes through the refresh handler, so the keyboard gets the same wait cursor,
            ' reset and record count as the toolbar button.
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
        End If
    End Sub

#Region "Funciones y procedimientos del formulario"

    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Unchecking the member checkbox inside the reset raises its CheckedChanged handler,
            ' which also clears the member fields.
            RefrescarDatosGrilla()
            tssRegistros.Text = dgvDetalle.Rows.Count.ToString() & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub tsbImprimir_Click(sender As Object, e As EventArgs) Handles tsbImprimir.Click
        Dim socio As String = String.Empty

        Try
            If dgvDetalle.RowCount = 0 Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            If bscNroDoc.Text.Length > 0 And bscSocio.Text.Length > 0 Then
                socio = "Socio: " & cmbTipoDoc.Text & " " & bscNroDoc.Text & " - " & bscSocio.Text
            End If
            If socio.Length > 0 Then socio += " - "
            socio += "Fechas: desde " & dtpDesde.Text & " hasta " & dtpHasta.Text

            ' The grid source is the typed table that CargaGrillaDetalle assigned; the empty-grid
            ' check above exits before this cast when no query has loaded rows.
            Dim view As DataSetSocios.InfAuditoriaSociosDataTable = CType(dgvDetalle.DataSource, DataSetSocios.InfAuditoriaSociosDataTable)

            Dim rpt As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            rpt.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))

            ' The embedded report name and the data source name must match the report definition,
            ' or the viewer cannot bind the table.
            Dim vt = New VisorReportes("Brivitia.SiClub.Win.InfAuditoriaSocios.rdlc", "DataSetSocios_InfAuditoriaSocios", view, rpt, True) With {
                    .Text = Me.Text,
                    .WindowState = FormWindowState.Maximized
                    }
            vt.Show()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub tsbSalir_Click(sender As Object, e As EventArgs) Handles tsbSalir.Click

        Me.Close()

    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click

        Try
            ' With the member filter on, a selection from either search box is enough to continue.
            If chbSocio.Checked And Not bscNroDoc.Selecciono And Not bscSocio.Selecciono Then
                MessageBox.Show("ATENCION: Activo el filtro de Socio, Debe seleccionar uno.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscNroDoc.Focus()
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ' CargaGrillaDetalle rethrows its errors, so they land in the Catch below, which also
            ' resets the count to zero.
            CargaGrillaDetalle()

            If Me.dgvDetalle.Rows.Count > 0 Then

                btnConsultar.Focus()

            Else

                ' The wait cursor is restored before the dialog so it does not stay visible while
                ' the message is open.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            Me.tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub chbSocio_CheckedChanged(sender As Object, e As EventArgs) Handles chbSocio.CheckedChanged
        cmbTipoDoc.Enabled = chbSocio.Checked
        bscNroDoc.Enabled = chbSocio.Checked
        bscSocio.Enabled = chbSocio.Checked
        ' Clearing the number box matters because the query sends a document filter only when that
        ' box has text.
        If Not chbSocio.Checked Then
            cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
            bscNroDoc.Text = ""
            bscSocio.Text = ""
        Else
            bscNroDoc.Focus()
        End If
    End Sub

#End Region

    Private Sub bscNroDoc_BuscadorClick() Handles bscNroDoc.BuscadorClick

        Try

            _publicos.PreparaGrillaSocios(bscNroDoc)

            Dim actBus As New Brivitia.SiClub.Reglas.Socios
            ' An empty box sends -1, which the business layer interprets; text that is not numeric
            ' makes Long.Parse throw, and the Catch below shows it as a message.
            Dim nro As Long = -1

            If bscNroDoc.Text.Trim.Length > 0 Then
                nro = Long.Parse(bscNroDoc.Text.Trim)
            End If
            ' The combo's current text is used as the document type, so the search is limited to
            ' the selected type.
            bscNroDoc.Datos = actBus.GetFiltradoPorTipoYNroDocumento(cmbTipoDoc.Text, nro, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDoc.BuscadorSeleccion
        Try
            ' A missing row means nothing was picked, so the member fields are left as they were.
            If e.FilaDevuelta Is Nothing Then Exit Sub
            CargarDatosSocio(e.FilaDevuelta)
            btnConsultar.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub bscSocio_BuscadorClick() Handles bscSocio.BuscadorClick

        Try

            _publicos.PreparaGrillaSocios(bscSocio)

            Dim actBus As New Brivitia.SiClub.Reglas.Socios

            ' The trimmed name is passed even when it is empty.
            bscSocio.Datos = actBus.GetPorNombre(bscSocio.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscSocio_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscSocio.BuscadorSeleccion

        Try
            If e.FilaDevuelta Is Nothing Then Exit Sub
            CargarDatosSocio(e.FilaDevuelta)
            btnConsultar.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarDatosSocio(dr As DataGridViewRow)

        ' The returned row must have cells named NombreCliente, NroDocCliente and TipoDocCliente, or
        ' this throws.
        bscSocio.Text = dr.Cells("NombreCliente").Value.ToString
        bscNroDoc.Text = dr.Cells("NroDocCliente").Value.ToString
        cmbTipoDoc.Text = dr.Cells("TipoDocCliente").Value.ToString

        ' Locking the fields keeps them matched to the chosen row; only toggling the member
        ' checkbox off and on enables them again.
        bscSocio.Enabled = False
        bscNroDoc.Enabled = False
        cmbTipoDoc.Enabled = False

    End Sub

    Private Sub RefrescarDatosGrilla()

        ' CheckedChanged fires only on an actual change, so the member fields are cleared here
        ' only if the filter was on. Both dates are reset to now, including the current time.
        chbSocio.Checked = False
        dtpDesde.Value = Date.Now
        dtpHasta.Value = Date.Now

        ' The typed result table derives from DataTable, so a loaded result is emptied here;
        ' before any query the source is Nothing and the test is False.
        If TypeOf Me.dgvDetalle.DataSource Is DataTable Then
            CType(Me.dgvDetalle.DataSource, DataTable).Rows.Clear()
        End If

    End Sub

    Private Sub CargaGrillaDetalle()

        Dim buss As New Brivitia.SiClub.Reglas.Socios

        Dim TipoDoc As String = String.Empty
        Dim NroDoc As Int64 = 0
        Dim FechaDesde As Date = Nothing
        Dim FechaHasta As Date = Nothing
        Dim TipOperacion As String = String.Empty
        Dim haycambios As Boolean = False

        Try

            ' The document filter is used only when the combo has a selection and the number box
            ' has text; otherwise an empty type and 0 reach the business layer. Unchecking the
            ' member checkbox clears the number, which turns the filter off.
            If cmbTipoDoc.SelectedIndex >= 0 And bscNroDoc.Text.Length > 0 Then
                TipoDoc = cmbTipoDoc.Text
                ' Text that is not numeric throws here; the caller shows it as a message.
                NroDoc = Int64.Parse(bscNroDoc.Text)
            End If

            FechaDesde = dtpDesde.Value
            FechaHasta = dtpHasta.Value

            ' Options are tested in order, and the final Else means "M" is sent whenever none of
            ' the first three options is checked.
            TipOperacion = "T" ' todas
            If optTodas.Checked Then  ' muestra Todas
                TipOperacion = "T" 'todas
            ElseIf optAltas.Checked Then ' muestra Altas
                TipOperacion = "A"
            ElseIf optBajas.Checked Then  ' muestra bajas
                TipOperacion = "B"
            Else ' muestra los cambios
                TipOperacion = "M" 'modificaciones
            End If

            haycambios = optAltas.Checked

            Dim dt As DataTable = buss.GetAuditoriaSocios(FechaDesde, FechaHasta, TipoDoc, NroDoc, TipOperacion)
            Dim result As DataSetSocios.InfAuditoriaSociosDataTable = New DataSetSocios.InfAuditoriaSociosDataTable()

            ' Each value is converted from its string form. A DBNull becomes an empty string, so a
            ' null in any date or numeric column makes Parse throw and aborts the whole load.
            For Each dr As DataRow In dt.Rows
                Dim rowAgregar As DataSetSocios.InfAuditoriaSociosRow = result.NewInfAuditoriaSociosRow()
                ' Date.Parse and Int64.Parse use the current culture, so source values must be in
                ' a format that culture accepts.
                rowAgregar.FechaAuditoria = Date.Parse(dr("FechaAuditoria").ToString())
                rowAgregar.OperacionAuditoria = dr("OperacionAuditoria").ToString()
                rowAgregar.UsuarioAuditoria = dr("UsuarioAuditoria").ToString()
                rowAgregar.TipoDocSocio = dr("TipoDocSocio").ToString()
                rowAgregar.NroDocSocio = Int64.Parse(dr("NroDocSocio").ToString())
                rowAgregar.NombreSocio = dr("NombreSocio").ToString()
                rowAgregar.Sexo = dr("Sexo").ToString()
                rowAgregar.Direccion = dr("Direccion").ToString()
                rowAgregar.IdLocalidad = Integer.Parse(dr("IdLocalidad").ToString())
                rowAgregar.NombreLocalidad = dr("NombreLocalidad").ToString()
                rowAgregar.FechaNacimiento = Date.Parse(dr("FechaNacimiento").ToString())
                rowAgregar.FechaAlta = Date.Parse(dr("FechaAlta").ToString())
                ' FechaBaja is kept as text, so a member with no end date converts without error.
                rowAgregar.FechaBaja = dr("FechaBaja").ToString()
                ' Source and typed columns differ by name here and for IdCategoria, which maps to
                ' IdCategoria1.
                rowAgregar.NombreCategoriaSocio = dr("NombreCategoria").ToString()
                rowAgregar.NombreCobrador = dr("NombreCobrador").ToString()
                rowAgregar.NombreMotivoBaja = dr("NombreMotivoBaja").ToString()
                rowAgregar.Observacion = dr("Observacion").ToString()
                rowAgregar.Telefono = dr("Telefono").ToString()
                rowAgregar.Celular = dr("Celular").ToString()
                rowAgregar.EMail = dr("Email").ToString()
                rowAgregar.IdCategoria1 = Integer.Parse(dr("IdCategoria").ToString())
                result.Rows.Add(rowAgregar)
            Next

            ' This typed table is what the print handler later casts back from the grid.
            Me.dgvDetalle.DataSource = result

            ' The count uses group separators, so 1234 rows show as "1,234 Registros" under a
            ' culture that groups with commas, while the refresh handler writes the count without
            ' formatting.
            Me.tssRegistros.Text = dgvDetalle.RowCount.ToString("#,##0") & " Registros"

        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace, and the Finally block
            ' still restores the cursor.
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Returns an empty table with the category, document and name of a member, ten decimal period
    ''' columns and a balance; no rows are added.
    ''' </summary>
    Private Function CrearDT() As DataTable

        Dim dt As New DataTable

        With dt.Columns
            ' Type.GetType finds these core types by their full names without needing an assembly
            ' name.
            .Add("NombreCategoria", Type.GetType("System.String"))
            .Add("TipoDocSocio", Type.GetType("System.String"))
            .Add("NroDocSocio", Type.GetType("System.Int64"))
            .Add("NombreSocio", Type.GetType("System.String"))
            .Add("Periodo1", Type.GetType("System.Decimal"))
            .Add("Periodo2", Type.GetType("System.Decimal"))
            .Add("Periodo3", Type.GetType("System.Decimal"))
            .Add("Periodo4", Type.GetType("System.Decimal"))
            .Add("Periodo5", Type.GetType("System.Decimal"))
            .Add("Periodo6", Type.GetType("System.Decimal"))
            .Add("Periodo7", Type.GetType("System.Decimal"))
            .Add("Periodo8", Type.GetType("System.Decimal"))
            .Add("Periodo9", Type.GetType("System.Decimal"))
            .Add("Periodo10", Type.GetType("System.Decimal"))
            .Add("Saldo", Type.GetType("System.Decimal"))
        End With

        Return dt
    End Function

End Class
#End Region
