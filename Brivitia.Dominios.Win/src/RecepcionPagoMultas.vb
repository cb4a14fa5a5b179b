' Windows form that reads a text file of fine payments or a payment report, matches each row to a
' stored fine, shows the matches in a grid and saves them. The combo chooses which layout the read
' button parses. A read fills the shared _Multas list and records its layout in _TipoArchivoLeido,
' and the save button passes that list to the save routine for the same layout. The steps must run
' as read, then save: a successful read disables itself and enables saving, while
' RefrescarDatosGrilla empties the list and swaps the buttons back. It runs after a save, after a
' failed read, or on F5. The grid can also be printed or exported to Excel or PDF.
Imports Brivitia.Dominios.Entidades

Namespace Brivitia.Dominios.Win
Public Class RecepcionPagoMultas
    Dim _publicos As Publicos
    Dim _publicosBrivitia As Brivitia.Win.Publicos

    ''' <summary>
    ''' Rows accepted by the last read. Only RefrescarDatosGrilla clears it, so a read relies on the
    ''' read button staying disabled until a refresh; otherwise new rows would be appended to
    ''' earlier ones.
    ''' </summary>
    Dim _Multas As New List(Of Multa)

    ''' <summary>
    ''' Combo index of the layout the rows in _Multas were read with. It chooses the save routine.
    ''' </summary>
    Dim _TipoArchivoLeido As Integer = 0

    ''' <summary>
    ''' Fills the combo so that index 0 is the payments layout and index 1 is the report layout.
    ''' LeerArchivo_Click, CargarColumnasASumar and the save routine all branch on these indexes, so
    ''' the order must not change. Errors here are shown in a message box instead of stopping the
    ''' load.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicosBrivitia = New Brivitia.Win.Publicos

            tssRegistros.Text = ""

            cmbArchivos.Items.Clear()
            Me.cmbArchivos.Items.Insert(0, "Pagos")
            Me.cmbArchivos.Items.Insert(1, "Informe")
            Me.cmbArchivos.SelectedIndex = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 runs the same handler as the refresh button, so any rows read but not yet saved are
    ''' discarded.
    ''' </summary>
    Private Sub ClientesRecepDebitosAutomaticos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The wait cursor is restored in Finally, even if the reset throws.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds a Multa from each line of the expected length and fills in its origin description and
    ''' stored fine id. It keeps only rows for which a fine is found. A failure inside the read
    ''' resets the grid, so a partial list cannot be saved.
    ''' </summary>
    Private Sub LeerArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbLeerArchivo.Click

        Dim oMulta As New Brivitia.Dominios.Reglas.Multas
        Dim dt As DataTable
        Dim objStreamReader As System.IO.StreamReader = Nothing

        Try

            Dim openFileDialog1 As New OpenFileDialog()
            openFileDialog1.Filter = "Todos los Archivos (*.*)|*.txt"
            openFileDialog1.FilterIndex = 1
            openFileDialog1.RestoreDirectory = True

            ' lectura del archivo
            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor

                ' The processing date comes from the last eight characters of the file name
                ' without its extension. They are read as four year digits, two month digits and
                ' two day digits, then rearranged to day/month/year. A name under six characters
                ' makes Substring throw, and the outer Catch reports it.
                Dim fechaProcesamiento As String = Microsoft.VisualBasic.Right(System.IO.Path.GetFileNameWithoutExtension(openFileDialog1.FileName), 8)
                Dim fecha As String = Microsoft.VisualBasic.Right(fechaProcesamiento, 2) + "/" + fechaProcesamiento.Substring(4, 2) + "/" + Microsoft.VisualBasic.Left(fechaProcesamiento, 4)

                Try
                    objStreamReader = New System.IO.StreamReader(openFileDialog1.FileName)

                    ' The first two lines are skipped and the third is the first line tested as a
                    ' record. Each loop stops when ReadLine returns Nothing at the end of the
                    ' file.
                    Dim stp As String = objStreamReader.ReadLine()
                    stp = objStreamReader.ReadLine()
                    stp = objStreamReader.ReadLine()

                    If cmbArchivos.SelectedIndex = 0 Then

                        While (stp IsNot Nothing)
                            ' Only 34-character lines are parsed as payments. All other lines,
                            ' including blank ones, are skipped without notice.
                            If stp.Length = 34 Then
                                Dim reg As New Multa(stp, True)
                                ' Obtengo el Id de Multa
                                Dim oMO As New Brivitia.Dominios.Reglas.MultasOrigenes
                                reg.DescripcionOrigen = oMO.GetUno(reg.IdOrigen).DescripcionOrigen
                                ' Looks up the fine by origin and act number. Only the IdMulta of
                                ' the first returned row is used, and a line with no match is not
                                ' added.
                                dt = oMulta.GetMultaxpago(reg.IdOrigen, reg.NumeroActa)

                                If dt.Rows.Count <> 0 Then
                                    reg.IdMulta = Integer.Parse(dt.Rows(0)("IdMulta").ToString)

                                    Dim IdPromesa As Long = New Brivitia.Dominios.Reglas.AcuerdosMultas().GetPromesaActiva(reg.IdMulta)
                                    Dim dtc As New DataTable
                                    ' A value of -1 is treated as no agreement. In that case dtc
                                    ' stays an empty table, so a type P row is flagged exactly as
                                    ' when the agreement has no pending instalment with that
                                    ' number.
                                    If IdPromesa <> -1 Then
                                        dtc = New Brivitia.Dominios.Reglas.AcuerdosMultasDetalle().GetCuotasPendientes(IdPromesa, reg.IdMulta, reg.Cuota)
                                    End If

                                    If dtc.Rows.Count = 0 And reg.Tipo = "P" Then
                                        reg.Observaciones = "No existe la cuota"
                                    End If

                                    ' Flagged rows are still added, so their observation is shown
                                    ' and saved with them rather than blocking the save.
                                    _Multas.Add(reg)
                                End If
                            End If
                            stp = objStreamReader.ReadLine()
                        End While
                    Else
                        ' Leo el informe de pagos
                        While (stp IsNot Nothing)
                            ' Report rows must be exactly 10 characters long. ParseExact throws if
                            ' the file-name characters do not form a valid date, and that ends the
                            ' whole read through the Catch below.
                            If stp.Length = 10 Then
                                Dim reg As New Multa(stp, False)
                                ' The report's payment date is the one its file is named after.
                                reg.FechaPago = Date.ParseExact(fecha, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
                                ' Obtengo el Id de Multa
                                Dim oMO As New Brivitia.Dominios.Reglas.MultasOrigenes
                                reg.DescripcionOrigen = oMO.GetUno(reg.IdOrigen).DescripcionOrigen
                                dt = oMulta.GetMultaxpago(reg.IdOrigen, reg.NumeroActa)
                                If dt.Rows.Count <> 0 Then
                                    reg.IdMulta = Integer.Parse(dt.Rows(0)("IdMulta").ToString)
                                    _Multas.Add(reg)
                                End If
                            End If
                            stp = objStreamReader.ReadLine()
                        End While

                    End If

                    tssRegistros.Text = _Multas.Count.ToString + " Registros"
                    ' Binds an array copy, so the grid shows a snapshot of the list.
                    ' RefrescarDatosGrilla later binds the list itself.
                    ugDetalle.DataSource = _Multas.ToArray()

                    ' Recorded only after parsing succeeds. Changing the combo afterwards
                    ' therefore cannot route these rows to the other save routine.
                    _TipoArchivoLeido = cmbArchivos.SelectedIndex
                    tsbGrabarArchivo.Enabled = True
                    tsbLeerArchivo.Enabled = False

                    ' These four columns are hidden for a report read and shown again for a
                    ' payments read, because the Hidden setting stays on the grid between reads.
                    If cmbArchivos.SelectedIndex = 1 Then
                        ugDetalle.DisplayLayout.Bands(0).Columns("Cuota").Hidden = True
                        ugDetalle.DisplayLayout.Bands(0).Columns("ImporteMulta").Hidden = True
                        ugDetalle.DisplayLayout.Bands(0).Columns("Observaciones").Hidden = True
                        ugDetalle.DisplayLayout.Bands(0).Columns("FechaPago").Hidden = True

                    Else
                        ugDetalle.DisplayLayout.Bands(0).Columns("Cuota").Hidden = False
                        ugDetalle.DisplayLayout.Bands(0).Columns("ImporteMulta").Hidden = False
                        ugDetalle.DisplayLayout.Bands(0).Columns("Observaciones").Hidden = False
                        ugDetalle.DisplayLayout.Bands(0).Columns("FechaPago").Hidden = False
                    End If

                    CargarColumnasASumar()

                Catch ex As Exception
                    ' Clears any rows added before the failure and re-enables reading, so a
                    ' half-read file cannot be saved.
                    RefrescarDatosGrilla()
                    MessageBox.Show("ATENCION: No se puede leer el archivo. Error: " + ex.Message)
                Finally
                    ' The reader is Nothing if its constructor failed, so it is closed only when
                    ' it was actually opened.
                    If Not objStreamReader Is Nothing Then
                        objStreamReader.Close()
                    End If
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Prints the grid through a preview dialog, with the form title as a bold header and today's
    ''' date as the footer. Margins are set again on every call, before the preview is shown.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
            ' Añado el encabezado
            Me.UltraGridPrintDocument1.Header.TextCenter = Environment.NewLine + Me.Text
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Establezco los margenes de todas las paginas
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 5
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 5
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 14
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 8
            ' agrego el pie de pagina
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Fecha: " + System.DateTime.Today.ToString("dd/MM/yyyy")

            ' Muestro la ventana preliminar de impresion 
            Me.UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' Muestro el cuadro para pedir el nombre del fichero Excel
            Me.sfdExportar.FileName = Me.Name & ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"
            ' Exports only when a non-blank name is confirmed. The suggested name is the form's
            ' Name with .xls, and the file is written in the Excel 97-2003 format that matches
            ' that extension.
            If Me.sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then
                ' Aqui exporto a excel
                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, Me.sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            ' Muestro el cuadro para pedir el nombre del fichero
            Me.sfdExportar.FileName = Me.Name & ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"
            ' Same flow as the Excel export, writing the current grid to a PDF file.
            If Me.sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then
                ' Aqui exporto a fichero PDF
                Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, Me.sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the rows of the last read, then clears the list so the same rows cannot be saved
    ''' twice. If an exception occurs, the list is kept and the save button stays enabled, so the
    ''' save can be retried.
    ''' </summary>
    Private Sub tsbGrabarArchivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbGrabarArchivo.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim oLogGral As New Brivitia.Dominios.Reglas.Multas
            oLogGral.GetProximoId()

            ' The layout of the file that was read chooses the save routine, whatever the combo
            ' shows now.
            If _TipoArchivoLeido = 0 Then
                oLogGral.ActualizaPago(_Multas)
            Else
                oLogGral.ActualizaInformeMultas(_Multas)
            End If

            MessageBox.Show("Se grabaron exitosamente los registros.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region "Funciones privadas"

    ''' <summary>
    ''' Sets a raised separator between the headers and the rows, a single band, and the group-by
    ''' area above the grid.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        ' prepara la linea divisoria
        e.Layout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.Headers
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft

        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    End Sub

    ''' <summary>
    ''' Rebinding to the emptied list clears the grid. Enabling read and disabling save makes a new
    ''' read the only way forward.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        Me.tsbLeerArchivo.Enabled = True
        Me.tsbGrabarArchivo.Enabled = False
        _Multas.Clear()

        ugDetalle.DataSource = _Multas
    End Sub

    ''' <summary>
    ''' Turns on row filtering and, for a payments read, adds a bottom-fixed sum of ImporteMulta
    ''' with two decimals. It checks the combo's current index, which matches the layout just read
    ''' because it is called right after the read. The summary is created only when the band has
    ''' none, since Summaries persists across reads; it therefore stays in the band after a later
    ''' report read.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        If cmbArchivos.SelectedIndex = 0 Then

            If ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
                ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
                Dim ugc As Infragistics.Win.UltraWinGrid.UltraGridColumn
                ugc = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteMulta")
                Dim s As Infragistics.Win.UltraWinGrid.SummarySettings
                s = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteMulta", Infragistics.Win.UltraWinGrid.SummaryType.Sum, ugc)
                s.DisplayFormat = "{0:N2}"
                s.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

                ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
            End If
        End If
    End Sub

#End Region

End Class
End Namespace
