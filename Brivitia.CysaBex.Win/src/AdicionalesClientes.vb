' Windows form for choosing a client in one grid and ticking which add-ons from a catalogue apply
' to it, each with its own price and quantity, then saving the whole assignment table at once.
' Refrescar loads three tables through the Reglas classes: the stored client/add-on records, which
' are bound to the summary grid dgvResumen; the clients, bound to dgvClientes; and the add-on
' catalogue, bound to dgvAdicionales, to which it adds selection, quantity and computed total
' columns. Activating a client clears the catalogue grid and then marks the add-ons already stored
' for that client. After that, ticking an add-on or editing its price or quantity is copied
' straight into _dtAdicionalesClientes by AfterCellActivate or dgvAdicionales_CellChange, and
' _automat blocks that copying while the form itself is writing to the grid. Saving passes
' _dtAdicionalesClientes to the rules layer and then reloads everything.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente

Public Class AdicionalesClientes

#Region "Propiedades privadas"
    ''' <summary>
    ''' Client/add-on records: loaded in Refrescar, shown in dgvResumen, changed row by row by the
    ''' selection handlers and passed whole to GrabarAdicionalesClientes. The handlers look up its
    ''' rows by the pair IdAdicionalLiquidacion + IdCliente.
    ''' </summary>
    Private _dtAdicionalesClientes As DataTable
    ''' <summary>
    ''' Add-on catalogue bound to dgvAdicionales, with the extra columns Selec, cantidad and
    ''' importeTotal added in Refrescar. It is a scratch view that is reset each time a client row
    ''' is activated, so its Selec/monto/cantidad values describe the active client only.
    ''' </summary>
    Private _dtAdicionales As DataTable
    ''' <summary>
    ''' Guard flag. While True, AfterCellActivate and dgvAdicionales_CellChange return at once, so
    ''' the bulk writes made on client change are not copied back into _dtAdicionalesClientes as if
    ''' the user had typed them.
    ''' </summary>
    Private _automat As Boolean = False
    ''' <summary>
    ''' Name of the Boolean selection column that Refrescar adds to _dtAdicionales. It is also used
    ''' in the importeTotal expression, so the two must stay in step.
    ''' </summary>
    Private Const _selecColumn As String = "Selec"
    Private Const _cantidadColumn As String = "cantidad"
    ''' <summary>
    ''' Line-total column of _dtAdicionalesClientes (monto * cantidad). It is a different column
    ''' from "importeTotal", which lives in _dtAdicionales.
    ''' </summary>
    Private Const _importeColumn As String = "importe"
#End Region

#Region "Contructores"

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub

#End Region

#Region "Métodos de la clase"

    ''' <summary>
    ''' Loads and binds all grids when the form first shows. A load failure, such as a missing
    ''' column in one of the Formatear methods, is reported in a message box instead of stopping the
    ''' form.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Try
            Me.Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Pnl instrumentos"

    ''' <summary>
    ''' Saves the current assignments. UpdateData first pushes any cell still in edit mode into its
    ''' data row. AcceptChanges then commits pending edits, which also drops rows already marked
    ''' deleted, before the table goes to the rules layer. Refrescar reloads the grids afterwards.
    ''' </summary>
    Private Sub tsbGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try

            'si se está editando fuerzo a que se pierda el foco y grabe
            Me.dgvAdicionales.UpdateData()
            Me._dtAdicionalesClientes.AcceptChanges()

            Dim reglas As New CysaBex.Reglas.AdicionalesClientes

            reglas.GrabarAdicionalesClientes(_dtAdicionalesClientes)

            MessageBox.Show("Se actualizaron los adicionales para la Cliente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloads from the rules layer, so every grid shows what was stored rather than the
            ' in-memory copy.
            Me.Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without saving. Edits since the last save stay only in memory and are lost.
    ''' </summary>
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Discards in-memory edits and reloads all three tables. F5 also calls this handler through
    ''' AdicionalesClientes_KeyUp.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Columnas de Inmuebles y Cargos"

    ''' <summary>
    ''' Ticks or unticks every catalogue row at once. Only the Selec value is written here. The
    ''' matching records in _dtAdicionalesClientes are created or deleted by running
    ''' AfterCellActivate on each row's Selec cell, which happens only when a client row is active.
    ''' </summary>
    Private Sub chbTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTodos.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        For Each row As DataRow In Me._dtAdicionales.Rows
            row(_selecColumn) = Me.chbTodos.Checked
        Next
        ' With no active client there is no IdCliente to attach records to, so only the Selec
        ' flags change.
        If Me.dgvClientes.ActiveRow IsNot Nothing AndAlso TypeOf Me.dgvClientes.ActiveRow.ListObject Is DataRowView Then
            For Each gridRow As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.dgvAdicionales.Rows
                ' If this runs because dgvClientes_AfterRowActivate set chbTodos.Checked = False,
                ' _automat is still True and each call returns at once. That keeps the reset from
                ' deleting the new client's stored records.
                AfterCellActivate(gridRow.Cells(_selecColumn))
            Next
        End If
        ' Recomputes txtImporte from the new selection whether or not records were synced.
        CalculaTotal()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs when a client row becomes active. It rebuilds the catalogue grid to show that client's
    ''' stored add-ons with their stored price and quantity. _automat stays True from the first
    ''' write until the Finally block, so none of these programmatic changes reach
    ''' _dtAdicionalesClientes.
    ''' </summary>
    Private Sub dgvClientes_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvClientes.AfterRowActivate
        Try

            _automat = True
            'limpio la grilla para que al hacer selección se carguen cargos y conceptos
            For Each row As DataRow In Me._dtAdicionales.Rows
                ' Resets each catalogue row to unselected, catalogue price (MontoTotal) and
                ' quantity 1. These are the baseline values that dgvAdicionales_InitializeRow
                ' compares against when it highlights cells.
                row(_selecColumn) = False
                row(AdicionalLiquidacion.Columnas.monto.ToString()) = row(AdicionalLiquidacion.ColumnasAdicionales.MontoTotal.ToString())
                row(_cantidadColumn) = 1
            Next
            ' May raise chbTodos_CheckedChanged. That handler is harmless here because _automat is
            ' True.
            Me.chbTodos.Checked = False

            If Me.dgvClientes.ActiveRow IsNot Nothing AndAlso _
                Me.dgvClientes.ActiveRow IsNot Nothing AndAlso _
                TypeOf Me.dgvClientes.ActiveRow.ListObject Is DataRowView Then

                ' Selection is editable only while a real data row is the active client. In every
                ' other case the Else branch locks the Selec column.
                Me.dgvAdicionales.DisplayLayout.Bands(0).Columns(_selecColumn).CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit

                Dim rowSelected As DataRow = CType(Me.dgvClientes.ActiveRow.ListObject, DataRowView).Row
                Me.txtCodigoCliente.Text = rowSelected(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).ToString()

                ' Builds a DataTable filter such as "IdCliente = 42" from the active client's id,
                ' to find that client's stored records.
                Dim rowAdicionales As DataRow() = Me._dtAdicionalesClientes.Select(String.Format("{0} = {1}", _
                                                                                    CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString, _
                                                                                    rowSelected(CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString)))

                For Each rowR As DataRow In rowAdicionales
                    ' For each stored record, finds the catalogue row whose IdAdicional equals the
                    ' record's IdAdicionalLiquidacion. It marks that row selected and copies the
                    ' stored price and quantity, so the grid shows the client's values and not the
                    ' catalogue defaults.
                    For Each row As DataRow In Me._dtAdicionales.Select(String.Format("{0} = {1}", _
                                                                                AdicionalLiquidacion.Columnas.IdAdicional.ToString, _
                                                                               rowR(AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString)))
                        row(_selecColumn) = True
                        row(AdicionalLiquidacion.Columnas.monto.ToString()) = rowR(AdicionalCliente.Columnas.monto.ToString)
                        row(_cantidadColumn) = rowR(AdicionalCliente.Columnas.cantidad.ToString)
                    Next
                Next
            Else
                Me.dgvAdicionales.DisplayLayout.Bands(0).Columns(_selecColumn).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End If
            ' Total of the rows just marked. For example, two stored add-ons at 100.00 x 1 and
            ' 50.00 x 3 give 250.00.
            CalculaTotal()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Clears the guard even after an exception, so user edits are synced again afterwards.
            _automat = False
        End Try
    End Sub

    ''' <summary>
    ''' Styles a catalogue row and decides which of its cells can be edited. It runs as the grid
    ''' initialises or refreshes a row.
    ''' </summary>
    Private Sub dgvAdicionales_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgvAdicionales.InitializeRow
        'pinto de celeste si el importe es distinto al monto de adicional
        If Not e.Row Is Nothing AndAlso _
            Not e.Row.ListObject Is Nothing AndAlso _
            TypeOf e.Row.ListObject Is DataRowView AndAlso _
            CType(e.Row.ListObject, DataRowView).Row IsNot Nothing Then
            ' A price that differs from the catalogue MontoTotal turns cyan. For example,
            ' MontoTotal 100.00 with monto 120.00 is highlighted, while 100.00 against 100.00 is
            ' cleared back to the default appearance. ActiveAppearance is set as well so the
            ' colour stays when the cell has focus.
            If CDec(CType(CType(e.Row.ListObject, DataRowView).Row, DataRow)(AdicionalLiquidacion.Columnas.monto.ToString)) _
                <> CDec(CType(CType(e.Row.ListObject, DataRowView).Row, DataRow)(AdicionalLiquidacion.ColumnasAdicionales.MontoTotal.ToString)) Then
                e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Appearance.BackColor = Color.Cyan
                e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Appearance.ForeColor = Color.Black
                e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).ActiveAppearance.BackColor = Color.Cyan
                e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).ActiveAppearance.ForeColor = Color.Black
            Else
                e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Appearance.BackColor = Nothing
                e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Appearance.ForeColor = Nothing
                e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).ActiveAppearance.BackColor = Nothing
                e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).ActiveAppearance.ForeColor = Nothing
            End If

            ' Any quantity other than the default 1 is highlighted the same way. For example, 2.50
            ' is cyan and 1.00 is plain.
            If CDec(CType(e.Row.ListObject, DataRowView).Row(AdicionalCliente.Columnas.cantidad.ToString)) _
             <> 1 Then
                e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).Appearance.BackColor = Color.Cyan
                e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).Appearance.ForeColor = Color.Black
                e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).ActiveAppearance.BackColor = Color.Cyan
                e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).ActiveAppearance.ForeColor = Color.Black
            Else
                e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).Appearance.BackColor = Nothing
                e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).Appearance.ForeColor = Nothing
                e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).ActiveAppearance.BackColor = Nothing
                e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).ActiveAppearance.ForeColor = Nothing
            End If
        End If

        'por defecto dejo las celdas sin edición
        e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ' Price and quantity start locked on every row. The checks below unlock them only for
        ' selected rows whose catalogue flags ModificaImporte / ModificaCantidad allow it.
        e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        'si está en estado activo le doy permiso para editar montos
        If CBool(e.Row.Cells(_selecColumn).Value) Then
            If CBool(e.Row.Cells(AdicionalLiquidacion.Columnas.ModificaImporte.ToString).Value) Then
                e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            End If
            If CBool(e.Row.Cells(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).Value) Then
                e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            End If
        End If
    End Sub

    ''' <summary>
    ''' Routes grid cell activation to the shared sync routine, which is also called from
    ''' chbTodos_CheckedChanged and dgvAdicionales_KeyDown.
    ''' </summary>
    Private Sub dgvAdicionales_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAdicionales.AfterCellActivate
        AfterCellActivate(dgvAdicionales.ActiveCell)
    End Sub

    ''' <summary>
    ''' Copies the state of one catalogue cell into _dtAdicionalesClientes for the active client.
    ''' Ticking Selec creates or fills a record, unticking deletes it, and editing monto or cantidad
    ''' updates the stored values and importe. It needs an active client row: if
    ''' dgvClientes.ActiveRow is Nothing, reading IdCliente throws, and the Catch reports it.
    ''' </summary>
    Private Sub AfterCellActivate(ByVal cell As Infragistics.Win.UltraWinGrid.UltraGridCell)
        Try
            If _automat Then
                Exit Sub
            End If
            ' Filter-row cells (row filtering is enabled on this grid) belong to no data row, so
            ' they are ignored.
            If cell.GetType().Equals(GetType(Infragistics.Win.UltraWinGrid.UltraGridFilterCell)) Then
                Exit Sub
            End If

            'si se está editando fuerzo a que se pierda el foco y grabe
            Me.dgvAdicionales.UpdateData()
            If Me._dtAdicionalesClientes IsNot Nothing Then
                ' Commits earlier edits. Rows deleted by a previous untick are removed from the
                ' table at this point.
                Me._dtAdicionalesClientes.AcceptChanges()
            End If

            Dim row2 As DataRow
            Dim idAdicionalLiquidacion As Integer = CInt(cell.Row.Cells(AdicionalLiquidacion.Columnas.IdAdicional.ToString).Value)
            Dim idCliente As Long = CLng(Me.dgvClientes.ActiveRow.Cells(CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString).Value)

            ' Looks up this add-on's records for this client with a filter such as
            ' "IdAdicionalLiquidacion = 7 AND IdCliente = 42". The rest of the routine works on
            ' these rows; when none are found, the price and quantity branches do nothing.
            Dim rowAdicionales As DataRow() = Me._dtAdicionalesClientes.Select(String.Format("{0} = {1} AND {2} = {3}", _
                                                                                    AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString, _
                                                                                    idAdicionalLiquidacion, _
                                                                                    AdicionalCliente.Columnas.IdCliente.ToString, _
                                                                                    idCliente))

            If cell.Column.Key = _selecColumn Then
                ' The checkbox state is read from the cell's text, so only the exact text "True"
                ' counts as ticked. Any other text takes the removal branch.
                If cell.Text = Boolean.TrueString Then
                    ' Reuses an existing record when the add-on was already assigned, so ticking
                    ' it twice does not create a duplicate.
                    If rowAdicionales.Count > 0 Then
                        row2 = rowAdicionales(0)
                    Else
                        row2 = Me._dtAdicionalesClientes.NewRow
                        Me._dtAdicionalesClientes.Rows.Add(row2)
                    End If

                    ' Fills every column that has the same name in both tables from the catalogue
                    ' row.
                    For Each rowColumn As DataColumn In Me._dtAdicionales.Columns
                        If Me._dtAdicionalesClientes.Columns.Contains(rowColumn.ColumnName) Then
                            row2(rowColumn.ColumnName) = cell.Row.Cells(rowColumn.ColumnName).Value
                        End If
                    Next

                    ' Then fills same-named columns from the active client row. This runs second,
                    ' so a column present in both source tables ends up holding the client's
                    ' value.
                    For Each rowColumn As DataColumn In CType(Me.dgvClientes.ActiveRow.ListObject, DataRowView).Row.Table.Columns
                        If Me._dtAdicionalesClientes.Columns.Contains(rowColumn.ColumnName) Then
                            row2(rowColumn.ColumnName) = Me.dgvClientes.ActiveRow.Cells(rowColumn.ColumnName).Value
                        End If
                    Next

                    ' Set by hand because the catalogue's key column is named IdAdicional while
                    ' the record column is IdAdicionalLiquidacion, so the name-matching copy above
                    ' cannot fill it.
                    row2(AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString) = idAdicionalLiquidacion
                    row2(AdicionalCliente.Columnas.monto.ToString) = CDec(cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Value)
                    row2(AdicionalCliente.Columnas.cantidad.ToString) = CDec(cell.Row.Cells(_cantidadColumn).Value)
                    ' Stored line total. For example, price 120.50 with quantity 2 gives importe
                    ' 241.00.
                    row2(_importeColumn) = CDec(cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Value) * CDec(cell.Row.Cells(_cantidadColumn).Value)

                    'permito que si puedan modificar el monto
                    If CBool(cell.Row.Cells(AdicionalLiquidacion.Columnas.ModificaImporte.ToString).Value) Then
                        cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    Else
                        cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    End If
                    If CBool(cell.Row.Cells(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).Value) Then
                        cell.Row.Cells(_cantidadColumn).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    Else
                        cell.Row.Cells(_cantidadColumn).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    End If
                Else
                    ' Delete only marks the records. They leave the table at the next
                    ' AcceptChanges, either at the start of the next sync or when saving.
                    For Each row4 As DataRow In rowAdicionales
                        row4.Delete()
                    Next

                    cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString()).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                End If
            ElseIf cell.Column.Key = AdicionalLiquidacion.Columnas.monto.ToString Then
                For Each row3 As DataRow In rowAdicionales
                    ' The edited text is assigned as-is and converted by the column's type. Empty
                    ' or non-numeric text makes CDec throw, and the error is shown by the Catch.
                    row3(AdicionalCliente.Columnas.monto.ToString) = cell.Text
                    row3(_importeColumn) = CDec(cell.Text) * CDec(cell.Row.Cells(_cantidadColumn).Value)
                Next
            ElseIf cell.Column.Key = _cantidadColumn Then
                For Each row3 As DataRow In rowAdicionales
                    ' Same as the price branch but for quantity. For example, price 80.00 with new
                    ' quantity 3 gives importe 240.00.
                    row3(AdicionalCliente.Columnas.cantidad.ToString) = cell.Text
                    row3(_importeColumn) = CDec(cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Value) * CDec(cell.Text)
                Next
            End If
            ' Pushes the grid's pending state back to its data source after the activation
            ' changes.
            Me.dgvAdicionales.UpdateData()


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Performs the same sync as AfterCellActivate, but it is raised while a cell's value is being
    ''' changed in the editor rather than when a cell is entered. A checkbox click or a typed value
    ''' therefore reaches _dtAdicionalesClientes without leaving the cell.
    ''' </summary>
    Private Sub dgvAdicionales_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgvAdicionales.CellChange
        Try
            Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell = e.Cell
            ' Honours the same guard, so programmatic writes from dgvClientes_AfterRowActivate are
            ' not synced.
            If _automat Then
                Exit Sub
            End If
            If cell.GetType().Equals(GetType(Infragistics.Win.UltraWinGrid.UltraGridFilterCell)) Then
                Exit Sub
            End If

            'si se está editando fuerzo a que se pierda el foco y grabe
            Me.dgvAdicionales.UpdateData()
            If Me._dtAdicionalesClientes IsNot Nothing Then
                Me._dtAdicionalesClientes.AcceptChanges()
            End If

            Dim row2 As DataRow
            Dim idAdicionalLiquidacion As Integer = CInt(cell.Row.Cells(AdicionalLiquidacion.Columnas.IdAdicional.ToString).Value)
            Dim idCliente As Long = CLng(Me.dgvClientes.ActiveRow.Cells(CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString).Value)

            ' Record lookup by add-on id and client id, the same filter as in AfterCellActivate.
            Dim rowAdicionales As DataRow() = Me._dtAdicionalesClientes.Select(String.Format("{0} = {1} AND {2} = {3}", _
                                                                                    AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString, _
                                                                                    idAdicionalLiquidacion, _
                                                                                    AdicionalCliente.Columnas.IdCliente.ToString, _
                                                                                    idCliente))
            If cell.Column.Key = _selecColumn Then
                ' Ticked: reuse or create the client's record for this add-on and fill it from the
                ' catalogue row, the client row and the current price and quantity.
                If cell.Text = Boolean.TrueString Then
                    If rowAdicionales.Count > 0 Then
                        row2 = rowAdicionales(0)
                    Else
                        row2 = Me._dtAdicionalesClientes.NewRow
                        Me._dtAdicionalesClientes.Rows.Add(row2)
                    End If

                    For Each rowColumn As DataColumn In Me._dtAdicionales.Columns
                        If Me._dtAdicionalesClientes.Columns.Contains(rowColumn.ColumnName) Then
                            row2(rowColumn.ColumnName) = cell.Row.Cells(rowColumn.ColumnName).Value
                        End If
                    Next

                    For Each rowColumn As DataColumn In CType(Me.dgvClientes.ActiveRow.ListObject, DataRowView).Row.Table.Columns
                        If Me._dtAdicionalesClientes.Columns.Contains(rowColumn.ColumnName) Then
                            row2(rowColumn.ColumnName) = Me.dgvClientes.ActiveRow.Cells(rowColumn.ColumnName).Value
                        End If
                    Next

                    row2(AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString) = idAdicionalLiquidacion
                    row2(AdicionalCliente.Columnas.monto.ToString) = CDec(cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Value)
                    row2(AdicionalCliente.Columnas.cantidad.ToString) = CDec(cell.Row.Cells(_cantidadColumn).Value)
                    row2(_importeColumn) = CDec(cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Value) * CDec(cell.Row.Cells(_cantidadColumn).Value)

                    'permito que si puedan modificar el monto
                    If CBool(cell.Row.Cells(AdicionalLiquidacion.Columnas.ModificaImporte.ToString).Value) Then
                        cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    Else
                        cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    End If
                    If CBool(cell.Row.Cells(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).Value) Then
                        cell.Row.Cells(_cantidadColumn).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    Else
                        cell.Row.Cells(_cantidadColumn).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    End If
                Else
                    ' Unticked: mark the client's records for this add-on as deleted. They leave
                    ' the table at the next AcceptChanges.
                    For Each row4 As DataRow In rowAdicionales
                        row4.Delete()
                    Next

                    cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString()).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                End If
            ElseIf cell.Column.Key = AdicionalLiquidacion.Columnas.monto.ToString Then
                For Each row3 As DataRow In rowAdicionales
                    ' Price edited: store the typed price and recompute importe with the row's
                    ' current quantity.
                    row3(AdicionalCliente.Columnas.monto.ToString) = cell.Text
                    row3(_importeColumn) = CDec(cell.Text) * CDec(cell.Row.Cells(_cantidadColumn).Value)
                Next
            ElseIf cell.Column.Key = _cantidadColumn Then
                For Each row3 As DataRow In rowAdicionales
                    ' Quantity edited: store the typed quantity and recompute importe with the
                    ' row's current price.
                    row3(AdicionalCliente.Columnas.cantidad.ToString) = cell.Text
                    row3(_importeColumn) = CDec(cell.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Value) * CDec(cell.Text)
                Next
            End If
            Me.dgvAdicionales.UpdateData()


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Datos"
    Private Sub dgvClientes_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgvClientes.InitializeRow

    End Sub

    ''' <summary>
    ''' Loads all three tables and binds them. Each grid is formatted only after its DataSource is
    ''' set, because the band columns those methods index exist only after binding. Any selection
    ''' held only in memory is replaced.
    ''' </summary>
    Private Sub Refrescar()
        Me._dtAdicionalesClientes = New CysaBex.Reglas.AdicionalesClientes().GetAll(True)
        Me._dtAdicionales = New DataTable
        Dim dc As DataColumn
        Dim clientes As DataTable = New DataTable

        ' The summary grid shares the same DataTable instance that the sync handlers change, so
        ' those edits appear there without rebinding.
        Me.dgvResumen.DataSource = Me._dtAdicionalesClientes
        Me.FormatearGrillaResumen()

        clientes = New CysaBex.Reglas.Clientes().GetAll()
        Me.dgvClientes.DataSource = clientes
        Me.FormatearGrillaClientes()

        Dim reglas As New CysaBex.Reglas.AdicionalesLiquidacion
        Me._dtAdicionales = reglas.GetAll

        ' Selection flag; unticked by default.
        dc = New DataColumn(_selecColumn, GetType(Boolean))
        dc.DefaultValue = False
        Me._dtAdicionales.Columns.Add(dc)

        ' Quantity that the user can change per client; defaults to 1, the value
        ' dgvAdicionales_InitializeRow treats as not highlighted.
        dc = New DataColumn(_cantidadColumn, GetType(System.Decimal))
        dc.DefaultValue = 1
        Me._dtAdicionales.Columns.Add(dc)

        dc = New DataColumn("importeTotal", GetType(System.Decimal))
        dc.DefaultValue = 0
        ' Computed per row by the DataTable: selected rows give monto * cantidad, unselected rows
        ' give 0. For example, Selec True with 50.00 x 3 gives 150.00, and Selec False gives 0
        ' whatever the price.
        dc.Expression = "IIF(Selec, monto * cantidad, 0)"
        Me._dtAdicionales.Columns.Add(dc)


        Me.dgvAdicionales.DataSource = Me._dtAdicionales
        Me.FormatearGrillaAdicionales()
    End Sub

#End Region

#Region "Formatear Grillas"
    ''' <summary>
    ''' Shows only the listed columns of the summary grid, read-only, and adds a footer total of
    ''' importe. Each indexed column must exist in the loaded table, or the indexer throws and the
    ''' caller's Catch reports it.
    ''' </summary>
    Private Sub FormatearGrillaResumen()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.dgvResumen.DisplayLayout.Bands(0)

        ' Hides every column and makes it read-only first, so only the columns named below are
        ' visible.
        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In band.Columns
            columna.Hidden = True
            columna.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Next

        band.Columns(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.Caption = "Código"
        band.Columns(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Width = 80
        band.Columns(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).MinWidth = 60
        band.Columns(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.VisiblePosition = 1

        band.Columns(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString).Header.Caption = "Tp.Doc"
        band.Columns(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString).Header.VisiblePosition = 2
        band.Columns(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString).Width = 60

        band.Columns(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).Header.Caption = "Nro.Doc"
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).Header.VisiblePosition = 3
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).Width = 100
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Caption = "Cliente"
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Width = 300
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Header.VisiblePosition = 4

        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCategoria.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCategoria.ToString).Header.Caption = "Categoría"
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCategoria.ToString).Width = 150
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCategoria.ToString).Header.VisiblePosition = 5

        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).Header.Caption = "Nombre adicional"
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).Width = 300
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).Header.VisiblePosition = 6

        band.Columns(CysaBex.Entidades.AdicionalCliente.Columnas.cantidad.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.AdicionalCliente.Columnas.cantidad.ToString).Header.Caption = "Cantidad"
        band.Columns(CysaBex.Entidades.AdicionalCliente.Columnas.cantidad.ToString).Header.VisiblePosition = 7
        band.Columns(CysaBex.Entidades.AdicionalCliente.Columnas.cantidad.ToString).Width = 120
        band.Columns(CysaBex.Entidades.AdicionalCliente.Columnas.cantidad.ToString).Format = "N2"
        band.Columns(CysaBex.Entidades.AdicionalCliente.Columnas.cantidad.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Edit mask for a signed value with up to six integer digits and two decimals. The same
        ' mask is used for the other amount columns.
        band.Columns(CysaBex.Entidades.AdicionalCliente.Columnas.cantidad.ToString).MaskInput = "{double:-6.2}"

        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Header.Caption = "Monto"
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Header.VisiblePosition = 8
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Width = 120
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Format = "N2"
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).MaskInput = "{double:-6.2}"

        band.Columns(_importeColumn).Hidden = False
        band.Columns(_importeColumn).Header.Caption = "Importe"
        band.Columns(_importeColumn).Header.VisiblePosition = 9
        band.Columns(_importeColumn).Width = 120
        band.Columns(_importeColumn).Format = "N2"
        band.Columns(_importeColumn).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(_importeColumn).MaskInput = "{double:-6.2}"

        band = Nothing


        Me.dgvResumen.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        Me.dgvResumen.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.dgvResumen.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.dgvResumen.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.dgvResumen.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        ' Refrescar calls this on each reload. The Count check adds the Sum summary only once, so
        ' the footer does not get a second total.
        If Me.dgvResumen.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            Me.dgvResumen.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
            Dim ColSum As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.dgvResumen.DisplayLayout.Bands(0).Columns(_importeColumn)
            Dim ss As Infragistics.Win.UltraWinGrid.SummarySettings
            ' Footer sum of the importe column. With lines of 241.00 and 150.00 the footer shows
            ' 391.00.
            ss = Me.dgvResumen.DisplayLayout.Bands(0).Summaries.Add(_importeColumn, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColSum)
            ss.DisplayFormat = "{0:N2}"
            ss.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            ss.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter
            Me.dgvResumen.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

    ''' <summary>
    ''' Shows only the identifying client columns, read-only, with a filter row using Contains
    ''' matching. No column is editable here, so activating a row is the only way this grid drives
    ''' the form.
    ''' </summary>
    Private Sub FormatearGrillaClientes()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.dgvClientes.DisplayLayout.Bands(0)
        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In band.Columns
            columna.Hidden = True
            columna.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Next

        band.Columns(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.Caption = "Código"
        band.Columns(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Width = 80
        band.Columns(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.VisiblePosition = 1
        band.Columns(CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString).Header.Caption = "Tp.Doc"
        band.Columns(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString).Header.VisiblePosition = 2
        band.Columns(CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString).Width = 60

        band.Columns(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).Header.Caption = "Nro.Doc"
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).Header.VisiblePosition = 3
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).Width = 100
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Caption = "Cliente"
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Width = 300
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Header.VisiblePosition = 4

        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCategoria.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCategoria.ToString).Header.Caption = "Categoría"
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCategoria.ToString).Width = 150
        band.Columns(CysaBex.Entidades.Cliente.Columnas.NombreCategoria.ToString).Header.VisiblePosition = 5

        band = Nothing

        Me.dgvClientes.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        Me.dgvClientes.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.dgvClientes.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.dgvClientes.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains

    End Sub

    ''' <summary>
    ''' Lays out the catalogue grid: selection, name, quantity, price and computed total, in that
    ''' order. Selec, cantidad and monto are editable at column level; InitializeRow and the sync
    ''' handlers set per-cell Activation on top of this.
    ''' </summary>
    Private Sub FormatearGrillaAdicionales()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.dgvAdicionales.DisplayLayout.Bands(0)
        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In band.Columns
            columna.Hidden = True
            columna.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Next

        band.Columns(_selecColumn).Hidden = False
        band.Columns(_selecColumn).Header.Caption = _selecColumn
        band.Columns(_selecColumn).CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        band.Columns(_selecColumn).Header.VisiblePosition = 1
        band.Columns(_selecColumn).Width = 80


        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.nombre.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.nombre.ToString).Header.Caption = "Nombre adicional"
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.nombre.ToString).Width = 200
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.nombre.ToString).Header.VisiblePosition = 2


        band.Columns(_cantidadColumn).Hidden = False
        band.Columns(_cantidadColumn).Header.Caption = "Cant."
        band.Columns(_cantidadColumn).Header.VisiblePosition = 3
        band.Columns(_cantidadColumn).Width = 80
        band.Columns(_cantidadColumn).Format = "N2"
        band.Columns(_cantidadColumn).MaskInput = "{double:-6.2}"
        band.Columns(_cantidadColumn).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(_cantidadColumn).CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        ' A blank prompt character keeps the masked editor from showing placeholder characters in
        ' empty positions.
        band.Columns(_cantidadColumn).PromptChar = " "c

        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Hidden = False
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Header.Caption = "Precio"
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Header.VisiblePosition = 4
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Width = 80
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Format = "N2"
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).MaskInput = "{double:-6.2}"
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        band.Columns(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).PromptChar = " "c

        band.Columns("importeTotal").Hidden = False
        band.Columns("importeTotal").Header.Caption = "Monto"
        band.Columns("importeTotal").Header.VisiblePosition = 5
        band.Columns("importeTotal").Width = 80
        band.Columns("importeTotal").Format = "N2"
        band.Columns("importeTotal").MaskInput = "{double:-6.2}"
        band.Columns("importeTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' importeTotal is an expression column, so it stays read-only.
        band.Columns("importeTotal").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        band.Columns("importeTotal").PromptChar = " "c

        band = Nothing

        Me.dgvAdicionales.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgvAdicionales.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        Me.dgvAdicionales.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.dgvAdicionales.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.dgvAdicionales.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        ' Vertical band layout, the standard row-over-row table view.
        Me.dgvAdicionales.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical

    End Sub

#End Region

#Region "Totales"
    ''' <summary>
    ''' Recomputes importe from monto * cantidad for each summary row as it is initialised, so the
    ''' displayed line total and the footer sum follow the stored price and quantity. For example,
    ''' 75.00 x 2 shows 150.00. The Contains check skips rows that lack the column.
    ''' </summary>
    Private Sub dgvResumen_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgvResumen.InitializeRow
        If e.Row.Cells.Contains(_importeColumn) Then
            e.Row.Cells(_importeColumn).Value = CDec(e.Row.Cells(AdicionalLiquidacion.Columnas.monto.ToString).Value) * CDec(e.Row.Cells(AdicionalCliente.Columnas.cantidad.ToString).Value)
        End If
    End Sub

    ''' <summary>
    ''' Adds up monto * cantidad over the selected catalogue rows only, the same rule as the
    ''' importeTotal expression, and shows the result in txtImporte with two decimals. For example,
    ''' selected rows 100.00 x 1 and 50.00 x 3 give 250.00, and with no row selected it shows 0.00.
    ''' </summary>
    Private Sub CalculaTotal()
        Dim total As Decimal = 0D
        For Each orden As DataRow In Me._dtAdicionales.Rows
            If CBool(orden(_selecColumn)) Then
                total = total + CDec(orden(AdicionalLiquidacion.Columnas.monto.ToString)) * CDec(orden(AdicionalCliente.Columnas.cantidad.ToString))
            End If
        Next
        Me.txtImporte.Text = total.ToString("N2")
    End Sub


#End Region

#Region "Exportar Informes"
    ''' <summary>
    ''' Keeps txtImporte current after each committed cell value in the catalogue grid.
    ''' </summary>
    Private Sub dgvAdicionales_AfterCellUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgvAdicionales.AfterCellUpdate
        CalculaTotal()
    End Sub

    ''' <summary>
    ''' Exports to .xls (Excel 97-2003 format), with a default file name built from the form's Name.
    ''' The data tab tbpCarga exports the client grid; any other tab exports the summary grid.
    ''' </summary>
    Private Sub tsmiAExcel_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            Me.sfdExportar.FileName = Me.Name & ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"
            ' Exports only when the dialog is confirmed with a non-blank file name.
            If Me.sfdExportar.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim()) Then
                If Me.TabControl1.SelectedTab Is Me.tbpCarga Then
                    Me.UltraGridExcelExporter1.Export(Me.dgvClientes, Me.sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                Else
                    Me.UltraGridExcelExporter1.Export(Me.dgvResumen, Me.sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same choice of grid as the Excel export, written as PDF through the document exporter.
    ''' </summary>
    Private Sub tsmiAPDF_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            Me.sfdExportar.FileName = Me.Name & ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"
            If Me.sfdExportar.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim()) Then
                If Me.TabControl1.SelectedTab Is Me.tbpCarga Then
                    Me.UltraGridDocumentExporter1.Export(Me.dgvClientes, Me.sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                Else
                    Me.UltraGridDocumentExporter1.Export(Me.dgvResumen, Me.sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Pressing Enter while a cell is in edit mode runs the sync straight away. Activation-based
    ''' syncing would otherwise wait until another cell is entered.
    ''' </summary>
    Private Sub dgvAdicionales_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvAdicionales.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Me.dgvAdicionales.ActiveCell IsNot Nothing AndAlso Me.dgvAdicionales.ActiveCell.IsInEditMode Then
                    AfterCellActivate(Me.dgvAdicionales.ActiveCell)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Keyboard shortcuts: F5 reloads and F4 saves. F4 works only while the save button is enabled,
    ''' so disabling tsbGrabar also disables the shortcut.
    ''' </summary>
    Private Sub AdicionalesClientes_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(Me.tsbRefrescar, New EventArgs)
        ElseIf e.KeyCode = Keys.F4 And Me.tsbGrabar.Enabled Then
            tsbGrabar_Click(Me.tsbGrabar, New EventArgs)
        End If
    End Sub
End Class
