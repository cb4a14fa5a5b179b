' Runs a tournament administration screen: the user picks a date range, loads the tournaments in
' it into the upper grid, and selecting one loads its participants into the lower grid. Both grids
' carry the keys of the current record: the selected row of dgvTorneos gives the tournament id
' from column "colTIdTorneo", and the active row of dgvTorneosSocios gives the participant key
' (IdTorneo, TipoDocSocio, NroDocSocio), which is always looked up again through the rules
' classes. Toolbar actions add, edit and remove participants through AdministracionTorneosDetalle,
' print a label and save the participant with Pago set, and export or summarise the data. Once
' Pago is true, the participant can no longer be edited or deleted from this screen.
Imports Microsoft.Reporting.WinForms
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Win
Imports Brivitia.Reglas

Public Class AdministracionTorneos

#Region "Eventos y métodos del form"
    ''' <summary>
    ''' The base call comes first so the Load event is raised before the grids and date pickers are
    ''' reset.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.RefrescaDatos()
    End Sub

    ''' <summary>
    ''' Resets the range to today through two days later, for example from the 10th to the 12th.
    ''' Bound tables are emptied rather than unbound, so both grids keep their DataSource.
    ''' </summary>
    Private Sub RefrescaDatos()
        Me.dtpDesde.Value = Date.Now
        Me.dtpHasta.Value = Date.Now.AddDays(2)
        ' Set here as well as in dtpDesde_ValueChanged, because that handler only runs when the
        ' value actually changes.
        Me.dtpHasta.MinDate = Me.dtpDesde.Value

        ' There is no bound table before the first query, so clearing is skipped then.
        If Me.dgvTorneos.DataSource IsNot Nothing Then
            CType(Me.dgvTorneos.DataSource, DataTable).Rows.Clear()
        End If

        If Me.dgvTorneosSocios.DataSource IsNot Nothing Then
            CType(Me.dgvTorneosSocios.DataSource, DataTable).Rows.Clear()
        End If

        Me.btnConsultar.Focus()
    End Sub

    ''' <summary>
    ''' Reads the tournament id from the row of the first selected cell and rebinds the participants
    ''' grid with a new table for that tournament. The participant count shown is the grid's row
    ''' count after rebinding. If the id cell is empty, the parse throws, and the caller's Catch
    ''' shows the error.
    ''' </summary>
    Private Sub RefrescaDatosGrillaSocios()
        Dim idTorneo As Integer = Integer.Parse(Me.dgvTorneos.Rows(Me.dgvTorneos.SelectedCells(0).RowIndex).Cells("colTIdTorneo").Value.ToString())
        Me.dgvTorneosSocios.DataSource = New Torneos().GetSociosPorTorneos(idTorneo)
        Me.tssRegistros.Text = Me.dgvTorneosSocios.Rows.Count.ToString() & " participantes"
    End Sub

    ''' <summary>
    ''' Builds the three-part participant key from the active row and reloads the record from the
    ''' rules layer, so callers test the stored Pago value rather than the grid's copy. Callers
    ''' check ActiveCell for Nothing before calling, since this code reads it without a check.
    ''' </summary>
    Private Function GetTorneoSocioActual() As TorneoSocio
        Dim idTorneo As Integer = Integer.Parse(Me.dgvTorneosSocios.ActiveCell.Row.Cells("IdTorneo").Value.ToString())
        Dim tipoDoc As String = Me.dgvTorneosSocios.ActiveCell.Row.Cells("TipoDocSocio").Value.ToString()
        Dim nroDoc As Long = Long.Parse(Me.dgvTorneosSocios.ActiveCell.Row.Cells("NroDocSocio").Value.ToString())
        Return New TorneosSocios().GetUno(idTorneo, tipoDoc, nroDoc)
    End Function

    ''' <summary>
    ''' Uses the same row lookup as RefrescaDatosGrillaSocios and returns the full Torneo, whose
    ''' Jugadores and participant counts feed the consolidated report.
    ''' </summary>
    Private Function GetTorneoActual() As Torneo
        Dim idTorneo As Integer = Integer.Parse(Me.dgvTorneos.Rows(Me.dgvTorneos.SelectedCells(0).RowIndex).Cells("colTIdTorneo").Value.ToString())
        Return New Torneos().GetUno(idTorneo)
    End Function
#End Region

