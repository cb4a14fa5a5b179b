' Query form for browsing records by tax type (TipoImpuesto) and locality. For most types the user
' also picks a data set from cmbArchivos, such as "Titulares" or "Deudas". OnLoad fills the
' selection combos, and then, through the type combo's change handler, builds cmbArchivos; the
' index chosen in cmbArchivos in turn enables or disables the payment filter group. The Consultar
' button runs CargaGrillaDetalle, which picks one of the Reglas queries, binds the returned
' DataTable to the ugDetalle Infragistics grid, adds sum summaries and applies one column layout,
' all chosen from the same type and data-set selection. The grid can be previewed for printing or
' exported to .xls or .pdf, and Refrescar (or F5) resets the filters and empties the bound table.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports Brivitia.Dominios.Entidades
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.Dominios.Reglas

Namespace Brivitia.Dominios.Win
Public Class ConsultarArchivos
    ''' <summary>
    ''' Created in OnLoad and used there only to fill cmbTipoCuenta and cmbLocalidades, so the items
    ''' and values of both combos come from Publicos.
    ''' </summary>
    Private _publicos As Brivitia.Dominios.Win.Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Starts True so that cmbTipoCuenta_SelectedIndexChanged, raised while OnLoad fills
    ''' cmbTipoCuenta, only clears cmbArchivos and skips the TipoImpuesto lookup. OnLoad sets it to
    ''' False once the combos are filled, and nothing sets it back.
    ''' </summary>
    Private _estaCargando As Boolean = True
    ''' <summary>
    ''' The order of steps matters. The loading flag must still be True while cmbTipoCuenta is
    ''' filled, and it must be False before the combo's SelectedIndex is set at the end, so that
    ''' this last assignment is the one that builds cmbArchivos for the default type.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Brivitia.Dominios.Win.Publicos()
            _publicos.CargaComboTipoImpuesto(Me.cmbTipoCuenta)
            _publicos.CargaComboMunicipiosParaCuentas(Me.cmbLocalidades)
            ' CargaGrillaDetalle passes the selected entry's text, not its index, to the debt
            ' queries, so renaming one of these entries changes the value those queries receive.
            cmbPago.Items.Insert(0, "TODOS")
            cmbPago.Items.Insert(1, "SI")
            cmbPago.Items.Insert(2, "NO")
            Me.cmbPago.SelectedIndex = 0
            tssRegistros.Text = ""
            _estaCargando = False
            ' Index 2 is the third item Publicos loaded. Setting it raises SelectedIndexChanged
            ' only if the combo was not already on that index; with the flag now False, the
            ' handler fills cmbArchivos and shows or hides it for that type.
            Me.cmbTipoCuenta.SelectedIndex = 2
        Catch ex As Exception
            ' A failure while loading is shown as an informational message and the form stays
            ' open. If it happens before _estaCargando is cleared, the flag stays True and the
            ' type combo's handler keeps skipping its work for the life of the form.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' F5 reuses the Refrescar button's click path through PerformClick, so the wait cursor and
    ''' error handling of tsbRefrescar_Click apply to the key as well.
    ''' </summary>
    Private Sub ClientesRecepDebitosAutomaticos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then tsbRefrescar.PerformClick()
    End Sub
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            ' The cursor is restored in Finally, so it returns to normal even when
            ' RefrescarDatosGrilla throws.
            Me.Cursor = Cursors.WaitCursor
            Me.RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Sets the header, footer and margins of UltraGridPrintDocument1 on every call and then opens
    ''' it in the preview dialog, so a change to the form caption shows up in the next preview.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click


        Try
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            ' The leading Environment.NewLine pushes the form caption one line down inside the
            ' header area.
            UltraGridPrintDocument1.Header.TextCenter = Environment.NewLine + Me.Text
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' PageSettings margins are in hundredths of an inch, so 5 on each side is 0.05 inch,
            ' with 0.14 inch at the top and 0.08 inch at the bottom.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 5
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 5
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 14
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 8
            ' The footer shows today's date as a two-digit day, a two-digit month and a four-digit
            ' year; "/" in a custom .NET format is replaced by the current culture's date
            ' separator.
            UltraGridPrintDocument1.Footer.TextCenter = "Fecha: " & DateTime.Today.ToString("dd/MM/yyyy")
            ' ShowDialog blocks until the preview is closed; no print call is made outside it.
            UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Exports ugDetalle to a file the user chooses. The suggested name is the form's Name plus
    ''' .xls, and the Excel 97-2003 workbook format matches that extension.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            ' The export runs only when the dialog returns OK and the chosen path is not blank
            ' after trimming; cancelling writes nothing.
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Excel export, but through UltraGridDocumentExporter1 writing PDF.
    ''' sfdExportar is shared by both handlers, so each one resets its FileName and Filter before
    ''' showing it.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                UltraGridDocumentExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passing True makes expanding and collapsing recurse into child rows, which here are the
    ''' group-by rows created when the user drags headers into the group-by area.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

   
    ''' <summary>
    ''' Runs the query under a wait cursor, then enables chkExpandAll, which RefrescarDatosGrilla
    ''' disables again.
    ''' </summary>
    Private Sub btnConsultar_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.CargaGrillaDetalle()
            chkExpandAll.Enabled = True

            ' CargaGrillaDetalle catches and reports its own errors, so this check still runs
            ' after a failed query and counts whatever rows the grid holds at that point, which
            ' may be those of an earlier query.
            If Me.ugDetalle.Rows.Count() = 0 Then
                ' The cursor is reset before the message box, so the wait cursor is not shown
                ' while the user reads the message; Finally resets it again in every case.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Raised when a data source is bound to the grid, which CargaGrillaDetalle does on every
    ''' query, so these view settings are reapplied to each new table.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        ' Puts a 6-pixel raised separator below the column headers, using the RGB background set
        ' on the next line.
        e.Layout.Override.SpecialRowSeparator = SpecialRowSeparator.Headers
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        ' SingleBand shows only the top-level table, and OutlookGroupBy adds the group-by box.
        ' Grouping there produces the group rows that the summaries' GroupByRowsFooter area and
        ' chkExpandAll act on.
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    End Sub

    ''' <summary>
    ''' Rebuilds cmbArchivos for the chosen type, starting each time from an empty list. Entry 1 is
    ''' "Deudas" in every list built here, and cmbArchivos_SelectedIndexChanged, CargaGrillaDetalle
    ''' and the layout selection all test for index 1.
    ''' </summary>
    Private Sub cmbTipoCuenta_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTipoCuenta.SelectedIndexChanged


        Try
            ' The list is cleared even while loading, so cmbArchivos stays empty until the first
            ' selection made after the flag is cleared.
            Me.cmbArchivos.Items.Clear()

            
            If _estaCargando = False Then
                ' The combo's value is the type id. If no item is selected, SelectedValue is
                ' Nothing, and calling ToString on it throws into the Catch below.
                Dim tipoImpuesto As TipoImpuesto = (New TiposImpuestos()).GetUno(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString))
                If cmbTipoCuenta.SelectedIndex <> -1 Then


                    ' Type id 1 gets three entries. The third, "Informe-Fecha", has no layout of
                    ' its own in ConfigurarColumnasDeGrilla, and CargaGrillaDetalle loads it with
                    ' the debt query because its text is not "Titulares".
                    If Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString) = 1 Then

                        'Agregamos los combos Cuenta y Deuda
                        Me.cmbArchivos.Items.Clear()
                        Me.cmbArchivos.Items.Insert(0, "Titulares")
                        Me.cmbArchivos.Items.Insert(1, "Deudas")
                        Me.cmbArchivos.Items.Insert(2, "Informe-Fecha")
                        ' Selecting entry 0 raises cmbArchivos_SelectedIndexChanged, which
                        ' disables the payment group until entry 1 is chosen.
                        Me.cmbArchivos.SelectedIndex = 0
                        Me.cmbArchivos.Visible = True
                        Me.lblArchivo.Visible = True

                    ElseIf Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString) = 2 Then
                        ' Type id 2 has a single data set, so the chooser and its label are
                        ' hidden, and the list stays empty from the Clear above.
                        Me.cmbArchivos.Visible = False
                        Me.lblArchivo.Visible = False

                    ElseIf Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString) = 3 Or tipoImpuesto.CartaGenerica Then
                        'Agregamos los combos Cuenta y Deuda
                        Me.cmbArchivos.Items.Clear()
                        ' Id 3, or any type flagged CartaGenerica, gets the same first two entries
                        ' as id 1. Because this is an ElseIf, ids 1 and 2 never reach this branch,
                        ' even when the flag is set.
                        Me.cmbArchivos.Items.Insert(0, "Titulares")
                        Me.cmbArchivos.Items.Insert(1, "Deudas")
                        Me.cmbArchivos.SelectedIndex = 0
                        Me.cmbArchivos.Visible = True
                        Me.lblArchivo.Visible = True

                    End If

                    ' This test is separate from the chain above. A generic type that also matched
                    ' a branch there gets "Cuentas" and "Deudas" inserted at the front, pushing
                    ' the earlier entries down; for any other generic type the list holds just
                    ' these two entries.
                    If tipoImpuesto.EsGenerico Then
                        'Agregamos los combos Cuenta y Deuda
                        Me.cmbArchivos.Items.Insert(0, "Cuentas")
                        Me.cmbArchivos.Items.Insert(1, "Deudas")
                        Me.cmbArchivos.SelectedIndex = 0
                        Me.cmbArchivos.Visible = True
                        Me.lblArchivo.Visible = True

                        Me.lblArchivo.Visible = True

                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses one column layout from the type id, its CartaGenerica and EsGenerico flags and the
    ''' cmbArchivos index, testing them in the same order as CargaGrillaDetalle so that the layout
    ''' matches the loaded table. It reads the type again from the combo, so it has to run while the
    ''' combos still hold the selection that produced the bound table.
    ''' </summary>
    Private Sub ConfigurarColumnasDeGrilla()
        Dim tipoImpuesto As TipoImpuesto = (New TiposImpuestos()).GetUno(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString))

        If tipoImpuesto.IdTipoImpuesto = 1 Then
            ' For id 1 only entries 0 and 1 have a layout. With "Informe-Fecha" at index 2 no
            ' method runs, and every column keeps the state the binding gave it.
            If Me.cmbArchivos.SelectedIndex = 0 Then
                ArmaFormatoGrillaParaTitulares()
            ElseIf Me.cmbArchivos.SelectedIndex = 1 Then
                ArmaFormatoGrillaParaDeudas()
            End If
        ElseIf tipoImpuesto.IdTipoImpuesto = 2 Then
            ArmaFormatoGrillaParaInmobiliario()
        ElseIf tipoImpuesto.IdTipoImpuesto = 3 Or tipoImpuesto.CartaGenerica Then
            ' For id 3 or CartaGenerica, entry 0 gets the accounts layout and any other index gets
            ' the periods layout. A type with both CartaGenerica and EsGenerico stops here and
            ' never reaches the generic layouts.
            If Me.cmbArchivos.SelectedIndex = 0 Then
                ArmaFormatoGrillaParaCuentas()
            Else
                ArmaFormatoGrillaParaPeriodos()
            End If
        ElseIf tipoImpuesto.EsGenerico Then
            ' For generic types, entry 0 gets the generic accounts layout and any other entry gets
            ' the layout for the ConsultarDeudasGenericas table.
            If Me.cmbArchivos.SelectedIndex = 0 Then
                ArmaFormatoGrillaParaCuentasGenericas()
            Else
                ArmaFormatoGrillaParaPeriodosGenericos()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accounts layout for generic types. Like the other Arma methods, it first hides every column
    ''' of band 0 and then unhides and orders a fixed set, so any column the query returns but this
    ''' list does not name stays hidden. Every key named here must exist in the bound table, because
    ''' columns are looked up by key.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaCuentasGenericas()
        'Establecemos el format de las columnas
        Dim enumerador As ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator()
        ' Hides each column of band 0 in turn, so every layout starts from the same hidden state
        ' whatever the previous query showed.
        While enumerador.MoveNext
            enumerador.Current.Hidden = True
        End While

        With Me.ugDetalle.DisplayLayout.Bands(0)

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 100
            ' VisiblePosition values 1 to 16 lay out the shown columns from left to right in the
            ' order they are written below.
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("NomCatastral").Hidden = False
            .Columns("NomCatastral").Header.Caption = "Nom. Catastral"
            .Columns("NomCatastral").Width = 100
            .Columns("NomCatastral").Header.VisiblePosition = 2

            .Columns("NroDoc").Hidden = False
            .Columns("NroDoc").Header.Caption = "DNI"
            .Columns("NroDoc").Width = 100
            .Columns("NroDoc").Header.VisiblePosition = 3

            .Columns("Nombre").Hidden = False
            .Columns("Nombre").Header.Caption = "Titular"
            .Columns("Nombre").Width = 250
            .Columns("Nombre").Header.VisiblePosition = 4

            .Columns("Calle").Hidden = False
            .Columns("Calle").Header.Caption = "Domicilio"
            .Columns("Calle").Width = 200
            .Columns("Calle").Header.VisiblePosition = 5

            .Columns("CP").Hidden = False
            .Columns("CP").Header.Caption = "CP"
            .Columns("CP").Width = 60
            .Columns("CP").Header.VisiblePosition = 6

            .Columns("Localidad").Hidden = False
            .Columns("Localidad").Header.Caption = "Localidad"
            .Columns("Localidad").Width = 150
            .Columns("Localidad").Header.VisiblePosition = 7

            .Columns("Calle2").Hidden = False
            .Columns("Calle2").Header.Caption = "Domicilio Envio"
            .Columns("Calle2").Width = 150
            .Columns("Calle2").Header.VisiblePosition = 8

            .Columns("CP2").Hidden = False
            .Columns("CP2").Header.Caption = "CP Envio"
            .Columns("CP2").Width = 60
            .Columns("CP2").Header.VisiblePosition = 9

            ' Localidad2 reuses the caption "Localidad", so two headers read the same. They are
            ' told apart by position: 7 sits next to "Domicilio" and 10 next to "Domicilio Envio".
            .Columns("Localidad2").Hidden = False
            .Columns("Localidad2").Header.Caption = "Localidad"
            .Columns("Localidad2").Width = 100
            .Columns("Localidad2").Header.VisiblePosition = 10

            .Columns("Telefono").Hidden = False
            .Columns("Telefono").Header.Caption = "Telefono 1"
            .Columns("Telefono").Width = 100
            .Columns("Telefono").Header.VisiblePosition = 11

            .Columns("Telefono2").Hidden = False
            .Columns("Telefono2").Header.Caption = "Telefono 2"
            .Columns("Telefono2").Width = 100
            .Columns("Telefono2").Header.VisiblePosition = 12

            .Columns("CorreoElectronico").Hidden = False
            .Columns("CorreoElectronico").Header.Caption = "Correo Electronico"
            .Columns("CorreoElectronico").Width = 200
            .Columns("CorreoElectronico").Header.VisiblePosition = 13

            .Columns("Tipo").Hidden = False
            .Columns("Tipo").Header.Caption = "Tipo"
            .Columns("Tipo").Width = 100
            .Columns("Tipo").Header.VisiblePosition = 14
            ' Filtering on Tipo defaults to the Equals operator; row filtering itself is switched
            ' on in CargarColumnasASumar.
            .Columns("Tipo").FilterOperatorDefaultValue = FilterOperatorDefaultValue.Equals

            .Columns("Observacion1").Hidden = False
            .Columns("Observacion1").Header.Caption = "Observacion 1"
            .Columns("Observacion1").Width = 100
            .Columns("Observacion1").Header.VisiblePosition = 15


            .Columns("Observacion2").Hidden = False
            .Columns("Observacion2").Header.Caption = "Observacion 2"
            .Columns("Observacion2").Width = 100
            .Columns("Observacion2").Header.VisiblePosition = 16
        End With
    End Sub

    ''' <summary>
    ''' Resets the filters and empties the grid without running another query.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        ' Index 0 is the first locality Publicos loaded. If the combo has no items, setting 0
        ' throws into the caller's Catch.
        Me.cmbLocalidades.SelectedIndex = 0
        ' Returning to index 2 re-runs cmbTipoCuenta_SelectedIndexChanged only if the type had
        ' been changed, which rebuilds cmbArchivos and selects its entry 0. If the type was
        ' already at index 2, cmbArchivos keeps its current entry.
        Me.cmbTipoCuenta.SelectedIndex = 2


        Me.chkExpandAll.Enabled = False
        ' Clearing the rows of the bound DataTable keeps its columns, so the current layout and
        ' summaries stay on an empty grid. Before the first query DataSource is Nothing and this
        ' step is skipped. The cast expects the DataTable that CargaGrillaDetalle binds.
        If Not Me.ugDetalle.DataSource Is Nothing Then
            CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the totals for the current selection: filtering is allowed, earlier summaries are
    ''' removed, and sum summaries are added for the amount columns of the chosen data set. Each
    ''' summary key reuses its column name, and each column named must exist in the table just
    ''' bound, so this method runs after CargaGrillaDetalle sets the DataSource.
    ''' </summary>
    Private Sub CargarColumnasASumar()

        Dim tipoImpuesto As TipoImpuesto = (New TiposImpuestos()).GetUno(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString))

        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        ' Removing earlier summaries first keeps the totals of a previous query, possibly on
        ' columns the new table lacks, from carrying over, and avoids adding a second summary with
        ' the same key.
        Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Clear()
        ' The combined flags show each total both in the footer of every group-by row and at the
        ' bottom of the grid, so grouping by a column yields per-group subtotals as well as the
        ' overall total.
        Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.Bottom
        If tipoImpuesto.IdTipoImpuesto = 1 Then
            ' Only the debt entry (index 1) gets totals here, on Importe1 and ImporteCobrado. The
            ' "Titulares" and "Informe-Fecha" entries of id 1 get no totals.
            If Me.cmbArchivos.SelectedIndex = 1 Then
                Dim columnaImporte As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("Importe1")
                Dim sumaImporte As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Importe1", SummaryType.Sum, columnaImporte)
                ' N2 shows two decimals with the current culture's group separator, e.g. 1234.5
                ' appears as 1,234.50 under an English culture.
                sumaImporte.DisplayFormat = "{0:N2}"
                sumaImporte.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                Dim columnaCobrado As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteCobrado")
                Dim sumaCobrado As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteCobrado", SummaryType.Sum, columnaCobrado)
                sumaCobrado.DisplayFormat = "{0:N2}"
                sumaCobrado.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If
        ElseIf tipoImpuesto.IdTipoImpuesto = 2 Then
            ' Id 2 has a single data set, so Deuda is always totalled, whatever cmbArchivos holds;
            ' for this type cmbArchivos is empty and hidden.
            Dim columnaDeuda As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("Deuda")
            Dim sumaDeuda As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Deuda", SummaryType.Sum, columnaDeuda)
            sumaDeuda.DisplayFormat = "{0:N2}"
            sumaDeuda.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        ElseIf tipoImpuesto.IdTipoImpuesto = 3 Or tipoImpuesto.CartaGenerica Then
            ' Id 3 or CartaGenerica totals only Importe1, the single amount column of
            ' ArmaFormatoGrillaParaPeriodos.
            If Me.cmbArchivos.SelectedIndex = 1 Then
                Dim columnaImporte As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("Importe1")
                Dim sumaImporte As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Importe1", SummaryType.Sum, columnaImporte)
                sumaImporte.DisplayFormat = "{0:N2}"
                sumaImporte.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If
        ElseIf tipoImpuesto.EsGenerico Then
            ' Generic debts total both Importe and ImporteActual, the two amount columns shown by
            ' ArmaFormatoGrillaParaPeriodosGenericos.
            If Me.cmbArchivos.SelectedIndex = 1 Then
                Dim columnaImporte As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("Importe")
                Dim sumaImporte As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Importe", SummaryType.Sum, columnaImporte)
                sumaImporte.DisplayFormat = "{0:N2}"
                sumaImporte.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                Dim columnaActual As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteActual")
                Dim sumaActual As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteActual", SummaryType.Sum, columnaActual)
                sumaActual.DisplayFormat = "{0:N2}"
                sumaActual.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If
        End If

        ' The caption is set on every call, even when no summary was added above.
        Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"

    End Sub


    ''' <summary>
    ''' Runs the query that matches the current selection, binds its DataTable to ugDetalle, adds
    ''' the totals, applies the column layout and shows the row count in the status strip. An error
    ''' in any step is shown in a message box, and the grid keeps the last table that was bound.
    ''' </summary>
    Private Sub CargaGrillaDetalle()

        Try
            Dim cuentas As New Reglas.Cuentas
            Dim deudas As New Reglas.Deudas
            Dim deudasGenericas As New Reglas.DeudasGenericas
            Dim inmobiliario As New Reglas.Inmobiliario
            Dim dtgrilla As New DataTable
            ' Assigning Nothing to a Date gives DateTime.MinValue, so when the date filter is off,
            ' the debt queries receive that value for both bounds.
            Dim fechaD As DateTime = Nothing
            Dim fechaH As DateTime = Nothing
            ' The picker values are taken as they stand, time of day included; when chbFechaPago
            ' is unchecked they are not read at all.
            If chbFechaPago.Checked = True Then
                fechaD = dtpFechaPagoDesde.Value
                fechaH = dtpFechaPagoHasta.Value
            End If

            ' Fetched once for the flag tests below; the type id itself is parsed again from the
            ' combo for each comparison and call.
            Dim tipoImpuesto As TipoImpuesto = (New TiposImpuestos()).GetUno(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString))

            If Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString) = 1 Then
                ' Id 1 chooses by the entry's text. Only "Titulares" runs the account query, so
                ' both "Deudas" and "Informe-Fecha" run ConsultarDeudas with the payment filter
                ' values.
                If Me.cmbArchivos.Text = "Titulares" Then
                    dtgrilla = cuentas.ConsultarCuentas(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), 0, "")
                Else
                    dtgrilla = deudas.ConsultarDeudas(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), Me.cmbPago.Text, fechaD, fechaH)

                End If

            ElseIf Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString) = 2 Then
                ' Id 2 ignores cmbArchivos and the payment filters; its table is the one
                ' ArmaFormatoGrillaParaInmobiliario lays out and whose Deuda column is totalled.
                dtgrilla = inmobiliario.ConsultarInmobiliario( _
                                                        Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), _
                                                        Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), _
                                                        0, _
                                                        "")
            ElseIf Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString) = 3 Or tipoImpuesto.EsGenerico Or tipoImpuesto.CartaGenerica Then
                ' Id 3 and the flagged types choose by index, so entry 0 runs the account query
                ' whether its label is "Titulares" or "Cuentas".
                If Me.cmbArchivos.SelectedIndex = 0 Then
                    dtgrilla = cuentas.ConsultarCuentas(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), 0, "")
                Else

                    ' The id 3 and CartaGenerica test comes first, so a type with both flags gets
                    ' ConsultarDeudas, in the same order ConfigurarColumnasDeGrilla and
                    ' CargarColumnasASumar use.
                    If Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString) = 3 Or tipoImpuesto.CartaGenerica Then
                        dtgrilla = deudas.ConsultarDeudas(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), Me.cmbPago.Text, fechaD, fechaH)
                    Else
                        ' Reaching this Else means the type is neither id 3 nor CartaGenerica, so
                        ' the outer condition guarantees that EsGenerico is True here.
                        If tipoImpuesto.EsGenerico Then
                            dtgrilla = deudasGenericas.ConsultarDeudasGenericas(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), Me.cmbPago.Text, fechaD, fechaH)
                        End If
                    End If


                End If
            End If


            ' A type that matches no branch leaves dtgrilla as the new empty DataTable, so the
            ' grid shows no columns and no rows. Binding raises InitializeLayout before the
            ' summaries and layout below are applied.
            Me.ugDetalle.DataSource = dtgrilla

            ' Summaries are added before the layout is applied. Both methods read cmbTipoCuenta
            ' and cmbArchivos again, so they follow the same selection as the query only because
            ' nothing changes the combos in between.
            CargarColumnasASumar()
            Me.ConfigurarColumnasDeGrilla()


            ' For example, a query returning 25 rows sets the status text to "25 Registros".
            tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Resetting the cursor here returns it to normal before btnConsultar_Click shows its
            ' no-rows message.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Accounts layout for id 3 and CartaGenerica types. Only Cuenta and Nombre get fixed positions
    ''' (1 and 2); the other shown columns keep the positions the grid gave them, and Localidad2
    ''' keeps its default width.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaCuentas()
        'Establecemos el format de las columnas
        Dim enumerador As ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While enumerador.MoveNext
            enumerador.Current.Hidden = True
        End While

        With Me.ugDetalle.DisplayLayout.Bands(0)

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 60
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("Nombre").Hidden = False
            .Columns("Nombre").Header.Caption = "Titular"
            .Columns("Nombre").Width = 250
            .Columns("Nombre").Header.VisiblePosition = 2

            .Columns("Calle").Hidden = False
            .Columns("Calle").Header.Caption = "Domicilio Propiedad"
            .Columns("Calle").Width = 200

            .Columns("Localidad").Hidden = False
            .Columns("Localidad").Header.Caption = "Localidad Propiedad"
            .Columns("Localidad").Width = 200

            .Columns("NomCatastral").Hidden = False
            .Columns("NomCatastral").Header.Caption = "Nom. Catastral"
            .Columns("NomCatastral").Width = 100

            .Columns("Calle2").Hidden = False
            .Columns("Calle2").Header.Caption = "Domicilio Envío"
            .Columns("Calle2").Width = 200

            .Columns("Localidad2").Hidden = False
            .Columns("Localidad2").Header.Caption = "Localidad Envío"

        End With

    End Sub

    ''' <summary>
    ''' Periods layout for the debts of id 3 and CartaGenerica types. Unlike the other layouts it
    ''' centres Cuenta, and Importe1 gets no VisiblePosition, so it keeps the position the grid gave
    ''' it.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaPeriodos()
        'Establecemos el format de las columnas 
        Dim enumerador As ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While enumerador.MoveNext
            enumerador.Current.Hidden = True
        End While

        With Me.ugDetalle.DisplayLayout.Bands(0)

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").Width = 100
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("Periodo").Hidden = False
            .Columns("Periodo").Header.Caption = "Período"
            .Columns("Periodo").Width = 100
            .Columns("Periodo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Periodo").Header.VisiblePosition = 2

            .Columns("Importe1").Hidden = False
            .Columns("Importe1").Header.Caption = "Importe"
            ' Format "N2" shows two decimals, matching the {0:N2} format of the total set in
            ' CargarColumnasASumar.
            .Columns("Importe1").Format = "N2"
            .Columns("Importe1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe1").Width = 100

        End With

    End Sub

    ''' <summary>
    ''' Periods layout for generic debts. It shows both Importe and ImporteActual, the two columns
    ''' CargarColumnasASumar totals in this case, plus the Observaciones text.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaPeriodosGenericos()
        'Establecemos el format de las columnas 
        Dim enumerador As ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While enumerador.MoveNext
            enumerador.Current.Hidden = True
        End While

        With Me.ugDetalle.DisplayLayout.Bands(0)

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 60
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("Periodo").Hidden = False
            .Columns("Periodo").Header.Caption = "Período"
            .Columns("Periodo").Width = 100
            .Columns("Periodo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Periodo").Header.VisiblePosition = 2

            .Columns("Importe").Hidden = False
            .Columns("Importe").Header.Caption = "Importe"
            .Columns("Importe").Format = "N2"
            .Columns("Importe").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe").Width = 100

            .Columns("ImporteActual").Hidden = False
            .Columns("ImporteActual").Header.Caption = "Importe Actual"
            .Columns("ImporteActual").Format = "N2"
            .Columns("ImporteActual").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("ImporteActual").Width = 100

            .Columns("Observaciones").Hidden = False
            .Columns("Observaciones").Header.Caption = "Observaciones"
            .Columns("Observaciones").Width = 200
        End With

    End Sub


    ''' <summary>
    ''' Holders layout for the "Titulares" entry of id 1. Positions 1 to 9 pin Cuenta, Nombre,
    ''' Seccion, TipoSepultura, Numero, Fila, FEntrega, FVigencia and Vigente; every other column
    ''' shown here keeps the grid's order.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaTitulares()
        'Establecemos el format de las columnas 
        Dim enumerador As ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While enumerador.MoveNext
            enumerador.Current.Hidden = True
        End While


        With Me.ugDetalle.DisplayLayout.Bands(0)

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 60
            .Columns("Cuenta").Header.VisiblePosition = 1

            ' Doc and NroDoc get no VisiblePosition, so they keep the place the grid assigned them
            ' even though they are written after Cuenta.
            .Columns("Doc").Hidden = False
            .Columns("Doc").Header.Caption = "Doc."
            .Columns("Doc").Width = 50

            .Columns("NroDoc").Hidden = False
            .Columns("NroDoc").Header.Caption = "Nro. Doc."
            .Columns("NroDoc").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("NroDoc").Width = 70

            .Columns("Nombre").Hidden = False
            .Columns("Nombre").Width = 200
            .Columns("Nombre").Header.VisiblePosition = 2

            .Columns("Telefono").Hidden = False
            .Columns("Telefono").Width = 100

            .Columns("Calle").Hidden = False
            .Columns("Calle").Width = 130

            .Columns("Nro").Hidden = False
            .Columns("Nro").Width = 50
            .Columns("Nro").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("Bis").Hidden = False
            .Columns("Bis").Width = 40

            .Columns("Piso").Hidden = False
            .Columns("Piso").Width = 45

            .Columns("Dp").Hidden = False
            .Columns("Dp").Header.Caption = "Depto."
            .Columns("Dp").Width = 50

            .Columns("Mnbl").Hidden = False
            .Columns("Mnbl").Header.Caption = "MonoBl."
            .Columns("Mnbl").Width = 50

            .Columns("CP").Hidden = False
            .Columns("CP").Header.Caption = "C.P."
            .Columns("CP").Width = 50

            .Columns("Localidad").Hidden = False
            .Columns("Localidad").Header.Caption = "Localidad"

            .Columns("Seccion").Hidden = False
            .Columns("Seccion").Header.Caption = "Secc."
            .Columns("Seccion").Width = 45
            .Columns("Seccion").Header.VisiblePosition = 3

            .Columns("TipoSepultura").Hidden = False
            .Columns("TipoSepultura").Header.Caption = "Tipo Sepultura"
            .Columns("TipoSepultura").Width = 100
            .Columns("TipoSepultura").Header.VisiblePosition = 4

            .Columns("Numero").Hidden = False
            .Columns("Numero").Header.Caption = "Nro. Sep."
            .Columns("Numero").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Numero").Width = 50
            .Columns("Numero").Header.VisiblePosition = 5

            .Columns("Fila").Hidden = False
            .Columns("Fila").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Fila").Width = 50
            .Columns("Fila").Header.VisiblePosition = 6

            ' FEntrega and FVigencia use the custom dd/MM/yyyy format, so their separator also
            ' follows the current culture.
            .Columns("FEntrega").Hidden = False
            .Columns("FEntrega").Width = 80
            .Columns("FEntrega").Header.Caption = "Entrega"
            .Columns("FEntrega").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("FEntrega").Format = "dd/MM/yyyy"
            .Columns("FEntrega").Header.VisiblePosition = 7

            .Columns("FVigencia").Hidden = False
            .Columns("FVigencia").Width = 80
            .Columns("FVigencia").Header.Caption = "Vigencia"
            .Columns("FVigencia").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("FVigencia").Format = "dd/MM/yyyy"
            .Columns("FVigencia").Header.VisiblePosition = 8

            .Columns("Vigente").Hidden = False
            .Columns("Vigente").Width = 70
            .Columns("Vigente").Header.VisiblePosition = 9

            ' Titular2 and the columns from Doc2 to Localidad2 get captions ending in
            ' "Responsable" or "Resp.", which sets them apart from the columns of the same base
            ' name without the 2 suffix.
            .Columns("Titular2").Hidden = False
            .Columns("Titular2").Header.Caption = "Responsable"
            .Columns("Titular2").Width = 200

            .Columns("TipoTelefono").Hidden = False
            .Columns("TipoTelefono").Header.Caption = "Tipo Telefono"

            .Columns("TipoTelefono2").Hidden = False
            .Columns("TipoTelefono2").Header.Caption = "Tipo Telefono 2"

            .Columns("Telefono2").Hidden = False
            .Columns("Telefono2").Header.Caption = "Telefono 2"

            .Columns("CorreoElectronico").Hidden = False
            .Columns("CorreoElectronico").Header.Caption = "Mail"
            .Columns("CorreoElectronico").Width = 80

            .Columns("Doc2").Hidden = False
            .Columns("Doc2").Header.Caption = "Doc. Resp."
            .Columns("Doc2").Width = 50

            .Columns("NroDoc2").Hidden = False
            .Columns("NroDoc2").Header.Caption = "Nro.Doc. Resp."
            .Columns("NroDoc2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("NroDoc2").Width = 70

            .Columns("Calle2").Hidden = False
            .Columns("Calle2").Header.Caption = "Calle Resp."
            .Columns("Calle2").Width = 130

            .Columns("Nro2").Hidden = False
            .Columns("Nro2").Header.Caption = "Nro Resp."
            .Columns("Nro2").Width = 50
            .Columns("Nro2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("Bis2").Hidden = False
            .Columns("Bis2").Header.Caption = "Bis Resp."
            .Columns("Bis2").Width = 40

            .Columns("Piso2").Hidden = False
            .Columns("Piso2").Header.Caption = "Piso Resp."
            .Columns("Piso2").Width = 45

            .Columns("Dp2").Hidden = False
            .Columns("Dp2").Header.Caption = "DP Resp."
            .Columns("Dp2").Width = 50

            .Columns("Mnbl2").Hidden = False
            .Columns("Mnbl2").Header.Caption = "Mnbl Resp."
            .Columns("Mnbl2").Width = 50

            .Columns("CP2").Hidden = False
            .Columns("CP2").Header.Caption = "CP Resp."
            .Columns("CP2").Width = 50

            .Columns("Localidad2").Hidden = False
            .Columns("Localidad2").Header.Caption = "Localidad Resp."

        End With

    End Sub
  
    ''' <summary>
    ''' Debts layout for id 1. After Cuenta, Periodo, FechaPago and ImporteCobrado at positions 1 to
    ''' 4, it shows twelve pairs of an update date and an amount. Pair N takes positions 4 + 2N and
    ''' 5 + 2N, e.g. Actualizacion1 and Importe1 at 6 and 7, and Actualizacion12 and Importe12 at 28
    ''' and 29; no column is given position 5.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaDeudas()
        'Establecemos el format de las columnas 
        Dim enumerador As ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While enumerador.MoveNext
            enumerador.Current.Hidden = True
        End While

        With Me.ugDetalle.DisplayLayout.Bands(0)

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 60
            .Columns("Cuenta").Header.VisiblePosition = 1


            .Columns("Periodo").Hidden = False
            .Columns("Periodo").Width = 90
            .Columns("Periodo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Periodo").Header.VisiblePosition = 2


            .Columns("FechaPago").Hidden = False
            .Columns("FechaPago").Width = 100
            .Columns("FechaPago").Header.Caption = "Fecha Pago"
            .Columns("FechaPago").Format = "dd/MM/yyyy"
            .Columns("FechaPago").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("FechaPago").Header.VisiblePosition = 3

            ' ImporteCobrado and Importe1 are the two columns CargarColumnasASumar totals for this
            ' data set.
            .Columns("ImporteCobrado").Hidden = False
            .Columns("ImporteCobrado").Width = 100
            .Columns("ImporteCobrado").Header.Caption = "Importe Pago"
            .Columns("ImporteCobrado").Format = "N2"
            .Columns("ImporteCobrado").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("ImporteCobrado").Header.VisiblePosition = 4

            .Columns("Actualizacion1").Hidden = False
            .Columns("Actualizacion1").Width = 80
            .Columns("Actualizacion1").Header.Caption = "Actualiz."
            .Columns("Actualizacion1").Format = "dd/MM/yyyy"
            .Columns("Actualizacion1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion1").Header.VisiblePosition = 6

            .Columns("Importe1").Hidden = False
            .Columns("Importe1").Width = 75
            .Columns("Importe1").Header.Caption = "Importe"
            .Columns("Importe1").Format = "N2"
            .Columns("Importe1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe1").Header.VisiblePosition = 7

            .Columns("Actualizacion2").Hidden = False
            .Columns("Actualizacion2").Width = 80
            .Columns("Actualizacion2").Header.Caption = "Actualiz. 2"
            .Columns("Actualizacion2").Format = "dd/MM/yyyy"
            .Columns("Actualizacion2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion2").Header.VisiblePosition = 8

            .Columns("Importe2").Hidden = False
            .Columns("Importe2").Width = 75
            .Columns("Importe2").Header.Caption = "Importe 2"
            .Columns("Importe2").Format = "N2"
            .Columns("Importe2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe2").Header.VisiblePosition = 9

            .Columns("ACtualizacion3").Hidden = False
            .Columns("Actualizacion3").Width = 80
            .Columns("Actualizacion3").Header.Caption = "Actualiz. 3"
            .Columns("Actualizacion3").Format = "dd/MM/yyyy"
            .Columns("Actualizacion3").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion3").Header.VisiblePosition = 10

            .Columns("Importe3").Hidden = False
            .Columns("Importe3").Width = 75
            .Columns("Importe3").Header.Caption = "Importe 3"
            .Columns("Importe3").Format = "N2"
            .Columns("Importe3").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe3").Header.VisiblePosition = 11

            .Columns("Actualizacion4").Hidden = False
            .Columns("Actualizacion4").Width = 80
            .Columns("Actualizacion4").Header.Caption = "Actualiz. 4"
            .Columns("Actualizacion4").Format = "dd/MM/yyyy"
            .Columns("Actualizacion4").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion4").Header.VisiblePosition = 12

            .Columns("Importe4").Hidden = False
            .Columns("Importe4").Width = 75
            .Columns("Importe4").Header.Caption = "Importe 4"
            .Columns("Importe4").Format = "N2"
            .Columns("Importe4").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe4").Header.VisiblePosition = 13

            .Columns("Actualizacion5").Hidden = False
            .Columns("Actualizacion5").Width = 80
            .Columns("Actualizacion5").Header.Caption = "Actualiz. 5"
            .Columns("Actualizacion5").Format = "dd/MM/yyyy"
            .Columns("Actualizacion5").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion5").Header.VisiblePosition = 14

            .Columns("Importe5").Hidden = False
            .Columns("Importe5").Width = 75
            .Columns("Importe5").Header.Caption = "Importe 5"
            .Columns("Importe5").Format = "N2"
            .Columns("Importe5").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe5").Header.VisiblePosition = 15


            .Columns("Actualizacion6").Hidden = False
            .Columns("Actualizacion6").Width = 80
            .Columns("Actualizacion6").Header.Caption = "Actualiz. 6"
            .Columns("Actualizacion6").Format = "dd/MM/yyyy"
            .Columns("Actualizacion6").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion6").Header.VisiblePosition = 16

            .Columns("Importe6").Hidden = False
            .Columns("Importe6").Width = 75
            .Columns("Importe6").Header.Caption = "Importe 6"
            .Columns("Importe6").Format = "N2"
            .Columns("Importe6").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe6").Header.VisiblePosition = 17

            .Columns("Actualizacion7").Hidden = False
            .Columns("Actualizacion7").Width = 80
            .Columns("Actualizacion7").Header.Caption = "Actualiz. 7"
            .Columns("Actualizacion7").Format = "dd/MM/yyyy"
            .Columns("Actualizacion7").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion7").Header.VisiblePosition = 18

            .Columns("Importe7").Hidden = False
            .Columns("Importe7").Width = 75
            .Columns("Importe7").Header.Caption = "Importe 7"
            .Columns("Importe7").Format = "N2"
            .Columns("Importe7").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe7").Header.VisiblePosition = 19

            .Columns("Actualizacion8").Hidden = False
            .Columns("Actualizacion8").Width = 80
            .Columns("Actualizacion8").Header.Caption = "Actualiz. 8"
            .Columns("Actualizacion8").Format = "dd/MM/yyyy"
            .Columns("Actualizacion8").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion8").Header.VisiblePosition = 20

            .Columns("Importe8").Hidden = False
            .Columns("Importe8").Width = 75
            .Columns("Importe8").Header.Caption = "Importe 8"
            .Columns("Importe8").Format = "N2"
            .Columns("Importe8").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe8").Header.VisiblePosition = 21

            .Columns("Actualizacion9").Hidden = False
            .Columns("Actualizacion9").Width = 80
            .Columns("Actualizacion9").Header.Caption = "Actualiz. 9"
            .Columns("Actualizacion9").Format = "dd/MM/yyyy"
            .Columns("Actualizacion9").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion9").Header.VisiblePosition = 22

            .Columns("Importe9").Hidden = False
            .Columns("Importe9").Width = 75
            .Columns("Importe9").Header.Caption = "Importe 9"
            .Columns("Importe9").Format = "N2"
            .Columns("Importe9").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe9").Header.VisiblePosition = 23


            .Columns("Actualizacion10").Hidden = False
            .Columns("Actualizacion10").Width = 85
            .Columns("Actualizacion10").Header.Caption = "Actualiz. 10"
            .Columns("Actualizacion10").Format = "dd/MM/yyyy"
            .Columns("Actualizacion10").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion10").Header.VisiblePosition = 24

            .Columns("Importe10").Hidden = False
            .Columns("Importe10").Width = 80
            .Columns("Importe10").Header.Caption = "Importe 10"
            .Columns("Importe10").Format = "N2"
            .Columns("Importe10").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe10").Header.VisiblePosition = 25

            .Columns("Actualizacion11").Hidden = False
            .Columns("Actualizacion11").Width = 85
            .Columns("Actualizacion11").Header.Caption = "Actualiz. 11"
            .Columns("Actualizacion11").Format = "dd/MM/yyyy"
            .Columns("Actualizacion11").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion11").Header.VisiblePosition = 26

            .Columns("Importe11").Hidden = False
            .Columns("Importe11").Width = 80
            .Columns("Importe11").Header.Caption = "Importe 11"
            .Columns("Importe11").Format = "N2"
            .Columns("Importe11").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe11").Header.VisiblePosition = 27

            .Columns("Actualizacion12").Hidden = False
            .Columns("Actualizacion12").Width = 85
            .Columns("Actualizacion12").Header.Caption = "Actualiz. 12"
            .Columns("Actualizacion12").Format = "dd/MM/yyyy"
            .Columns("Actualizacion12").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion12").Header.VisiblePosition = 28

            .Columns("Importe12").Hidden = False
            .Columns("Importe12").Width = 80
            .Columns("Importe12").Header.Caption = "Importe 12"
            .Columns("Importe12").Format = "N2"
            .Columns("Importe12").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe12").Header.VisiblePosition = 29

        End With

    End Sub

    ''' <summary>
    ''' Layout for id 2. Partida, Contribuyente, DomicilioPostal and Deuda are pinned to positions 1
    ''' to 4, with Deuda formatted like its total; the other shown columns keep the grid's order.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaInmobiliario()

        'Establecemos el format de las columnas 
        Dim enumerador As ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While enumerador.MoveNext
            enumerador.Current.Hidden = True
        End While

        With Me.ugDetalle.DisplayLayout.Bands(0)

            .Columns("Partida").Hidden = False
            .Columns("Partida").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Partida").Width = 120
            .Columns("Partida").Header.VisiblePosition = 1
            ' Partida is the only column in this layout that allows editing, and it is drawn with
            ' the URL style, so its cells can be activated and appear as links.
            .Columns("Partida").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .Columns("Partida").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.URL

            .Columns("Contribuyente").Hidden = False
            .Columns("Contribuyente").Width = 200
            .Columns("Contribuyente").Header.VisiblePosition = 2

            .Columns("DomicilioPostal").Hidden = False
            .Columns("DomicilioPostal").Header.Caption = "Domicilio Postal"
            .Columns("DomicilioPostal").Width = 200
            .Columns("DomicilioPostal").Header.VisiblePosition = 3


            .Columns("Deuda").Hidden = False
            .Columns("Deuda").Width = 100
            .Columns("Deuda").Header.Caption = "Deuda"
            .Columns("Deuda").Format = "N2"
            .Columns("Deuda").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Deuda").Header.VisiblePosition = 4

            .Columns("CodigoPostal").Hidden = False
            .Columns("CodigoPostal").Header.Caption = "C.P."
            .Columns("CodigoPostal").Width = 70

            .Columns("Localidad").Hidden = False
            .Columns("Localidad").Header.Caption = "Localidad"
            .Columns("Localidad").Width = 150

          
            .Columns("Provincia").Hidden = False
            .Columns("Provincia").Header.Caption = "Provincia"

          
            .Columns("Ubicacion").Hidden = False
            .Columns("Ubicacion").Header.Caption = "Ubicacion"
            .Columns("Ubicacion").Width = 150

      
            .Columns("CUIT").Hidden = False
            .Columns("CUIT").Header.Caption = "CUIT"

          
            .Columns("Zona").Hidden = False
            .Columns("Zona").Header.Caption = "Zona"
            .Columns("Zona").Width = 150
          

            .Columns("Comuna").Hidden = False
            .Columns("Comuna").Header.Caption = "Comuna"
            .Columns("Comuna").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

          
            .Columns("CantidadCuotasMorosas").Hidden = False
            .Columns("CantidadCuotasMorosas").Width = 75
            .Columns("CantidadCuotasMorosas").Header.Caption = "Cantidad de Cuotas Morosas"
            .Columns("CantidadCuotasMorosas").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Desde and Hasta are captioned "PeriodoDesde" and "PeriodoHasta" and centred, like
            ' the Periodo columns of the debt layouts.
            .Columns("Desde").Hidden = False
            .Columns("Desde").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Desde").Header.Caption = "PeriodoDesde"

            .Columns("Hasta").Hidden = False
            .Columns("Hasta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Hasta").Header.Caption = "PeriodoHasta"

            .Columns("TipoTelefono").Hidden = False
            .Columns("TipoTelefono").Header.Caption = "Tipo Telefono"

            .Columns("TipoTelefono2").Hidden = False
            .Columns("TipoTelefono2").Header.Caption = "Tipo Telefono 2"

            .Columns("Telefono2").Hidden = False
            .Columns("Telefono2").Header.Caption = "Telefono 2"

            .Columns("CorreoElectronico").Hidden = False
            .Columns("CorreoElectronico").Header.Caption = "Mail"
            .Columns("CorreoElectronico").Width = 80


        End With

    End Sub

    ''' <summary>
    ''' Enables the payment group (grpPago) only for entry 1, which is "Deudas" in every list built
    ''' by cmbTipoCuenta_SelectedIndexChanged. Any other entry, or no entry at all (-1), disables
    ''' it.
    ''' </summary>
    Private Sub cmbArchivos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbArchivos.SelectedIndexChanged
        If Me.cmbArchivos.SelectedIndex = 1 Then
            Me.grpPago.Enabled = True
        Else
            Me.grpPago.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables both date pickers only while the box is checked; CargaGrillaDetalle reads the
    ''' pickers under the same condition.
    ''' </summary>
    Private Sub chbFechaPago_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbFechaPago.CheckedChanged
        Try
            Me.dtpFechaPagoDesde.Enabled = chbFechaPago.Checked
            Me.dtpFechaPagoHasta.Enabled = chbFechaPago.Checked
            ' Unchecking resets both pickers to the current date and time, so checking the box
            ' again starts with both bounds at that moment instead of the previous range.
            If chbFechaPago.Checked = False Then
                Me.dtpFechaPagoDesde.Value = DateTime.Now
                Me.dtpFechaPagoHasta.Value = DateTime.Now
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
End Namespace
