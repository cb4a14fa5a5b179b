' Queries a member audit log over a date range, optionally narrowed to one member and to one kind
' of operation, shows the rows in a grid and can open them in a report viewer. A member is picked
' through two search controls, one by document number and one by name. Picking a row fills the
' document type, number and name, then locks those fields. Consulting runs CargaGrillaDetalle,
' which copies the rows returned by Socios.GetAuditoriaSocios into a typed audit table bound to
' the grid, and printing passes that same bound table to the viewer. F5 and the refresh button
' reset the filters and empty the grid.
Option Strict On

Imports System.Windows.Forms

Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Win
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

Public Class InfTRANSITORIO
    Inherits BaseForm

#Region "Atributos"

    ''' <summary>
    ''' Created in OnLoad and used by both search handlers to prepare their result grids, so it is
    ''' Nothing until the form has loaded.
    ''' </summary>
    Private _publicos As Publicos

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Fills the document-type combo and sets the default member document type only when the combo
    ''' received items. Any error is shown as a message and the form stays open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos()

            _publicos.CargaComboTipoDocumento(cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.SI)
            If cmbTipoDoc.Items.Count > 0 Then
                cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' F5 runs exactly the same path as the refresh button, including its error handling and cursor
    ''' reset.
    ''' </summary>
    Private Sub InfTRANSITORIO_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' RefrescarDatosGrilla empties the bound table, so the counter normally reads "0 Registros"
    ''' afterwards. It is written without the thousands format that CargaGrillaDetalle uses.
    ''' </summary>
    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            tssRegistros.Text = dgvDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImprimir_Click(sender As Object, e As EventArgs) Handles tsbImprimir.Click
        Try
            ' With no rows the method returns silently, so the viewer is never opened on an empty
            ' set.
            If dgvDetalle.RowCount = 0 Then
                Exit Sub
            End If

            Dim _Desenso As String = String.Empty
            Cursor = Cursors.WaitCursor

            If bscNroDoc.Text.Length > 0 And bscSocio.Text.Length > 0 Then
                _Desenso = "Socio: " + cmbTipoDoc.Text + " " + bscNroDoc.Text + " - " + bscSocio.Text
            End If
            If _Desenso.Length > 0 Then
                _Desenso += " - "
            End If
            _Desenso += "Fechas: desde " + dtpDesde.Text + " hasta " + dtpHasta.Text


            ' The cast relies on the grid being bound to the typed table built by
            ' CargaGrillaDetalle. The viewer receives that same table reference, so the report
            ' shows the rows currently in the grid.
            Dim dt = CType(dgvDetalle.DataSource, DataSetSocios.InfAuditoriaSociosDataTable)
            Dim rps As New List(Of ReportParameter)
            rps.Add(New ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))
            ' Arguments are the embedded report definition name, the data source name used by the
            ' report, the table and the parameters, of which there is one: the company name.
            Dim f As New VisorReportes("Brivitia.SiClub.Win.InfAuditoriaSocios.rdlc",
                                        "DataSetSocios_InfAuditoriaSocios", dt, rps, True) _
        With {.Text = Me.Text, .WindowState = FormWindowState.Maximized}
            ' Show opens the viewer without blocking, so further queries can run while it stays
            ' open.
            f.Show()
            Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConsultar.Click
        Try
            ' With the member filter on, one of the two search controls must report a selection.
            ' Typed text without a picked row is rejected, and focus returns to the document
            ' number.
            If chbSocio.Checked And Not bscNroDoc.Selecciono And Not bscSocio.Selecciono Then
                MessageBox.Show("ATENCION: Activo el filtro de Socio, Debe seleccionar uno.", Me.Text,
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscNroDoc.Focus()
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor

            CargaGrillaDetalle()
            ' When rows come back, focus moves to the consult button. With zero rows the cursor is
            ' reset first, so the wait cursor is not shown while the dialog is open.
            If dgvDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text,
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' After a failure, here or in CargaGrillaDetalle, the counter is reset so it does not
            ' show a stale count.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chbSocio_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbSocio.CheckedChanged
        ' The three member fields are enabled or disabled together. Turning the box off resets the
        ' type to the default and blanks number and name, so CargaGrillaDetalle then sends no
        ' document filter.
        cmbTipoDoc.Enabled = chbSocio.Checked
        bscNroDoc.Enabled = chbSocio.Checked
        bscSocio.Enabled = chbSocio.Checked
        If Not chbSocio.Checked Then
            cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
            bscNroDoc.Text = ""
            bscSocio.Text = ""
        Else
            bscNroDoc.Focus()
        End If
    End Sub

    Private Sub bscNroDoc_BuscadorClick() Handles bscNroDoc.BuscadorClick
        Try
            _publicos.PreparaGrillaSocios(bscNroDoc)
            Dim cReglas As New Socios()
            ' -1 is sent when the number box is empty. Text such as " 1234 " is trimmed and parsed
            ' to 1234, and non-numeric text makes Long.Parse throw, which is shown as a message.
            Dim nro As Long = -1
            If bscNroDoc.Text.Trim.Length > 0 Then
                nro = Long.Parse(bscNroDoc.Text.Trim)
            End If
            ' The search uses the currently selected document type, and its result becomes the
            ' data the control offers for selection.
            bscNroDoc.Datos = cReglas.GetFiltradoPorTipoYNroDocumento(cmbTipoDoc.Text, nro, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDoc.BuscadorSeleccion
        Try
            ' A selection event without a row is ignored. Otherwise the row fills and locks the
            ' member fields.
            If e.FilaDevuelta Is Nothing Then Return
            CargarDatosSocio(e.FilaDevuelta)
            btnConsultar.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscSocio_BuscadorClick() Handles bscSocio.BuscadorClick
        Try
            _publicos.PreparaGrillaSocios(bscSocio)

            Dim cReglas As New Socios()
            ' The trimmed name is passed as is, including when it is empty.
            bscSocio.Datos = cReglas.GetPorNombre(bscSocio.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscSocio_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscSocio.BuscadorSeleccion
        Try
            If e.FilaDevuelta Is Nothing Then Return
            CargarDatosSocio(e.FilaDevuelta)
            btnConsultar.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The returned row must have cells named NombreCliente, NroDocCliente and TipoDocCliente, or the
    ''' lookup throws. The fields are then locked. To pick another member, the check box must be
    ''' turned off and back on.
    ''' </summary>
    Private Sub CargarDatosSocio(ByVal dr As DataGridViewRow)
        bscSocio.Text = dr.Cells("NombreCliente").Value.ToString
        bscNroDoc.Text = dr.Cells("NroDocCliente").Value.ToString
        cmbTipoDoc.Text = dr.Cells("TipoDocCliente").Value.ToString

        bscSocio.Enabled = False
        bscNroDoc.Enabled = False
        cmbTipoDoc.Enabled = False
    End Sub

