' Lets the user query access records by a date range plus optional filters (vehicle plate,
' visitor, owner, gate, access type), shows the results in an UltraGrid, and prints or exports
' them. OnLoad creates the shared Publicos helper, sets the range to today, fills the combos and
' applies any saved grid layout. Each optional filter is a checkbox that enables and clears its
' controls. Lookup controls fetch candidate rows on BuscadorClick, and on BuscadorSeleccion they
' copy the chosen row into the fields and lock them. btnConsultar checks the active lookup filters
' and then calls CargaGrillaDetalle to bind the query result, while refresh resets every filter
' and empties the grid.
Imports Infragistics.Win.UltraWinGrid
Imports System.IO

Namespace Brivitia.SiCAP.Win
    Public Class InformeAccesosPersonas
        Inherits Brivitia.Win.BaseForm

        ''' <summary>
        ''' Created in OnLoad and used by every lookup handler to set up its grid and by OnLoad to
        ''' fill the combos, so those handlers assume OnLoad has already run.
        ''' </summary>
        Dim _publicos As Publicos

#Region " METODOS DE FORMULARIO "


        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            MyBase.OnLoad(e)
            Try
                _publicos = New Publicos
                dtpDesde.Value = DateTime.Today
                ' The end is set to 23:59:59 so a range starting at today 00:00:00 covers the
                ' whole day.
                dtpHasta.Value = DateTime.Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
                _publicos.CargaComboTipoDocumento(cmbTipoDocPersona)
                _publicos.CargaComboPorterias(cmbPorteria)
                ' Clearing the selection means no gate is chosen until chbPorteria is checked; the
                ' same applies to the access type combo below.
                cmbPorteria.SelectedIndex = -1
                _publicos.CargaComboTiposAccesos(cmbTipoAcceso)
                cmbTipoAcceso.SelectedIndex = -1

                ' Runs after the combos are filled; when no saved layout file exists the grid
                ' keeps its design-time layout.
                LeerPreferencias()

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' F5 gives the same result as the refresh button by calling its handler directly.
        ''' </summary>
        Private Sub ConsultarAccesos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
            If e.KeyCode = Keys.F5 Then
                tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
            End If
        End Sub

        Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
            Try
                Me.Cursor = Cursors.WaitCursor
                RefrescarDatosGrilla()
                ' RefrescarDatosGrilla has just emptied the bound table, so this normally shows "0
                ' Registros".
                tssRegistros.Text = ugDetalle.Rows.Count.ToString + " Registros"

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End Sub

        Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
            Me.Close()
        End Sub

#End Region

#Region " METODOS DE CONTROLES "

        ''' <summary>
        ''' Snaps the range to the whole month of the current Desde value, dropping its time. A
        ''' Desde on day 17 of a 30-day month becomes day 1 at 00:00:00, and Hasta becomes one
        ''' second before the first of the next month, day 30 at 23:59:59. Unchecking leaves the
        ''' dates as they are and only re-enables the pickers.
        ''' </summary>
        Private Sub chkMesCompleto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMesCompleto.CheckedChanged
            Try

                If chkMesCompleto.Checked Then
                    Dim dtFecha As New DateTime(dtpDesde.Value.Year, dtpDesde.Value.Month, 1)
                    dtpDesde.Value = dtFecha
                    dtpHasta.Value = dtpDesde.Value.AddMonths(1).AddSeconds(-1)
                End If
                dtpDesde.Enabled = Not chkMesCompleto.Checked
                dtpHasta.Enabled = Not chkMesCompleto.Checked

            Catch ex As Exception
                ' Unchecking raises this handler again with Checked False, which only re-enables
                ' the pickers.
                chkMesCompleto.Checked = False
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
            Try
                ' Only the first active filter that has no selection is reported. For visitor and
                ' owner, a selection made through either the number lookup or the name lookup is
                ' enough.
                If chbPatente.Checked And Not bscPatente.Selecciono Then
                    MessageBox.Show("ATENCION: NO seleccionó un Vehiculo aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bscPatente.Focus()
                    Exit Sub
                ElseIf chbVisitante.Checked And Not bscNroDocPersona.Selecciono And Not bscPersonaNombre.Selecciono Then
                    MessageBox.Show("ATENCION: NO seleccionó un Visitante aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bscNroDocPersona.Focus()
                    Exit Sub
                ElseIf chbPropietario.Checked And Not bscNroDocPropietario.Selecciono And Not bscPropietarioNombre.Selecciono Then
                    MessageBox.Show("ATENCION: NO seleccionó un Propietario aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bscNroDocPropietario.Focus()
                    Exit Sub
                End If
                ' The wait cursor stays on while the query runs. CargaGrillaDetalle also resets
                ' the cursor in its own Finally block.
                Me.Cursor = Cursors.WaitCursor
                CargaGrillaDetalle()
                If ugDetalle.Rows.Count > 0 Then
                    btnConsultar.Focus()
                Else
                    ' The cursor is reset before the message box so the box is not shown under a
                    ' wait cursor.
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                ' CargaGrillaDetalle has already emptied the grid before rethrowing, so the
                ' counter is set to match.
                tssRegistros.Text = "0 Registros"
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End Sub

        Private Sub dgvDetalle_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
            If e.ColumnIndex = 0 And Not e.RowIndex = -1 Then
            End If
        End Sub

        ''' <summary>
        ''' Setting Enabled from the checkbox also unlocks a plate that CargarDatosVehiculo locked.
        ''' Unchecking and checking again is the way to choose another vehicle.
        ''' </summary>
        Private Sub chbPatente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPatente.CheckedChanged
            bscPatente.Enabled = chbPatente.Checked
            bscPatente.Text = String.Empty
            txtMarcaVehiculo.Text = String.Empty
            txtModeloVehiculo.Text = String.Empty
            bscPatente.Focus()
        End Sub

        ''' <summary>
        ''' Sets up the lookup's grid columns first, then fills it with the vehicles found for the
        ''' trimmed plate text.
        ''' </summary>
        Private Sub bscPatente_BuscadorClick() Handles bscPatente.BuscadorClick
            Try
                _publicos.PreparaGrillaVehiculos(bscPatente)
                Dim reglas As New Brivitia.SiCAP.Reglas.Vehiculos
                bscPatente.Datos = reglas.GetPorPatente(bscPatente.Text.Trim)

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        Private Sub bsPatente_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPatente.BuscadorSeleccion
            Try
                ' A null row means the user closed the lookup without choosing. The fields are
                ' then left as they are.
                If e.FilaDevuelta IsNot Nothing Then
                    Me.CargarDatosVehiculo(e.FilaDevuelta)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' Checking the box selects the first gate when the list has any. Unchecking clears the
        ''' selection, so the gate is neither sent to the query nor printed.
        ''' </summary>
        Private Sub chbPorteria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPorteria.CheckedChanged
            cmbPorteria.Enabled = chbPorteria.Checked
            If Not chbPorteria.Checked Then
                cmbPorteria.SelectedIndex = -1
            Else
                If cmbPorteria.Items.Count > 0 Then
                    cmbPorteria.SelectedIndex = 0
                End If
            End If
            cmbPorteria.Focus()
        End Sub

        Private Sub chbTipoAcceso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTipoAcceso.CheckedChanged
            Try
                cmbTipoAcceso.Enabled = chbTipoAcceso.Checked
                If Not chbTipoAcceso.Checked Then
                    cmbTipoAcceso.SelectedIndex = -1
                Else
                    If cmbTipoAcceso.Items.Count > 0 Then
                        cmbTipoAcceso.SelectedIndex = 0
                    End If
                End If
                cmbTipoAcceso.Focus()

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' Enabling the visitor filter sets the default document type from
        ''' Publicos.TipoDocumentoPersona, which the number lookup needs as its SelectedValue.
        ''' Setting Enabled also unlocks controls that CargarDatosPersona locked.
        ''' </summary>
        Private Sub chbVisitante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbVisitante.CheckedChanged
            cmbTipoDocPersona.Enabled = chbVisitante.Checked
            bscNroDocPersona.Enabled = chbVisitante.Checked
            bscPersonaNombre.Enabled = chbVisitante.Checked
            If chbVisitante.Checked Then
                cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
            Else
                cmbTipoDocPersona.SelectedIndex = -1
            End If
            bscNroDocPersona.Text = String.Empty
            bscPersonaNombre.Text = String.Empty
            bscNroDocPersona.Focus()
        End Sub

        Private Sub chbPropietario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPropietario.CheckedChanged
            bscNroDocPropietario.Enabled = chbPropietario.Checked
            bscPropietarioNombre.Enabled = chbPropietario.Checked
            bscNroDocPropietario.Text = String.Empty
            bscPropietarioNombre.Text = String.Empty
            bscNroDocPropietario.Focus()
        End Sub

        ''' <summary>
        ''' With an empty number field the search runs with -1. Text that is not a whole number
        ''' makes Long.Parse throw, and the message box below shows that error.
        ''' </summary>
        Private Sub bscNroDocPropietario_BuscadorClick() Handles bscNroDocPropietario.BuscadorClick
            Try
                Dim nroDoc As Long = -1
                ' The owner number lookup queries Brivitia.Reglas.Clientes, while the owner name
                ' lookup queries SiCAP Personas restricted to "PROPIETARIO".
                Dim reglas As New Brivitia.Reglas.Clientes

                _publicos.PreparaGrillaPersonas2(bscNroDocPropietario)
                If bscNroDocPropietario.Text.ToString = "" Then
                Else
                    nroDoc = Long.Parse(bscNroDocPropietario.Text.Trim)
                End If
                bscNroDocPropietario.Datos = reglas.GetFiltradoPorCodigoTodos(nroDoc, False)

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' The number lookup and the name lookup both go through CargarDatosPropietario, so either
        ''' one leaves the same filled and locked state.
        ''' </summary>
        Private Sub bscNroDocPropietario_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPropietario.BuscadorSeleccion
            Try
                If e.FilaDevuelta IsNot Nothing Then
                    Me.CargarDatosPropietario(e.FilaDevuelta)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        Private Sub bscPropietarioNombre_BuscadorClick() Handles bscPropietarioNombre.BuscadorClick
            Try
                _publicos.PreparaGrillaPersonas(bscPropietarioNombre)
                Dim reglas As New Brivitia.SiCAP.Reglas.Personas
                ' The name search is limited to people with the "PROPIETARIO" access kind.
                bscPropietarioNombre.Datos = reglas.GetPorNombreAcceso(bscPropietarioNombre.Text.Trim, "PROPIETARIO")

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        Private Sub bscPropietarioNombre_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPropietarioNombre.BuscadorSeleccion
            Try
                If e.FilaDevuelta IsNot Nothing Then
                    Me.CargarDatosPropietario(e.FilaDevuelta)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' With no rows there is nothing to preview, so the handler returns without a message.
        ''' </summary>
        Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
            Try
                If ugDetalle.Rows.Count = 0 Then
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor

                ' The subtitle lists the active filters, each separated by "  /  ". Gate and
                ' access type are tested through their combo's Enabled state, which their checkbox
                ' handlers keep equal to the checkbox.
                Dim sSubTitulos As String = "Filtros: Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text
                If chbPatente.Checked Then
                    sSubTitulos += "  /  Patente: " + bscPatente.Text.Trim()
                End If
                If chbVisitante.Checked Then
                    sSubTitulos += "  /  Visitante: " + cmbTipoDocPersona.Text + " " + bscNroDocPersona.Text.Trim() + " - " + bscPersonaNombre.Text.Trim()
                End If
                If chbPropietario.Checked Then
                    sSubTitulos += "  /  Propietario: " + bscNroDocPropietario.Text.Trim() + " - " + bscPropietarioNombre.Text.Trim()
                End If
                If cmbPorteria.Enabled Then
                    sSubTitulos &= "  /  Porteria: " + cmbPorteria.Text
                End If
                If cmbTipoAcceso.Enabled Then
                    sSubTitulos &= "  /  Tipo Acceso: " + cmbTipoAcceso.Text
                End If
                ' The header stacks the company name, the form caption and the filter line,
                ' separated by blank lines.
                Dim title As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & _
                                      Me.Text & Environment.NewLine & Environment.NewLine & _
                                      sSubTitulos

                ' Each click creates a new preview dialog, passing the form's components container
                ' to its constructor.
                Dim _previewDialog As New Infragistics.Win.Printing.UltraPrintPreviewDialog(components)
                _previewDialog.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
                _previewDialog.Name = "UltraPrintPreviewDialog1"
                _previewDialog.Document = UltraGridPrintDocument1
                _previewDialog.Name = Me.Text
                UltraGridPrintDocument1.Header.TextCenter = title
                UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
                ' Margins are in hundredths of an inch, so the sides and top get 0.2 inch and the
                ' bottom gets 0.4 inch.
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
                UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
                ' Reads the current user's branch name, so a logged-in user with a branch must be
                ' set when printing.
                UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " + Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
                UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")

                ' The preview opens modelessly as a child of the same MDI parent, so the report
                ' form stays usable.
                _previewDialog.MdiParent = Me.MdiParent
                _previewDialog.Show()
                _previewDialog.Focus()


            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End Sub

        Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
            Try
                ' The suggested file name comes from the form's Name. The Excel97To2003 format
                ' matches the .xls filter.
                sfdExportar.FileName = Me.Name & ".xls"
                sfdExportar.Filter = "Archivos excel|*.xls"
                If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                    Me.UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
            Try
                ' Uses the same save dialog as the Excel export, switching its default name and
                ' filter to PDF.
                sfdExportar.FileName = Me.Name & ".pdf"
                sfdExportar.Filter = "Archivos pdf|*.pdf"
                If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                    Me.UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' Runs before each page is printed, so the right footer shows that page's own number.
        ''' </summary>
        Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As System.Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
            UltraGridPrintDocument1.Footer.TextRight = "Página: " + UltraGridPrintDocument1.PageNumber.ToString()
        End Sub

        Private Sub tsbPreferencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreferencias.Click
            Try
                ' The preferences dialog gets the grid itself and is shown modally. The Using
                ' block disposes it once it closes.
                Using frm As New Preferencias(Me.ugDetalle, True)
                    frm.ShowDialog()
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' The number search sends the document type's SelectedValue. If no type is selected, that
        ''' ToString call throws and the error is shown below. An empty number is sent as -1.
        ''' </summary>
        Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
            Try
                Dim nro As Long = -1
                Dim reglasPersonas As New SiCAP.Reglas.Personas
                _publicos.PreparaGrillaPersonas2(bscNroDocPersona)
                If bscNroDocPersona.Text.ToString = "" Then
                Else
                    nro = Long.Parse(bscNroDocPersona.Text.Trim)
                End If

                ' Unlike the owner lookup, this search is filtered by the selected document type.
                bscNroDocPersona.Datos = reglasPersonas.GetFiltradoPorTipoYNroDocumento(cmbTipoDocPersona.SelectedValue.ToString, nro, True)

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        Private Sub bscNroDocPersona_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
            Try
                If e.FilaDevuelta IsNot Nothing Then
                    Me.CargarDatosPersona(e.FilaDevuelta)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
            Try
                _publicos.PreparaGrillaPersonas(bscPersonaNombre)
                Dim reglasPerosnas As New SiCAP.Reglas.Personas
                ' The visitor name search covers people by name only, without the document type.
                bscPersonaNombre.Datos = reglasPerosnas.GetPorNombre(bscPersonaNombre.Text.Trim)

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
            Try
                If e.FilaDevuelta IsNot Nothing Then
                    Me.CargarDatosPersona(e.FilaDevuelta)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub


