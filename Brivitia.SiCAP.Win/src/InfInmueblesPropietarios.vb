' Implements a report form that lists properties (lots) together with their owners, filtered by
' owner, lot number, whether expenses are paid and whether the owner is the titular holder. The
' owner filter is filled through two linked search controls (by code and by name), and either one
' loads the same selected row into both. Consultar checks the active filters, calls the rules
' layer and copies the result into a typed DataTable bound to the grid. The toolbar then prints,
' previews or exports whatever the grid currently holds, while Refrescar resets every filter and
' empties the grid.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Public Class InfInmueblesPropietarios

#Region "Atributos"
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Helper whose PreparaGrillaPropietarios sets up the owner search controls before their data
    ''' is assigned.
    ''' </summary>
    Private _publicos As Publicos
#End Region

#Region "Metodos Base"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicosBrivitia = New Brivitia.Win.Publicos()
            _publicos = New Publicos()

            cmbPagaExpensas.Items.Insert(0, "TODOS")
            cmbPagaExpensas.Items.Insert(1, "SI")
            cmbPagaExpensas.Items.Insert(2, "NO")
            cmbPagaExpensas.SelectedIndex = 0

            cmbEsTitular.Items.Insert(0, "TODOS")
            cmbEsTitular.Items.Insert(1, "SI")
            cmbEsTitular.Items.Insert(2, "NO")
            cmbEsTitular.SelectedIndex = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Toolbar"
    Private Sub InfInmueblesPropietarios_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            ' F5 reuses the Refrescar handler, so the keyboard and the toolbar button reset the
            ' form in exactly the same way.
            tsbRefrescar_Click(tsbRefrescar, New EventArgs())
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            ' RefrescarDatosGrilla empties the bound table, so the counter normally shows "0
            ' Registros" after a refresh.
            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' Printing an empty grid is skipped silently.
            If ugDetalle.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim varFiltro As String = String.Empty
            If chbPropietario.Checked Then varFiltro = varFiltro & "Propietario: " & bscCodigo.Text.Trim & " - " & bscPropietario.Text.Trim
            If chbIdInmueble.Checked Then
                If varFiltro.Length > 0 Then
                    varFiltro = varFiltro & " / "
                End If
                varFiltro = varFiltro & "Lote: " & txtIdInmueble.Text
            End If
            varFiltro = varFiltro & " / Paga Expensas: " & cmbPagaExpensas.Text
            varFiltro = varFiltro & " / Es Titular: " & cmbEsTitular.Text

            ' Header layout: the company name, a blank line, the form caption, a blank line, then
            ' the filter text.
            Dim titulo As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & varFiltro

            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = titulo
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' Margins are in hundredths of an inch. The extra bottom margin leaves room for the
            ' footer.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            '========Impresion fecha y usuario logueado=====
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The suggested file name comes from the form's Name, so the default is
            ' "InfInmueblesPropietarios.xls".
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            ' The export runs only when the user confirms the dialog and the chosen name is not
            ' blank.
            If sfdExportar.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        ' Runs before each page is printed, so the right-hand footer shows the current page number
        ' rather than a single value fixed when printing starts.
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString()
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub
#End Region

