' Shows a read-only grid report of actions with their clients, turning the flat action-client rows
' from the client layer into one row per action with a numbered group of client columns for each
' associated client. Loading runs through the refresh button, which clears the search box, resets
' the grid layout, empties the bound table, rebuilds the pivot in CargarGrilla and updates the
' record count in the status bar. On first load the columns are then formatted and the search
' column combo is filled from the visible columns, which are also recorded in campoFiltro so that
' clicking a cell can preselect its column. Searching rebuilds the pivot from the chosen column
' and text, and editing opens the action in a detail dialog and refreshes after it is accepted.
' The grid can also be exported to Excel or PDF, printed through a preview, switched to card view
' and configured in a preferences form.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win
Public Class InfAcciones
    Inherits BaseForm

    Private _preservaUltimaColumna As String
    ''' <summary>
    ''' Maps column key to header caption for each column offered in the search combo. It is filled
    ''' in CargarComboColumnas and read when a cell is activated, to decide whether the combo can
    ''' follow that cell. Dictionary.Add throws on a repeated key, so the combo must be filled only
    ''' once per form.
    ''' </summary>
    Private campoFiltro As New Dictionary(Of String, String)

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try

            ' Clicking refresh performs the first load and binds the pivot table, so band 0 has
            ' columns for the loop below to format.
            tsbRefrescar.PerformClick()
            For Each col As UltraGridColumn In ugDetalle.DisplayLayout.Bands.Item(0).Columns
                col.CellActivation = Activation.NoEdit
                ' Decimal columns are right-aligned and date columns widened to 90. Date columns
                ' whose key contains Hora also show the time and get 100 instead.
                If col.DataType Is System.Type.GetType("System.Decimal") Then
                    col.CellAppearance.TextHAlign = HAlign.Right
                End If
                If col.DataType Is System.Type.GetType("System.DateTime") Then
                    col.Width = 90
                    If col.Key.Contains("Hora") Then
                        col.Format = "dd/MM/yyyy HH:mm"
                        col.Width = 100
                    End If
                End If
            Next
            ' Runs after the columns exist, because the combo is built from band 0's visible
            ' columns.
            CargarComboColumnas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub InfAcciones_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Try
            ' F5 does the same as the refresh button.
            If e.KeyCode = Keys.F5 Then
                tsbRefrescar.PerformClick()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Clearing the search text makes CargarGrilla take the unfiltered branch, so a refresh
            ' shows every action.
            tstBuscar.Text = String.Empty
            tstBuscar.Tag = Nothing

            ' Resetting band 0 drops layout set on the previous column set, since the number of
            ' client column groups can differ between loads.
            ugDetalle.DisplayLayout.Bands.Item(0).Reset()
            ' The old table is emptied first, so the grid shows no rows if CargarGrilla finds none
            ' and returns before rebinding.
            RefrescarDatosGrilla()
            CargarGrilla()
            ' Runs after CargarGrilla and replaces the count text written there with one based on
            ' visible rows, using the singular for 0 or 1.
            ActualizarInfoRegistros()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    Private Sub ActualizarInfoRegistros()
        ' Counts only the rows that grid filters leave visible, so it is also called after a
        ' filter changes. For example, 1 shows as "1 Registro" and 3 as "3 Registros".
        If ugDetalle.Rows.VisibleRowCount > 1 Then
            usbPie.Panels("Registros").Text = ugDetalle.Rows.VisibleRowCount.ToString & " Registros"
        Else
            usbPie.Panels("Registros").Text = ugDetalle.Rows.VisibleRowCount.ToString & " Registro"
        End If
    End Sub
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The suggested file name is the form's Name plus the extension. A name that is blank
            ' after trimming skips the export.
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                    UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                    ' Same flow as the Excel export, but the document exporter writes the grid to
                    ' the chosen PDF file.
                    UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' Nothing is printed for an empty grid.
            If ugDetalle.Rows.Count = 0 Then Exit Sub
            ' The header is the company name, a blank line, then the form title, centered and bold
            ' at 12 points.
            Dim msg As String = String.Concat(Publicos.NombreEmpresa, System.Environment.NewLine, System.Environment.NewLine, Me.Text, System.Environment.NewLine)

            Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
            Me.UltraGridPrintDocument1.Header.TextCenter = msg

            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' Page margins are in hundredths of an inch. The bottom margin is larger to leave room
            ' for the footer with the print date.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            Me.UltraGridPrintDocument1.Footer.TextCenter = String.Concat("Impreso: ", Date.Today.ToString("dd/MM/yyyy"))

            Me.UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked = True Then
            ' True applies the expand or collapse to descendant rows as well.
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    ''' <summary>
    ''' Empty hook for derived forms. Nothing in this class calls it.
    ''' </summary>
    Protected Overridable Sub RefreshGrid()

    End Sub

    ''' <summary>
    ''' Overridable so derived forms can change how searching works. Here it rebuilds the pivot from
    ''' the current search text and combo column and shows any error in a message box.
    ''' </summary>
    Protected Overridable Sub Buscar()

        Try
            CargarGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Builds and binds the pivot. The client layer returns one row per action-client pair, and the
    ''' maximum number of clients per action sets how many numbered client column groups exist. Rows
    ''' of the same action must arrive consecutively: a change of IdAccion closes the current pivot
    ''' row and starts a new one, and cantClien picks the slot. No action may have more clients than
    ''' cantClientes, since slot columns beyond it are not defined.
    ''' </summary>
    Private Sub CargarGrilla()
        Dim oAcciones As New Brivitia.CysaBex.Cliente.Acciones()
        Dim oAccionesClientes As New Brivitia.CysaBex.Cliente.AccionesClientes
        Dim dtAcciones As DataTable
        Dim cantClientes As Integer
        If tstBuscar.Text.Length = 0 Then
            dtAcciones = oAcciones.GetTodasLasAccionesYClientes()
            cantClientes = oAccionesClientes.GetMaximaCantidadDeClientes()
        Else
            Dim oBuscar As New Brivitia.Entidades.Buscar
            ' When there is search text, the combo's selected column key and the text form the
            ' filter used for both the client count and the rows.
            oBuscar.Columna = tstColumnas.ComboBox.SelectedValue.ToString
            oBuscar.Valor = tstBuscar.Text
            cantClientes = oAccionesClientes.GetMaximaCantidadDeClientes2(oBuscar)
            dtAcciones = oAcciones.GetTodasLasAccionesYClientes(oBuscar)
        End If

        ' Five fixed action columns come first. Then, for each slot i from 1 to cantClientes, five
        ' client columns are added, each named by its client column name followed by i.
        Dim dtAccionesPivot As New DataTable("Pivot")
        With dtAccionesPivot.Columns
            .Add(Accion.Columnas.IdAccion.ToString, System.Type.GetType("System.Int64"))
            .Add(Accion.Columnas.CodigoAccion.ToString, System.Type.GetType("System.String"))
            .Add(Accion.Columnas.Estado.ToString, System.Type.GetType("System.String"))
            .Add(Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString, System.Type.GetType("System.String"))
            .Add(Accion.Columnas.SeUtilizaEnCargos.ToString, System.Type.GetType("System.Boolean"))
            For i As Integer = 1 To cantClientes
                .Add(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString & i.ToString, System.Type.GetType("System.String"))
                .Add(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString & i.ToString, System.Type.GetType("System.Int64"))
                .Add(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString & i.ToString, System.Type.GetType("System.String"))
                .Add(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString & i.ToString, System.Type.GetType("System.String"))
                .Add(AccionCliente.Columnas.Tipo.ToString & i.ToString, System.Type.GetType("System.String"))
            Next
        End With

        Dim idAccion As Int64 = 0
        Dim cantClien As Integer = 0
        Dim drPivot As DataRow = Nothing

        ' With no rows the method returns before binding, leaving the grid on its previous data
        ' source.
        If dtAcciones.Rows.Count = 0 Then
            MessageBox.Show("No se han encontrado registros.", "Informe Acciones", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            If dtAcciones.Rows.Count > 0 Then
                ' Seeding idAccion with the first row's id makes the first row take the
                ' same-action branch, where cantClien = 1 creates the first pivot row. drPivot is
                ' still Nothing until then.
                idAccion = Int64.Parse(dtAcciones.Rows(0).Item(Accion.Columnas.IdAccion.ToString).ToString)
            End If

            ' Example with rows (5,A), (5,B), (7,C) and cantClientes = 2. Row 1 matches id 5 with
            ' cantClien 1, so a pivot row is created and A fills slot 1. Row 2 gives cantClien 2,
            ' so B fills slot 2. Row 3 has id 7, so the row for 5 is added, a new row starts and C
            ' fills slot 1. The row for 7 is added after the loop, giving two pivot rows.
            For Each dr As DataRow In dtAcciones.Rows
                cantClien += 1
                If idAccion <> Int32.Parse(dr.Item(Accion.Columnas.IdAccion.ToString).ToString) Then
                    cantClien = 1
                    ' Adds the finished row of the previous action before drPivot is replaced.
                    dtAccionesPivot.Rows.Add(drPivot)
                    drPivot = dtAccionesPivot.NewRow
                    drPivot.Item(Accion.Columnas.IdAccion.ToString) = dr.Item(Accion.Columnas.IdAccion.ToString)
                    drPivot.Item(Accion.Columnas.CodigoAccion.ToString) = dr.Item(Accion.Columnas.CodigoAccion.ToString)
                    drPivot.Item(Accion.Columnas.Estado.ToString) = dr.Item(Accion.Columnas.Estado.ToString)
                    drPivot.Item(Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString) = dr.Item(Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString)
                    drPivot.Item(Accion.Columnas.SeUtilizaEnCargos.ToString) = dr.Item(Accion.Columnas.SeUtilizaEnCargos.ToString)

                    drPivot.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString & cantClien.ToString) = dr.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString)
                    drPivot.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString & cantClien.ToString) = dr.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString)

                    ' Document type and number are copied only when a document number exists;
                    ' otherwise both slot cells stay null.
                    If Not String.IsNullOrEmpty(dr.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).ToString) Then
                        drPivot.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString & cantClien.ToString) = dr.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString)
                        drPivot.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString & cantClien.ToString) = dr.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString)
                    End If

                    drPivot.Item(AccionCliente.Columnas.Tipo.ToString & cantClien.ToString) = dr.Item(AccionCliente.Columnas.Tipo.ToString)
                Else
                    ' In this branch cantClien is 1 only for the very first data row, the one case
                    ' where no pivot row exists yet.
                    If cantClien = 1 Then
                        drPivot = dtAccionesPivot.NewRow

                        drPivot.Item(Accion.Columnas.IdAccion.ToString) = dr.Item(Accion.Columnas.IdAccion.ToString)
                        drPivot.Item(Accion.Columnas.CodigoAccion.ToString) = dr.Item(Accion.Columnas.CodigoAccion.ToString)
                        drPivot.Item(Accion.Columnas.Estado.ToString) = dr.Item(Accion.Columnas.Estado.ToString)
                        drPivot.Item(Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString) = dr.Item(Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString)
                        drPivot.Item(Accion.Columnas.SeUtilizaEnCargos.ToString) = dr.Item(Accion.Columnas.SeUtilizaEnCargos.ToString)
                    End If

                    drPivot.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString & cantClien.ToString) = dr.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString)
                    drPivot.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString & cantClien.ToString) = dr.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString)

                    If Not String.IsNullOrEmpty(dr.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).ToString) Then
                        drPivot.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString & cantClien.ToString) = dr.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString)
                        drPivot.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString & cantClien.ToString) = dr.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString)
                    End If

                    drPivot.Item(AccionCliente.Columnas.Tipo.ToString & cantClien.ToString) = dr.Item(AccionCliente.Columnas.Tipo.ToString)
                End If
                ' Remembers this row's id so the next row can tell whether it starts a new action.
                idAccion = Int64.Parse(dr.Item(Accion.Columnas.IdAccion.ToString).ToString)
            Next
        End If
        ' Adds the last action's row, which no change of id closes inside the loop.
        dtAccionesPivot.Rows.Add(drPivot)

        ugDetalle.DataSource = dtAccionesPivot
        ' Formatting needs the grid columns that binding the table creates, so it runs after the
        ' DataSource assignment.
        FormatearGrilla()
        For i As Integer = 1 To cantClientes
            ' Captions number each client group; for slot 2 they read, for example, Codigo (2) and
            ' Cliente (2).
            ugDetalle.DisplayLayout.Bands.Item(0).Columns.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString & i.ToString).Header.Caption = "Codigo " & "(" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands.Item(0).Columns.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString & i.ToString).Width = 80

            ugDetalle.DisplayLayout.Bands.Item(0).Columns.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString & i.ToString).Header.Caption = "Cliente " & "(" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands.Item(0).Columns.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString & i.ToString).Width = 200

            ugDetalle.DisplayLayout.Bands.Item(0).Columns.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString & i.ToString).Header.Caption = "T.Doc. " & "(" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands.Item(0).Columns.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString & i.ToString).Width = 80

            ugDetalle.DisplayLayout.Bands.Item(0).Columns.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString & i.ToString).Header.Caption = "Nro.Doc. " & "(" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands.Item(0).Columns.Item(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString & i.ToString).Width = 80

            ugDetalle.DisplayLayout.Bands.Item(0).Columns.Item(AccionCliente.Columnas.Tipo.ToString & i.ToString).Header.Caption = "Tipo " & "(" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands.Item(0).Columns.Item(AccionCliente.Columnas.Tipo.ToString & i.ToString).Width = 70
        Next

        ' Uses the total row count. The refresh path overwrites this through
        ' ActualizarInfoRegistros, while the search path keeps it.
        usbPie.Panels("Registros").Text = String.Concat(ugDetalle.Rows.Count.ToString, " Registros")
    End Sub
    ''' <summary>
    ''' Hides the id, which editing still reads from the row, and sets captions, widths and
    ''' alignment of the fixed action columns. The client slot columns are formatted by the caller.
    ''' </summary>
    Private Sub FormatearGrilla()
        Dim band As UltraGridBand = ugDetalle.DisplayLayout.Bands(0)
        band.Columns.Item(Accion.Columnas.IdAccion.ToString).Hidden = True
        band.Columns.Item(Accion.Columnas.CodigoAccion.ToString).Header.Caption = "Codigo"
        band.Columns.Item(Accion.Columnas.CodigoAccion.ToString).Width = 80
        band.Columns.Item(Accion.Columnas.CodigoAccion.ToString).CellAppearance.TextHAlign = HAlign.Right

        band.Columns.Item(Accion.Columnas.Estado.ToString).Width = 100

        band.Columns.Item(Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString).Width = 50
        band.Columns.Item(Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString).CellAppearance.TextHAlign = HAlign.Center

        band.Columns.Item(Accion.Columnas.SeUtilizaEnCargos.ToString).Header.Caption = "En Cargos"
        band.Columns.Item(Accion.Columnas.SeUtilizaEnCargos.ToString).Width = 70
    End Sub
    Private Sub RefrescarDatosGrilla()
        ' The cast expects the pivot DataTable bound by CargarGrilla. Before the first load the
        ' source is Nothing and nothing is cleared.
        If ugDetalle.DataSource IsNot Nothing Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Lists the visible columns of band 0, in band order, as caption and key pairs for the search
    ''' combo, and adds each one to campoFiltro. It stops after the column captioned Estado, so only
    ''' the leading action columns can be searched, and the hidden id is skipped.
    ''' </summary>
    Private Sub CargarComboColumnas()
        Dim dtColumnas As New DataTable
        dtColumnas.Columns.Add("Nombre", System.Type.GetType("System.String"))
        dtColumnas.Columns.Add("Key", System.Type.GetType("System.String"))
        Dim dr As DataRow
        For Each col As UltraGridColumn In ugDetalle.DisplayLayout.Bands.Item(0).Columns
            If (col.Hidden = False) Then
                dr = dtColumnas.NewRow
                dr.Item("Nombre") = col.Header.Caption
                dr.Item("Key") = col.Key
                dtColumnas.Rows.Add(dr)
                campoFiltro.Add(col.Key, col.Header.Caption)
            End If
            ' The check runs after the column has been added, so Estado itself is listed. Its
            ' NoEdit line is skipped, but OnLoad has already set it.
            If col.Header.Caption = "Estado" Then Exit For
            col.CellActivation = Activation.NoEdit
        Next

        tstColumnas.ComboBox.DataSource = dtColumnas
        tstColumnas.ComboBox.DisplayMember = "Nombre"
        tstColumnas.ComboBox.ValueMember = "Key"
    End Sub

    Private Sub tsbFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFiltrar.Click
        ' This class's Buscar handles its own errors, so the cursor is restored afterwards.
        Me.Cursor = Cursors.WaitCursor
        Buscar()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub tstBuscar_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstBuscar.KeyUp
        ' Enter in the search box runs the same filter as the button.
        If e.KeyCode = Keys.Enter Then
            tsbFiltrar.PerformClick()
        End If
    End Sub
    Private Sub ugDetalle_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugDetalle.AfterCellActivate
        Try
            ' Activating a cell in a searchable column selects that column in the combo, so the
            ' next search uses it.
            If campoFiltro.ContainsKey(ugDetalle.ActiveCell.Column.Key) Then
                tstColumnas.ComboBox.SelectedValue = ugDetalle.ActiveCell.Column.Key
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ugDetalle_AfterRowFilterChanged(ByVal sender As Object, ByVal e As AfterRowFilterChangedEventArgs) Handles ugDetalle.AfterRowFilterChanged
        Try
            ' Grid filters change the visible rows, so the count is refreshed.
            ActualizarInfoRegistros()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbPreferencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreferencias.Click
        Try
            Using frmPreferencias As New Preferencias(ugDetalle, True)
                frmPreferencias.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsbVistaEspecial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbVistaEspecial.Click
        ' Switches band 0 between the normal row layout and card view.
        ugDetalle.DisplayLayout.Bands.Item(0).CardView = Not ugDetalle.DisplayLayout.Bands.Item(0).CardView
    End Sub

    Private Sub ugDetalle_DoubleClickCell(ByVal sender As Object, ByVal e As UltraWinGrid.DoubleClickCellEventArgs) Handles ugDetalle.DoubleClickCell
        ' Double-clicking a cell opens the same edit dialog as the edit button.
        tsbEditar.PerformClick()
    End Sub

    ''' <summary>
    ''' Edits the action in the active cell's row. The pivot holds only the category name, so the
    ''' category id is read again through the rules layer by IdAccion. The dialog opens in update
    ''' mode with the code locked and client add and remove hidden.
    ''' </summary>
    Private Sub tsbEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEditar.Click

        Try

            If ugDetalle.Rows.Count = 0 Then Exit Sub

            Dim oAccion As New Brivitia.CysaBex.Entidades.Accion
            Dim accionAux As New Brivitia.CysaBex.Entidades.Accion

            Using accionDetalle As New AccionesDetalle(oAccion)
                With ugDetalle.ActiveCell.Row
                    oAccion.IdAccion = Int64.Parse(.Cells(Brivitia.CysaBex.Entidades.Accion.Columnas.IdAccion.ToString()).Value.ToString())
                    oAccion.CodigoAccion = Int32.Parse(.Cells(Brivitia.CysaBex.Entidades.Accion.Columnas.CodigoAccion.ToString()).Value.ToString())
                    Dim idCategoria As Int32 = (New Brivitia.CysaBex.Reglas.Acciones()).GetUno(Int64.Parse(.Cells(Brivitia.CysaBex.Entidades.Accion.Columnas.IdAccion.ToString()).Value.ToString())).IdCategoriaAccion
                    oAccion.IdCategoriaAccion = idCategoria
                    oAccion.Estado = .Cells(Brivitia.CysaBex.Entidades.Accion.Columnas.Estado.ToString()).Value.ToString()
                    oAccion.SeUtilizaEnCargos = Boolean.Parse(.Cells(Brivitia.CysaBex.Entidades.Accion.Columnas.SeUtilizaEnCargos.ToString()).Value.ToString())

                    accionAux.IdAccion = oAccion.IdAccion
                    accionAux.CodigoAccion = oAccion.CodigoAccion
                    accionAux.IdCategoriaAccion = oAccion.IdCategoriaAccion
                    accionAux.Estado = oAccion.Estado
                    accionAux.SeUtilizaEnCargos = oAccion.SeUtilizaEnCargos

                    accionDetalle.StateForm = StateForm.Actualizar

                    accionDetalle.txtCodigoAccion.Enabled = False
                    accionDetalle.tsbAgregarCliente.Visible = False
                    accionDetalle.tsbEliminarCliente.Visible = False

                    If accionDetalle.ShowDialog(Me, True) = Windows.Forms.DialogResult.OK Then
                        ' Delete(False) removes the row without the grid's confirmation prompt,
                        ' and the refresh then reloads all data.
                        ugDetalle.ActiveCell.Row.Delete(False)
                        tsbRefrescar.PerformClick()
                    End If
                End With
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
End Class