#End Region

#Region "Métodos"
    Private Sub RefrescarDatosGrilla()
        ' Unchecking the box fires CheckedChanged only if it was checked, and that handler blanks
        ' and disables the member fields.
        chbSocio.Checked = False

        dtpDesde.Value = DateTime.Now
        dtpHasta.Value = DateTime.Now
        ' The rows are cleared rather than the data source replaced, so the typed table stays
        ' bound. TryCast yields Nothing before the first query, when there is nothing to clear.
        Dim dtActual As DataTable = TryCast(dgvDetalle.DataSource, DataTable)
        If Not dtActual Is Nothing Then
            dtActual.Rows.Clear()
        End If

    End Sub

    Private Sub CargaGrillaDetalle()

        Dim cReglas = New Socios()
        Dim _TipoDoc As String = String.Empty
        Dim _NroDoc As Int64 = 0
        Dim _Desde As DateTime = DateTime.MinValue
        Dim _Hasta As DateTime = DateTime.MinValue
        Dim _Operacion As String = String.Empty
        Try
            ' The document filter applies only when a type is selected and number text is present.
            ' Otherwise an empty type and 0 are sent.
            If cmbTipoDoc.SelectedIndex >= 0 And bscNroDoc.Text.Length > 0 Then
                _TipoDoc = cmbTipoDoc.Text
                ' This throws on text that is not an integer. The caller reports the error and the
                ' grid is left unchanged.
                _NroDoc = Int64.Parse(bscNroDoc.Text)
            End If
            ' The picker values are passed with their time of day. How the range is bounded is
            ' left to GetAuditoriaSocios.
            _Desde = dtpDesde.Value
            _Hasta = dtpHasta.Value
            _Operacion = "T"
            ' The operation code is T for all, A for additions and B for removals, with M when
            ' none of those options is checked. For example, with optBajas checked and number
            ' "20123456" under the selected type, the call receives that type, 20123456 and "B".
            If optTodas.Checked Then
                _Operacion = "T"
            ElseIf optAltas.Checked Then
                _Operacion = "A"
            ElseIf optBajas.Checked Then
                _Operacion = "B"
            Else
                _Operacion = "M"
            End If
            Dim soloComp As Boolean = optAltas.Checked

            Dim dt As DataTable = cReglas.GetAuditoriaSocios(_Desde, _Hasta, _TipoDoc, _NroDoc, _Operacion)

            ' A new typed table is built on each query and then replaces the grid's data source,
            ' so earlier results are discarded, not merged.
            Dim _dtdata = New DataSetSocios.InfAuditoriaSociosDataTable
            Dim _dtrow As DataSetSocios.InfAuditoriaSociosRow
            ' Each value is read through ToString and parsed again, so a null in FechaAuditoria,
            ' NroDocSocio, IdLocalidad, FechaNacimiento, FechaAlta or IdCategoria1 turns into an
            ' empty string and makes Parse throw. The caller then shows the message and the
            ' grid stays as it was.
            For Each dr As DataRow In dt.Rows
                _dtrow = _dtdata.NewInfAuditoriaSociosRow

                _dtrow.FechaAuditoria = Date.Parse(dr("FechaAuditoria").ToString())
                _dtrow.OperacionAuditoria = dr("OperacionAuditoria").ToString()
                _dtrow.UsuarioAuditoria = dr("UsuarioAuditoria").ToString()
                _dtrow.TipoDocSocio = dr("TipoDocSocio").ToString()
                _dtrow.NroDocSocio = Int64.Parse(dr("NroDocSocio").ToString())
                _dtrow.NombreSocio = dr("NombreSocio").ToString()
                _dtrow.Sexo = dr("Sexo").ToString()
                _dtrow.Direccion = dr("Direccion").ToString()
                _dtrow.IdLocalidad = Int32.Parse(dr("IdLocalidad").ToString())
                _dtrow.NombreLocalidad = dr("NombreLocalidad").ToString()
                _dtrow.FechaNacimiento = Date.Parse(dr("FechaNacimiento").ToString())
                _dtrow.FechaAlta = Date.Parse(dr("FechaAlta").ToString())
                ' FechaBaja is copied as text, unlike the other dates, so an empty value does not
                ' throw here.
                _dtrow.FechaBaja = dr("FechaBaja").ToString()
                ' Some source columns differ from the typed ones: NombreCategoria maps to
                ' NombreCategoriaSocio, Email to EMail and IdCategoria to IdCategoria1.
                _dtrow.NombreCategoriaSocio = dr("NombreCategoria").ToString()
                _dtrow.NombreCobrador = dr("NombreCobrador").ToString()
                _dtrow.NombreMotivoBaja = dr("NombreMotivoBaja").ToString()
                _dtrow.Observacion = dr("Observacion").ToString()
                _dtrow.Telefono = dr("Telefono").ToString()
                _dtrow.Celular = dr("Celular").ToString()
                _dtrow.EMail = dr("Email").ToString()
                _dtrow.IdCategoria1 = Integer.Parse(dr("IdCategoria").ToString())
                _dtdata.Rows.Add(_dtrow)
            Next
            dgvDetalle.DataSource = _dtdata
            ' The count uses the current culture's group separator, so 1234 rows show as "1,234
            ' Registros" under an English culture.
            tssRegistros.Text = dgvDetalle.RowCount.ToString("#,##0") + " Registros"
        Catch ex As Exception
            ' The exception is rethrown unchanged to btnConsultar_Click, which reports it. The
            ' Finally block restores the cursor on both paths.
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
    Private Function CrearDT() As DataTable
        Dim dt As New DataTable()
        With dt.Columns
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

    Private Sub BTNcobranza_Click(sender As Object, e As EventArgs) Handles BTNcobranza.Click

    End Sub

#End Region

End Class