#Region "Eventos"
    Private Sub chbIdInmueble_CheckedChanged(sender As Object, e As EventArgs) Handles chbIdInmueble.CheckedChanged
        Try
            ' The lot text is cleared both when the filter is turned on and when it is turned off,
            ' so an old number never carries over into a new query.
            txtIdInmueble.Enabled = chbIdInmueble.Checked
            txtIdInmueble.Text = String.Empty
            txtIdInmueble.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbPropietario_CheckedChanged(sender As Object, e As EventArgs) Handles chbPropietario.CheckedChanged
        ' Both owner search controls are unlocked or locked together. Unchecking the box also
        ' erases the code and name, which CargaGrillaDetalle would otherwise parse.
        bscPropietario.Permitido = chbPropietario.Checked
        bscCodigo.Permitido = chbPropietario.Checked
        If chbPropietario.Checked = False Then
            bscCodigo.Text = ""
            bscPropietario.Text = ""
        Else
            bscCodigo.Focus()
        End If
    End Sub

    Private Sub bscNroDoc_BuscadorClick() Handles bscCodigo.BuscadorClick
        If chbPropietario.Checked = True Then
            Try
                ' When the code box is blank, -1 is passed to the code lookup. Text that is not a
                ' number makes Long.Parse throw, and the Catch block shows that message.
                Dim varCodigo As Long = -1
                _publicos.PreparaGrillaPropietarios(bscCodigo)
                Dim rglPropietario As New Brivitia.Reglas.Clientes
                If bscCodigo.Text.Trim.Length > 0 Then
                    varCodigo = Long.Parse(bscCodigo.Text.Trim)
                End If
                bscCodigo.Datos = rglPropietario.GetFiltradoPorCodigoTodos(varCodigo, True)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion
        If chbPropietario.Checked = True Then
            Try
                ' A selection that returns no row leaves the current owner unchanged.
                If Not e.FilaDevuelta Is Nothing Then
                    CargarDatosPropietario(e.FilaDevuelta)
                    btnConsultar.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub bscPropietario_BuscadorClick() Handles bscPropietario.BuscadorClick
        If chbPropietario.Checked = True Then
            Try
                _publicos.PreparaGrillaPropietarios(bscPropietario)
                Dim rglPropietario As New Brivitia.Reglas.Clientes
                ' The name search uses the trimmed text typed so far.
                bscPropietario.Datos = rglPropietario.GetFiltradoPorNombre(bscPropietario.Text.Trim, False)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub bscPropietario_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscPropietario.BuscadorSeleccion
        If chbPropietario.Checked = True Then
            Try
                If Not e.FilaDevuelta Is Nothing Then
                    CargarDatosPropietario(e.FilaDevuelta)
                    btnConsultar.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            ' The owner filter needs a confirmed selection from either search control, not just
            ' typed text.
            If chbPropietario.Checked And Not bscCodigo.Selecciono And Not bscPropietario.Selecciono Then
                MessageBox.Show("ATENCION: NO seleccionó un Propietario aunque activó ese Filtro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigo.Focus()
                Exit Sub
            ElseIf chbIdInmueble.Checked And Integer.Parse("0" & txtIdInmueble.Text) = 0 Then
                MessageBox.Show("ATENCION: NO seleccionó un Lote aunque activó ese Filtro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtIdInmueble.Focus()
                Exit Sub
            End If

            ' After a new query the expand toggle is enabled and starts unchecked, so it matches
            ' the collapsed state of the freshly bound grid.
            chkExpandAll.Enabled = True
            chkExpandAll.Checked = False

            Me.Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()

            If ugDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                ' The cursor is restored before the message box so that the wait cursor is not
                ' shown while the user reads it.
                Me.Cursor = Cursors.Default
                MessageBox.Show("NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' If the query fails, the counter shows zero instead of a count left over from the
            ' previous query.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkExpandAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Expects the search row to have "NombreCliente" and "idCliente" columns. After filling both
    ''' boxes, it locks both search controls so the selection cannot be edited. Checking the owner
    ''' box again unlocks them.
    ''' </summary>
    Private Sub CargarDatosPropietario(dr As DataGridViewRow)
        bscPropietario.Text = dr.Cells("NombreCliente").Value.ToString
        bscCodigo.Text = dr.Cells("idCliente").Value.ToString
        bscPropietario.Permitido = False
        bscCodigo.Permitido = False
    End Sub

    Private Sub RefrescarDatosGrilla()
        ' Unchecking the two filters fires their CheckedChanged handlers, which clear the owner
        ' boxes and the lot box as a side effect.
        chbPropietario.Checked = False
        chbIdInmueble.Checked = False
        cmbPagaExpensas.SelectedIndex = 0
        cmbEsTitular.SelectedIndex = 0
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False

        ' The grid's DataSource is only ever set to the table built by CrearDT, so the cast holds.
        ' Clearing the rows empties the grid but keeps its columns.
        If ugDetalle.DataSource IsNot Nothing Then
            DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
        chbPropietario.Focus()
    End Sub

    Private Sub CargaGrillaDetalle()
        Dim vIdCliente As Long = 0
        Dim vIdInmueble As Integer = 0
        ' bscCodigo holds the idCliente written by CargarDatosPropietario. A filter that is off
        ' sends 0 for its value.
        If chbPropietario.Checked = True Then vIdCliente = Long.Parse(bscCodigo.Text)
        If chbIdInmueble.Checked = True Then vIdInmueble = Integer.Parse(txtIdInmueble.Text)

        '-- GET
        Dim varInmueblesPropietarios As DataTable = New Brivitia.SiCAP.Reglas.Inmuebles().GetInmueblesPropietarios(vIdInmueble, vIdCliente, cmbPagaExpensas.Text, cmbEsTitular.Text)

        ' The result is copied into a table with a fixed schema, so the grid always shows the same
        ' columns in the same order whatever the rules layer returns.
        Dim dt As DataTable = CrearDT()
        Dim drDetalles As DataRow
        For Each drDet As DataRow In varInmueblesPropietarios.Rows
            drDetalles = dt.NewRow()

            drDetalles("IdInmueble") = Integer.Parse(drDet("IdInmueble").ToString)
            ' A missing owner gives empty text here (DBNull.ToString is empty). The row then keeps
            ' only the lot and the expenses flag, idCliente stays DBNull, and EsTitular shows
            ' "N/A".
            If Not String.IsNullOrEmpty(drDet("idCliente").ToString) Then
                drDetalles("idCliente") = Long.Parse(drDet("idCliente").ToString)
                drDetalles("NombreCliente") = drDet("NombreCliente").ToString
                drDetalles("Telefono") = drDet("Telefono").ToString
                drDetalles("Celular") = drDet("Celular").ToString
                drDetalles("CorreoElectronico") = drDet("CorreoElectronico").ToString
                drDetalles("EsTitular") = IIf(Boolean.Parse(drDet("Expensas").ToString), "SI", "NO")
                drDetalles("TipoDocCliente") = drDet("TipoDocCliente").ToString
                drDetalles("NroDocCliente") = drDet("NroDocCliente").ToString
            Else
                drDetalles("EsTitular") = "N/A"
            End If


            ' Boolean.Parse accepts only "True" or "False" text. Any other value throws, and
            ' btnConsultar's Catch reports it.
            drDetalles("PagaExpensas") = IIf(Boolean.Parse(drDet("PagaExpensas").ToString), "SI", "NO")
            dt.Rows.Add(drDetalles)
        Next
        ' Binding a new table each time replaces the previous result entirely.
        ugDetalle.DataSource = dt

        '-- Muestro los totales
        tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
    End Sub

    ''' <summary>
    ''' Builds the empty result table. The Int32 and Int64 columns match the Integer.Parse and
    ''' Long.Parse conversions in CargaGrillaDetalle. The flag columns are strings because they hold
    ''' "SI", "NO" or "N/A" rather than booleans.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dt As New DataTable()
        With dt
            .Columns.Add("IdInmueble", Type.GetType("System.Int32"))
            .Columns.Add("idCliente", Type.GetType("System.Int64"))
            .Columns.Add("NombreCliente", Type.GetType("System.String"))
            .Columns.Add("Telefono", Type.GetType("System.String"))
            .Columns.Add("Celular", Type.GetType("System.String"))
            .Columns.Add("CorreoElectronico", Type.GetType("System.String"))
            .Columns.Add("PagaExpensas", Type.GetType("System.String"))
            .Columns.Add("EsTitular", Type.GetType("System.String"))
            .Columns.Add("TipoDocCliente", Type.GetType("System.String"))
            .Columns.Add("NroDocCliente", Type.GetType("System.String"))
        End With
        Return dt
    End Function
#End Region

End Class
End Namespace