#End Region

#Region "METODOS PRIVADOS"


        ''' <summary>
        ''' Reads the NroDocPersona and NombrePersona columns, so the rows from both owner lookups
        ''' must carry them. Both fields are locked until chbPropietario is toggled.
        ''' </summary>
        Private Sub CargarDatosPropietario(ByVal dr As DataGridViewRow)
            bscNroDocPropietario.Text = dr.Cells("NroDocPersona").Value.ToString
            bscNroDocPropietario.Enabled = False
            bscPropietarioNombre.Text = dr.Cells("NombrePersona").Value.ToString
            bscPropietarioNombre.Enabled = False
        End Sub

        ''' <summary>
        ''' Only the plate lookup is locked. Brand and model are plain display fields filled from
        ''' the chosen row.
        ''' </summary>
        Private Sub CargarDatosVehiculo(ByVal dr As DataGridViewRow)
            bscPatente.Text = dr.Cells("PatenteVehiculo").Value.ToString
            bscPatente.Enabled = False
            txtMarcaVehiculo.Text = dr.Cells("NombreMarcaVehiculo").Value.ToString
            txtModeloVehiculo.Text = dr.Cells("NombreModeloVehiculo").Value.ToString
        End Sub

        ''' <summary>
        ''' Unchecking each filter checkbox fires its CheckedChanged handler, which clears and
        ''' disables that filter's controls. Clearing chkMesCompleto re-enables the date pickers.
        ''' </summary>
        Private Sub RefrescarDatosGrilla()
            chkMesCompleto.Checked = False
            dtpDesde.Value = DateTime.Today
            dtpHasta.Value = DateTime.Today.AddHours(23).AddMinutes(59).AddSeconds(59)

            chbPatente.Checked = False
            chbVisitante.Checked = False
            chbPropietario.Checked = False
            chbPorteria.Checked = False
            chbTipoAcceso.Checked = False

            ' Only the rows are removed. The bound DataTable and its columns stay, so the grid
            ' layout is kept.
            If ugDetalle.DataSource IsNot Nothing Then
                CType(ugDetalle.DataSource, DataTable).Rows.Clear()
            End If
        End Sub

        ''' <summary>
        ''' Builds the query parameters from the filters that are checked. Unchecked filters are
        ''' passed as an empty string or 0.
        ''' </summary>
        Private Sub CargaGrillaDetalle()
            Dim reglasAccesos As New SiCAP.Reglas.IngresosEgresos()
            Dim porteria As String = String.Empty
            Dim patente As String = String.Empty
            Dim tipoAcceso As String = String.Empty
            Dim tipoDocumentoPersona As String = String.Empty
            Dim nroDocumentoPersona As Long = 0
            Dim nroDocumentoPropietario As Long = 0

            Try
                If chbPatente.Checked Then
                    patente = bscPatente.Text
                End If
                ' The number is parsed from the field text. btnConsultar only gets here after a
                ' visitor was chosen in one of the two lookups, and both fill this field.
                If chbVisitante.Checked Then
                    tipoDocumentoPersona = cmbTipoDocPersona.Text
                    nroDocumentoPersona = Long.Parse(bscNroDocPersona.Text)
                End If
                If chbPropietario.Checked Then
                    nroDocumentoPropietario = Long.Parse(bscNroDocPropietario.Text)
                End If
                ' Gate and access type send the combo's SelectedValue, while the document type
                ' sends the combo's display text.
                If chbPorteria.Checked Then
                    porteria = cmbPorteria.SelectedValue.ToString()
                End If
                If chbTipoAcceso.Checked Then
                    tipoAcceso = cmbTipoAcceso.SelectedValue.ToString()
                End If
                ' The raw Value of both pickers is used, so the time parts set in OnLoad,
                ' RefrescarDatosGrilla or the full-month option bound the range.
                Dim dt As DataTable = reglasAccesos.GetPorRangoFechas(dtpDesde.Value, dtpHasta.Value, False, patente, porteria, tipoAcceso, tipoDocumentoPersona, nroDocumentoPersona, nroDocumentoPropietario)
                ugDetalle.DataSource = dt
                ' The counter is updated here, and btnConsultar uses the same row count to decide
                ' between focusing and the no-results message.
                tssRegistros.Text = ugDetalle.Rows.Count.ToString + " Registros"

            Catch ex As Exception
                ' Errors are passed on to the caller, which reports them. The grid is emptied
                ' first so rows from an earlier query are not left shown.
                If ugDetalle.DataSource IsNot Nothing Then
                    CType(ugDetalle.DataSource, DataTable).Rows.Clear()
                End If
                Throw
            Finally
                Me.Cursor = Cursors.Default
            End Try

        End Sub

        ''' <summary>
        ''' The layout file name is the form's Name followed by "Grid.xml", a relative path resolved
        ''' from the process's current directory. A load error is shown but does not stop the form
        ''' from opening.
        ''' </summary>
        Protected Overridable Sub LeerPreferencias()
            Try
                Dim preferencesFilePath As String = ugDetalle.FindForm().Name & "Grid.xml"
                If File.Exists(preferencesFilePath) Then
                    ugDetalle.DisplayLayout.LoadFromXml(preferencesFilePath)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End Sub

        ''' <summary>
        ''' Reads the TipoDocPersona, NroDocPersona and NombrePersona columns. Every visitor field,
        ''' the document type included, is locked until chbVisitante is toggled.
        ''' </summary>
        Private Sub CargarDatosPersona(ByVal dr As DataGridViewRow)
            cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString
            cmbTipoDocPersona.Enabled = False
            bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString
            bscNroDocPersona.Enabled = False
            bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString
            bscPersonaNombre.Enabled = False
        End Sub

#End Region

    End Class
End Namespace