#Region "Eventos controles del form"
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the end date from going earlier than the start date.
    ''' </summary>
    Private Sub dtpDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDesde.ValueChanged
        Me.dtpHasta.MinDate = Me.dtpDesde.Value
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim reglas As New Torneos()
            ' Replaces the grid's source with the tournaments between the two picked dates. Any
            ' failure is shown as a message, and Finally restores the cursor either way.
            Me.dgvTorneos.DataSource = reglas.GetTorneosEntreFechas(Me.dtpDesde.Value, Me.dtpHasta.Value)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub dgvTorneos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvTorneos.SelectionChanged
        Try
            ' The event can fire with nothing selected, for example while the grid is being
            ' rebound, so the participant reload is skipped then.
            If Me.dgvTorneos.SelectedCells.Count = 0 Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Me.RefrescaDatosGrillaSocios()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Checks tournament capacity, opens the detail dialog for a new participant and, if it was
    ''' accepted, offers to print the label. Printing also sets Pago and saves it, which locks the
    ''' record against later edits and deletes.
    ''' </summary>
    Private Sub tsbSocioAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSocioAlta.Click
        Try
            If Me.dgvTorneos.Rows.Count = 0 Then
                MessageBox.Show("Debe seleccionar un torneo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim registro As New TorneoSocio()
            ' Reads the tournament from the selected row, so a selection is needed even though the
            ' check above only counts rows.
            registro.Torneo = New Torneos().GetUno(Integer.Parse(Me.dgvTorneos.Rows(Me.dgvTorneos.SelectedCells(0).RowIndex).Cells("colTIdTorneo").Value.ToString()))

            ' A MaximoJugadores of 0 means no limit. With a limit of 40, 40 registered players
            ' block the addition, while 39 still allow it.
            If registro.Torneo.MaximoJugadores <> 0 Then
                If registro.Torneo.Jugadores.Count >= registro.Torneo.MaximoJugadores Then
                    MessageBox.Show("No se pueden incorporar mas jugadores al torneo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
            Dim f As New AdministracionTorneosDetalle(registro)
            f.StateForm = StateForm.Newest
            ' Any result other than Cancel counts as a saved participant. The grid is refreshed
            ' whether or not the label is printed.
            If f.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                If MessageBox.Show("¿Desea imprimir la Etiqueta ahora?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Uses the dialog's TorneoSocio, so the label and the Pago update reflect what
                    ' was entered in the dialog.
                    Me.ImprimirRDLC(f.TorneoSocio.Torneo.NombreTorneo, f.TorneoSocio.Socio.NombreSocio, f.TorneoSocio.Handicap, f.TorneoSocio.Socio.Matricula)
                    f.TorneoSocio.Pago = True
                    Call New TorneosSocios().Actualizar(f.TorneoSocio)
                End If
                Me.RefrescaDatosGrillaSocios()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the same three-part key as GetTorneoSocioActual, reloads the stored record, and
    ''' refuses to edit it when its label has already been issued.
    ''' </summary>
    Private Sub tsbSocioModificacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSocioModificacion.Click
        Try
            If Me.dgvTorneosSocios.ActiveCell Is Nothing Then Return
            Dim idTorneo As Integer = Integer.Parse(Me.dgvTorneosSocios.ActiveCell.Row.Cells("IdTorneo").Value.ToString())
            Dim tipoDoc As String = Me.dgvTorneosSocios.ActiveCell.Row.Cells("TipoDocSocio").Value.ToString()
            Dim nroDoc As Long = Long.Parse(Me.dgvTorneosSocios.ActiveCell.Row.Cells("NroDocSocio").Value.ToString())
            Dim registro As New TorneoSocio()
            ' The new TorneoSocio created above is replaced here by the stored record.
            registro = New TorneosSocios().GetUno(idTorneo, tipoDoc, nroDoc)

            If registro.Pago Then
                MessageBox.Show("No se puede modificar los datos de este Jugador porque ya se emitió la etiqueta", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim f As New AdministracionTorneosDetalle(registro)
            f.StateForm = StateForm.Edit
            If f.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                Me.RefrescaDatosGrillaSocios()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation before loading the record. Answering No leaves everything unchanged,
    ''' and a record whose label was already issued is kept.
    ''' </summary>
    Private Sub tsbSocioEliminacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSocioEliminacion.Click
        Try

            If Me.dgvTorneosSocios.ActiveCell IsNot Nothing Then
                If MessageBox.Show("Esta seguro de eliminar el Socio del Torneo?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                Dim registro As New TorneoSocio()
                registro = Me.GetTorneoSocioActual

                If registro.Pago Then
                    MessageBox.Show("No se puede eliminar los datos de este Jugador porque ya se emitió la etiqueta", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                Dim regla As New TorneosSocios()
                regla.Borrar(registro)
                ' The name comes from the record loaded before deletion, which is still held in
                ' memory.
                MessageBox.Show("El Socio " & registro.Socio.NombreSocio & " ha sido eliminado del Torneo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.RefrescaDatosGrillaSocios()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.RefrescaDatos()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub dgvTorneosSocios_DoubleClickCell(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles dgvTorneosSocios.DoubleClickCell
        Try
            If Me.dgvTorneosSocios.ActiveCell IsNot Nothing Then
                ' Routes a double-click through the edit button, so the same Pago check and dialog
                ' flow apply.
                Me.tsbSocioModificacion.PerformClick()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiAExcel.Click
        Try
            ' The default file name comes from the form's Name. The Excel97To2003 format matches
            ' the .xls filter.
            Me.sfdExportar.FileName = Me.Name & ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"
            ' Export only proceeds when the dialog is confirmed and the chosen name is not blank.
            ' Only the participants grid is exported.
            If Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then
                Me.UltraGridExcelExporter1.Export(Me.dgvTorneosSocios, Me.sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiAPDF.Click
        Try

            Me.sfdExportar.FileName = Me.Name & ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"
            ' PDF counterpart of the Excel export, using the same save dialog and the same
            ' participants grid.
            If Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then
                Me.UltraGridDocumentExporter1.Export(Me.dgvTorneosSocios, Me.sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub AdministracionTorneos_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F5 goes through the refresh button, so it resets the screen exactly as the toolbar
        ' button does.
        If e.KeyCode = Keys.F5 Then
            Me.tsbRefrescar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Prints or reprints the active participant's label and always saves Pago as true. The warning
    ''' and grid refresh happen only on the first print, detected from the Pago value captured
    ''' before printing.
    ''' </summary>
    Private Sub tsbEmitirEtiqueta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEmitirEtiqueta.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The wait cursor is already set at this point, but Finally restores it even on this
            ' early exit.
            If Me.dgvTorneosSocios.ActiveCell Is Nothing Then Exit Sub
            Dim registro As New TorneoSocio()
            registro = Me.GetTorneoSocioActual
            Dim estaba As Boolean = registro.Pago

            ImprimirRDLC(registro.Torneo.NombreTorneo, registro.Socio.NombreSocio, registro.Handicap, registro.Socio.Matricula)
            registro.Pago = True
            Call New TorneosSocios().Actualizar(registro)

            If estaba = False Then
                MessageBox.Show("No se va a poder modificar mas el registro de este Jugador.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.RefrescaDatosGrillaSocios()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sends the label's five values as string report parameters. The handicap and matricula
    ''' numbers are formatted with ToString, and Fecha is the current date and time in the current
    ''' culture's format.
    ''' </summary>
    Private Sub ImprimirRDLC(ByVal nombreTorneo As String, ByVal nombreSocio As String, ByVal handicap As Integer, ByVal matricula As Integer)
        Dim parametros As New List(Of ReportParameter)
        parametros.Add(New ReportParameter("Torneo", nombreTorneo))
        parametros.Add(New ReportParameter("Participante", nombreSocio))
        parametros.Add(New ReportParameter("HCP", handicap.ToString()))
        parametros.Add(New ReportParameter("Matricula", matricula.ToString()))
        parametros.Add(New ReportParameter("Fecha", DateTime.Now.ToString()))

        Dim imprimir As New Imprimir()
        ' The report is named by its resource path and printed on the printer from
        ' Publicos.ImpresoraEtiquetas.
        imprimir.Run("Brivitia.SiClub.Win.Etiqueta100x35.rdlc", parametros, True, Publicos.ImpresoraEtiquetas, 1S)

    End Sub

    ''' <summary>
    ''' Builds the consolidated report for the selected tournament: player totals come from the
    ''' Torneo object, the amount collected is summed from its participant rows, and two summary
    ''' tables are passed as report data sets.
    ''' </summary>
    Private Sub tsbConsolidadoPorTorneo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbConsolidadoPorTorneo.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If Me.dgvTorneos.SelectedCells.Count = 0 Then Exit Sub

            Dim parametros As New List(Of ReportParameter)
            Dim torneo As New Torneo()
            torneo = Me.GetTorneoActual
            Dim regla As New TorneosSocios()
            Dim dtJugadores As DataTable = regla.GetPorTorneo(torneo.IdTorneo)
            Dim importeTotal As Decimal = 0

            For Each row As DataRow In dtJugadores.Rows
                ' Adds up MontoAbonado row by row. For example, payments of 100, 150 and 0 give a
                ' Cobrado of 250.
                importeTotal = importeTotal + Decimal.Parse(row.Item("MontoAbonado").ToString())
            Next

            Dim dtTorneosPorHandicap As DataTable = regla.GetMontoPorHandicap(torneo.IdTorneo)
            Dim dtTorneosPorCategoria As DataTable = regla.GetMontoPorCategoria(torneo.IdTorneo)

            parametros.Add(New ReportParameter("Torneo", torneo.NombreTorneo))
            parametros.Add(New ReportParameter("CantidadJugadores", torneo.Jugadores.Count.ToString()))
            parametros.Add(New ReportParameter("CantidadSocios", torneo.CantidadJugadoresSocios.ToString()))
            parametros.Add(New ReportParameter("CantidadNOSocios", torneo.CantidadJugadoresNOSocios.ToString()))
            parametros.Add(New ReportParameter("Cobrado", importeTotal.ToString()))

            ' The data set names passed here pair each table with a data set of the same name in
            ' ConsolidadoPorTorneo.rdlc.
            Dim f As New VisorReportes("Brivitia.SiClub.Win.ConsolidadoPorTorneo.rdlc", "dsTorneos_TorneosPorHandicap", dtTorneosPorHandicap, "dsTorneos_TorneosPorCategoria", dtTorneosPorCategoria, parametros, True)
            f.Text = Me.Text
            f.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the golfer detail form for a new, empty Socio. Its result is not checked, and neither
    ''' grid is refreshed afterwards.
    ''' </summary>
    Private Sub tsbNuevoGolfista_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbNuevoGolfista.Click
        Try
            Dim registro As New Socio()
            Dim f As New SociosGolfDetalle(registro)
            f.StateForm = StateForm.Newest
            f.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
