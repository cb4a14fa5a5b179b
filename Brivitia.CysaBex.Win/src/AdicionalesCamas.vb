' Lets the user assign additional charges from a catalogue to beds and saves those assignments.
' Three tables work together: the assignment table (shown in dgvResumen and saved), the bed list
' (dgvCamas) and the catalogue (dgvAdicionales) with added Selec and cantidad columns. Activating
' a bed copies that bed's assignments into the catalogue's Selec, monto and cantidad. User edits
' in the catalogue, or the select-all checkbox, then add, delete or update rows in the assignment
' table. Refrescar must run before any handler, because it creates both tables, and _automat stops
' handlers from treating writes made by code as user edits.
Imports Infragistics.Win.UltraWinGrid

Public Class AdicionalesCamas

#Region "Variables"

    ''' <summary>
    ''' Holds the assignments of catalogue items to beds for every bed, not only the active one; the
    ''' selection handlers edit it in memory and the save button passes the whole table to
    ''' GrabarAdicionalesCamas.
    ''' </summary>
    Private _dtAdicionalesCamas As DataTable ' CysaBex.AdicionalesCamas.GetAll
    ''' <summary>
    ''' Its Selec, monto and cantidad values describe the active bed only. dgvCamas_AfterRowActivate
    ''' overwrites them on every bed change, so they are a working copy and are never saved
    ''' directly.
    ''' </summary>
    Private _dtAdicionales As DataTable ' CysaBex.AdicionalesLiquidacion.GetAll + Selec
    ''' <summary>
    ''' Set only while dgvCamas_AfterRowActivate rewrites the catalogue. While it is set, CellChange
    ''' returns at once and chbTodos_CheckedChanged does not look for a bed, so those writes never
    ''' reach the assignment table.
    ''' </summary>
    Private _automat As Boolean = False
    ' Columnas 
    Private Const _selecColumn As String = "Selec"
    ''' <summary>
    ''' Names both the column Refrescar adds to the catalogue (default 1) and the matching grid
    ''' cell; it is also used to write the assignment's quantity in the grid handlers.
    ''' </summary>
    Private Const _cantidadColumn As String = "cantidad"
    ''' <summary>
    ''' Names the derived column in the assignment table that holds monto × cantidad; it is
    ''' recomputed on every write and summed in the summary grid's footer.
    ''' </summary>
    Private Const _importeColumn As String = "importe"

#End Region

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#Region "Eventos"

    ''' <summary>
    ''' Loads all data once the base form has loaded. A failure is shown in a dialog and the form
    ''' stays open with whatever was bound before the exception.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 acts like the refresh button. F4 acts like the save button only while that button is
    ''' enabled.
    ''' </summary>
    Private Sub AdicionalesCamas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs())
        ElseIf e.KeyCode = Keys.F4 And tsbGrabar.Enabled Then
            tsbGrabar_Click(tsbGrabar, New EventArgs())
        End If
    End Sub

    Private Sub tsbGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try
            ' Pushes any value still being edited in the catalogue grid into its bound row before
            ' the assignment table is committed and saved.
            dgvAdicionales.UpdateData()
            ' AcceptChanges marks every row Unchanged and removes rows marked Deleted, so the
            ' table passed on holds only the current assignments.
            _dtAdicionalesCamas.AcceptChanges()
            Dim biz As New CysaBex.Reglas.AdicionalesCamas
            biz.GrabarAdicionalesCamas(Me._dtAdicionalesCamas)
            MessageBox.Show("Se actualizaron los adicionales para la cama.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloads all three tables from the business layer so the grids show the stored state
            ' after the save.
            Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the Selec flag directly on every catalogue row and, for the active bed, adds or
    ''' removes its assignment rows as CellChange does. The total is not recalculated here.
    ''' </summary>
    Private Sub chbTodos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbTodos.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        ' Stays Nothing when _automat is set or no bed row is active; the loop then only rewrites
        ' Selec and leaves the assignment table untouched.
        Dim drCama As DataRow = Nothing
        If Not _automat AndAlso Me.dgvCamas.ActiveRow IsNot Nothing AndAlso TypeOf Me.dgvCamas.ActiveRow.ListObject Is DataRowView Then
            drCama = CType(Me.dgvCamas.ActiveRow.ListObject, DataRowView).Row
            ' Commits earlier pending edits to the assignment table before the bulk add or delete
            ' below.
            Me._dtAdicionalesCamas.AcceptChanges()
        End If
        For Each dr As DataRow In _dtAdicionales.Rows
            ' This direct DataRow write does not go through the grid's CellChange handler, so the
            ' next line updates the assignment rows itself.
            dr(_selecColumn) = chbTodos.Checked
            If drCama IsNot Nothing Then SincronizarAdicionalCama(dr, drCama, chbTodos.Checked)
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds, updates or deletes the assignment rows of one catalogue item for one bed. When
    ''' unselecting, it deletes every match. When selecting, it reuses the first match or appends a
    ''' new row. It then copies same-named columns first from the catalogue row and then from the
    ''' bed row, so bed values win where names clash. Finally it writes the item id, monto, cantidad
    ''' and importe explicitly.
    ''' </summary>
    Private Sub SincronizarAdicionalCama(ByVal drAdicional As DataRow, ByVal drCama As DataRow, ByVal selec As Boolean)
        ' Both ids are placed unquoted in the filter expression, so they are compared as numbers,
        ' for example "idAdicionalLiquidacion = 3 AND IdCama = 7".
        Dim drAdic() As DataRow = _dtAdicionalesCamas.Select(String.Format("{0} = {1} AND {2} = {3}", Entidades.AdicionalCama.Columnas.idAdicionalLiquidacion.ToString, drAdicional(Entidades.AdicionalLiquidacion.Columnas.IdAdicional.ToString), Entidades.AdicionalCama.Columnas.IdCama.ToString, drCama(Entidades.Cama.Columnas.IdCama.ToString)))
        If Not selec Then
            For Each dr As DataRow In drAdic
                dr.Delete()
            Next
            Return
        End If
        Dim drAdicionalCama As DataRow
        If drAdic.Length > 0 Then
            drAdicionalCama = drAdic(0)
        Else
            drAdicionalCama = _dtAdicionalesCamas.NewRow
            _dtAdicionalesCamas.Rows.Add(drAdicionalCama)
        End If
        For Each dc As DataColumn In _dtAdicionales.Columns
            If _dtAdicionalesCamas.Columns.Contains(dc.ColumnName) Then drAdicionalCama(dc.ColumnName) = drAdicional(dc)
        Next
        For Each dc As DataColumn In drCama.Table.Columns
            If _dtAdicionalesCamas.Columns.Contains(dc.ColumnName) Then drAdicionalCama(dc.ColumnName) = drCama(dc)
        Next
        ' Written after the copy loops because the catalogue key column is IdAdicional, so the
        ' copy by name alone would not fill the assignment's item id.
        drAdicionalCama(CysaBex.Entidades.AdicionalCama.Columnas.IdAdicionalLiquidacion.ToString) = drAdicional(CysaBex.Entidades.AdicionalLiquidacion.Columnas.IdAdicional.ToString)
        drAdicionalCama(CysaBex.Entidades.AdicionalCama.Columnas.monto.ToString) = CType(drAdicional(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString), Decimal)
        drAdicionalCama(CysaBex.Entidades.AdicionalCama.Columnas.cantidad.ToString) = CType(drAdicional(_cantidadColumn), Decimal)
        ' importe is monto × cantidad taken from the catalogue row; for example, monto 150 and
        ' cantidad 2 give 300.
        drAdicionalCama(_importeColumn) = Decimal.Multiply(CType(drAdicional(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString), Decimal), CType(drAdicional(_cantidadColumn), Decimal))
    End Sub

    ''' <summary>
    ''' Runs when a bed becomes active. It resets every catalogue row to unselected, list amount and
    ''' quantity 1, then marks the items this bed already has with their stored monto and cantidad,
    ''' and recomputes the total. Without a bed row, Selec becomes read-only.
    ''' </summary>
    Private Sub dgvCamas_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCamas.AfterRowActivate
        Try
            _automat = True  ' Desabilitamos los manejadores de eventos aca
            Dim myDr As DataRow = Nothing
            ' Limpiamos todos los seleccionados
            For Each dr As DataRow In _dtAdicionales.Rows
                dr(_selecColumn) = False
                ' Restores the amount from the list amount (MontoTotal). InitializeRow
                ' compares monto with that same column to decide the cyan highlight, so a reset
                ' row shows no highlight.
                dr(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString) = dr(CysaBex.Entidades.AdicionalLiquidacion.ColumnasAdicionales.MontoTotal.ToString)
                ' 1 matches the column's default and the value InitializeRow treats as not
                ' highlighted.
                dr(_cantidadColumn) = 1
            Next
            ' If the box was checked, this raises chbTodos_CheckedChanged. Because _automat is
            ' still set, that handler only clears Selec again and does not touch the assignment
            ' rows.
            chbTodos.Checked = False
            If Me.dgvCamas.ActiveRow IsNot Nothing AndAlso Me.dgvCamas.ActiveRow IsNot Nothing AndAlso TypeOf Me.dgvCamas.ActiveRow.ListObject Is DataRowView Then
                ' Selec is editable only while a bed is active, so CellChange always finds an
                ' active bed when the user ticks an item.
                dgvAdicionales.DisplayLayout.Bands(0).Columns.Item(_selecColumn).CellActivation = Activation.AllowEdit ' hacemos editable la columna que selecciona
                myDr = CType((Me.dgvCamas.ActiveRow.ListObject), DataRowView).Row
                Me.txtCodigoCama.Text = myDr(CysaBex.Entidades.Cama.Columnas.CodigoCama.ToString).ToString
                ' Recorremos los adicionales de la cama
                For Each drAdic As DataRow In _dtAdicionalesCamas.Select(String.Format("{0} = {1}", CysaBex.Entidades.Cama.Columnas.IdCama.ToString, myDr(CysaBex.Entidades.Cama.Columnas.IdCama.ToString)))
                    For Each drAdicional As DataRow In _dtAdicionales.Select(String.Format("{0} = {1}", CysaBex.Entidades.AdicionalLiquidacion.Columnas.IdAdicional.ToString, drAdic(CysaBex.Entidades.AdicionalCama.Columnas.idAdicionalLiquidacion.ToString)))
                        drAdicional(_selecColumn) = True
                        drAdicional(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString) = drAdic(CysaBex.Entidades.AdicionalCama.Columnas.monto.ToString)
                        drAdicional(_cantidadColumn) = drAdic(CysaBex.Entidades.AdicionalCama.Columnas.cantidad.ToString)
                    Next
                Next

            Else
                dgvAdicionales.DisplayLayout.Bands(0).Columns.Item(_selecColumn).CellActivation = Activation.Disabled ' Deshabilitamos el editar
            End If

            ' The total comes from the catalogue values just written, so it shows the active bed's
            ' charges.
            Me.CalculaTotal()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Cleared on every exit, also when an exception is thrown.
            _automat = False
        End Try


    End Sub

    ''' <summary>
    ''' Runs for each row when it is bound and again when its data changes. Monto and quantity are
    ''' highlighted when they differ from their defaults (the list amount MontoTotal and 1).
    ''' </summary>
    Private Sub dgvAdicionales_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgvAdicionales.InitializeRow
        ' Highlighting is applied only when the row is bound to a DataRow; the editability rules
        ' below run for every row.
        If e.Row IsNot Nothing AndAlso e.Row.ListObject IsNot Nothing AndAlso TypeOf e.Row.ListObject Is DataRowView AndAlso CType(e.Row.ListObject, DataRowView).Row IsNot Nothing Then
            If CDec(CType(CType(e.Row.ListObject, DataRowView).Row, DataRow)(Entidades.AdicionalLiquidacion.Columnas.monto.ToString)) <> CDec(CType(CType(e.Row.ListObject, DataRowView).Row, DataRow)(Entidades.AdicionalLiquidacion.ColumnasAdicionales.MontoTotal.ToString)) Then
                e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Appearance.BackColor = Color.Cyan
                e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Appearance.ForeColor = Color.Black
                e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).ActiveAppearance.BackColor = Color.Cyan
                e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).ActiveAppearance.ForeColor = Color.Black
            Else
                e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Appearance.BackColor = Color.Empty
                e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Appearance.ForeColor = Color.Empty
                e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).ActiveAppearance.BackColor = Color.Empty
                e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).ActiveAppearance.ForeColor = Color.Empty
            End If
            ' A stored quantity such as 2.5 is highlighted; exactly 1 is not.
            If CDec(CType(CType(e.Row.ListObject, DataRowView).Row, DataRow)(Entidades.AdicionalCama.Columnas.cantidad.ToString)) <> 1 Then
                e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).Appearance.BackColor = Color.Cyan
                e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).Appearance.ForeColor = Color.Black
                e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).ActiveAppearance.BackColor = Color.Cyan
                e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).ActiveAppearance.ForeColor = Color.Black
            Else
                e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).Appearance.BackColor = Color.Empty
                e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).Appearance.ForeColor = Color.Empty
                e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).ActiveAppearance.BackColor = Color.Empty
                e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).ActiveAppearance.ForeColor = Color.Empty
            End If
        End If
        ' Both editable cells start disabled on each pass. Only a selected row whose flags allow
        ' it gets them back; for example, with Selec True, ModificaImporte True and
        ' ModificaCantidad False, only monto is editable.
        e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Activation = Activation.Disabled
        e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).Activation = Activation.Disabled

        ' Si esta seleccionado controlamos los permitidos
        If CBool(e.Row.Cells.Item(_selecColumn).Value) Then
            If CBool(e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.ModificaImporte.ToString).Value) Then
                e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Activation = Activation.AllowEdit
            End If
            If CBool(e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).Value) Then
                e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).Activation = Activation.AllowEdit
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a user edit in the catalogue grid into changes to the active bed's assignments.
    ''' Ticking Selec adds or updates the row, unticking it deletes the rows, and editing monto or
    ''' cantidad updates the matching rows and their importe. It reads the cell's Text because
    ''' during CellChange the typed value has not yet reached the cell's Value.
    ''' </summary>
    Private Sub dgvAdicionales_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgvAdicionales.CellChange
        Try
            If _automat Then Return
            ' Typing in the grid's filter row also raises CellChange; those cells are not
            ' catalogue data.
            If e.Cell.GetType.Equals(GetType(Infragistics.Win.UltraWinGrid.UltraGridFilterCell)) Then Return
            ' Commits pending changes to the assignment table before the rows for this item and
            ' bed are looked up and changed.
            If Me._dtAdicionalesCamas IsNot Nothing Then Me._dtAdicionalesCamas.AcceptChanges()

            Dim idAdicional As Integer = CInt(e.Cell.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.IdAdicional.ToString).Value)
            ' Reads the bed id from the active bed row; AfterRowActivate keeps Selec read-only
            ' when there is none.
            Dim idCama As Long = CLng(Me.dgvCamas.ActiveRow.Cells(Entidades.Cama.Columnas.IdCama.ToString).Value)
            Dim drAdic() As DataRow = _dtAdicionalesCamas.Select(String.Format("{0} = {1} AND {2} = {3}", Entidades.AdicionalCama.Columnas.idAdicionalLiquidacion.ToString, idAdicional, Entidades.AdicionalCama.Columnas.IdCama.ToString, idCama))
            Dim drAdicionalCama As DataRow   'Fila de AdicionaleCamas
            ' Verificamos que columna cambio
            If e.Cell.Column.Key = _selecColumn Then
                ' The checkbox cell's Text already holds the new state, "True" or "False", while
                ' its Value still holds the old one.
                If e.Cell.Text = Boolean.TrueString Then
                    If drAdic.Count > 0 Then ' existe el registro le ponemos el id a la fila de AdicionalesClientes
                        drAdicionalCama = drAdic(0)
                    Else  ' Agregamos una fila a AdicionalesClientes
                        drAdicionalCama = _dtAdicionalesCamas.NewRow
                        _dtAdicionalesCamas.Rows.Add(drAdicionalCama)
                    End If

                    ' Establecemos las columnas de la cama en la tabla nueva
                    For Each dc As DataColumn In _dtAdicionales.Columns
                        ' Same copy order as SincronizarAdicionalCama, but values come from the
                        ' grid cells, so a later bed column overwrites a catalogue column with the
                        ' same name.
                        If _dtAdicionalesCamas.Columns.Contains(dc.ColumnName) Then
                            drAdicionalCama(dc.ColumnName) = e.Cell.Row.Cells(dc.ColumnName).Value
                        End If
                    Next
                    For Each dc As DataColumn In CType(Me.dgvCamas.ActiveRow.ListObject, DataRowView).Row.Table.Columns
                        If _dtAdicionalesCamas.Columns.Contains(dc.ColumnName) Then
                            drAdicionalCama(dc.ColumnName) = Me.dgvCamas.ActiveRow.Cells(dc.ColumnName).Value
                        End If
                    Next

                    drAdicionalCama(CysaBex.Entidades.AdicionalCama.Columnas.IdAdicionalLiquidacion.ToString) = idAdicional
                    drAdicionalCama(CysaBex.Entidades.AdicionalCama.Columnas.monto.ToString) = CType(e.Cell.Row.Cells(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Value, Decimal)
                    drAdicionalCama(CysaBex.Entidades.AdicionalCama.Columnas.cantidad.ToString) = CType(e.Cell.Row.Cells(_cantidadColumn).Value, Decimal)
                    ' Here monto and cantidad are read from Value, which is current because only
                    ' Selec is being edited; for example, 60 × 3 gives 180.
                    drAdicionalCama(_importeColumn) = Decimal.Multiply(CType(e.Cell.Row.Cells(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Value, Decimal), CType(e.Cell.Row.Cells(_cantidadColumn).Value, Decimal))


                    ' Applies the same ModificaImporte and ModificaCantidad rules as InitializeRow
                    ' at once, so the amount cells open up as soon as the item is ticked.
                    If CBool(e.Cell.Row.Cells(CysaBex.Entidades.AdicionalLiquidacion.Columnas.ModificaImporte.ToString).Value) Then
                        e.Cell.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Activation = Activation.AllowEdit
                    Else
                        e.Cell.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Activation = Activation.Disabled
                    End If
                    If CBool(e.Cell.Row.Cells(CysaBex.Entidades.AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).Value) Then
                        e.Cell.Row.Cells(_cantidadColumn).Activation = Activation.AllowEdit
                    Else
                        e.Cell.Row.Cells(_cantidadColumn).Activation = Activation.Disabled
                    End If
                Else
                    ' Deletes every assignment of this item for the active bed.
                    For Each dr As DataRow In drAdic
                        dr.Delete()
                    Next
                    e.Cell.Row.Cells(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Activation = Activation.Disabled
                End If

            ElseIf e.Cell.Column.Key = Entidades.AdicionalLiquidacion.Columnas.monto.ToString Then
                ' Only existing assignment rows change. If the item is not selected for this bed,
                ' drAdic is empty and the new amount stays in the catalogue only.
                For Each dr As DataRow In drAdic
                    dr(Entidades.AdicionalCama.Columnas.monto.ToString) = e.Cell.Text
                    ' The new monto comes from Text and the quantity from the cell Value; typing
                    ' 50 with quantity 3 gives importe 150. Text that is not a number throws, and
                    ' the catch shows the message.
                    dr(_importeColumn) = Decimal.Multiply(CType(e.Cell.Text, Decimal), CType(e.Cell.Row.Cells(_cantidadColumn).Value, Decimal))
                Next
            ElseIf e.Cell.Column.Key = _cantidadColumn Then
                For Each dr As DataRow In drAdic
                    dr(Entidades.AdicionalCama.Columnas.cantidad.ToString) = e.Cell.Text
                    ' Mirror of the monto branch: for example, monto 40 with a typed quantity of
                    ' 2.5 gives importe 100.
                    dr(_importeColumn) = Decimal.Multiply(CType(e.Cell.Row.Cells(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Value, Decimal), CType(e.Cell.Text, Decimal))
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub dgvCamas_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgvCamas.InitializeRow

    End Sub

#End Region

#Region "Metodos privados"

    ''' <summary>
    ''' Rebuilds every data source in turn: assignments into the summary grid, beds into the bed
    ''' grid, and the catalogue into the selection grid. Each grid is formatted right after it is
    ''' bound, because the formatting methods address its columns by name.
    ''' </summary>
    Private Sub Refrescar()
        Me._dtAdicionalesCamas = (New Reglas.AdicionalesCamas).GetAll(True)

        Me._dtAdicionales = New DataTable
        Dim dc As DataColumn
        Dim dtCamas As New DataTable

        Me.dgvResumen.DataSource = _dtAdicionalesCamas
        FormatearGrillaResumen()

        dtCamas = (New Reglas.Camas).GetCamasClientes(Nothing, Nothing, True)
        Me.dgvCamas.DataSource = dtCamas
        FormatearGrillaCamas()

        Dim biz As New CysaBex.Reglas.AdicionalesLiquidacion()
        Me._dtAdicionales = biz.GetAll()
        ' Both extra columns are added before binding so the grid's band includes them. Rows
        ' already in the table take the DefaultValue, so each item starts unselected with quantity
        ' 1.
        dc = New DataColumn(_selecColumn, GetType(Boolean))
        dc.DefaultValue = False
        Me._dtAdicionales.Columns.Add(dc)
        dc = New DataColumn(_cantidadColumn, GetType(Decimal))
        dc.DefaultValue = 1
        Me._dtAdicionales.Columns.Add(dc)
        Me.dgvAdicionales.DataSource = _dtAdicionales
        FormatearGrillaAdicionales()

    End Sub

    ''' <summary>
    ''' Hides and disables every column, then shows a fixed set in a fixed order, so any other
    ''' column returned by the business layer stays hidden. Each named column must exist in the
    ''' assignment table.
    ''' </summary>
    Private Sub FormatearGrillaResumen()
        With Me.dgvResumen.DisplayLayout.Bands(0)
            Dim bandcolumnEnumerator As Infragistics.Win.UltraWinGrid.ColumnEnumerator = .Columns.GetEnumerator()
            While bandcolumnEnumerator.MoveNext()
                Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn = bandcolumnEnumerator.Current
                col.Hidden = True
                col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            End While

            ' Cama
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.CodigoCama.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.CodigoCama.ToString).Header.Caption = "Código Cama"
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.CodigoCama.ToString).Width = 80
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.CodigoCama.ToString).Header.VisiblePosition = 1

            .Columns.Item(CysaBex.Entidades.Cama.Columnas.Estado.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.Estado.ToString).Header.Caption = "Estado"
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.Estado.ToString).Header.VisiblePosition = 2
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.Estado.ToString).Width = 80

            .Columns.Item(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Caption = "Cliente"
            .Columns.Item(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Width = 300
            .Columns.Item(CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Header.VisiblePosition = 3

            .Columns.Item(CysaBex.Entidades.CamaCliente.Columnas.UsuarioEmbarcacion.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.CamaCliente.Columnas.UsuarioEmbarcacion.ToString).Header.Caption = "Usa la cama"
            .Columns.Item(CysaBex.Entidades.CamaCliente.Columnas.UsuarioEmbarcacion.ToString).Width = 80
            .Columns.Item(CysaBex.Entidades.CamaCliente.Columnas.UsuarioEmbarcacion.ToString).Header.VisiblePosition = 4


            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).Header.Caption = "Nombre adicional"
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).Width = 300
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).Header.VisiblePosition = 5

            .Columns.Item(CysaBex.Entidades.AdicionalCama.Columnas.cantidad.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.AdicionalCama.Columnas.cantidad.ToString).Header.Caption = "Cantidad"
            .Columns.Item(CysaBex.Entidades.AdicionalCama.Columnas.cantidad.ToString).Header.VisiblePosition = 6
            .Columns.Item(CysaBex.Entidades.AdicionalCama.Columnas.cantidad.ToString).Width = 120
            .Columns.Item(CysaBex.Entidades.AdicionalCama.Columnas.cantidad.ToString).Format = "N2"
            .Columns.Item(CysaBex.Entidades.AdicionalCama.Columnas.cantidad.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Header.Caption = "Monto"
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Header.VisiblePosition = 7
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Width = 120
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Format = "N2"
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Header.Caption = "Monto"
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Header.VisiblePosition = 7
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Width = 120
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Format = "N2"
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns.Item(_importeColumn).Hidden = False
            .Columns.Item(_importeColumn).Header.Caption = "Importe"
            .Columns.Item(_importeColumn).Header.VisiblePosition = 8
            .Columns.Item(_importeColumn).Width = 120
            .Columns.Item(_importeColumn).Format = "N2"
            .Columns.Item(_importeColumn).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End With

        Me.dgvResumen.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgvResumen.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.dgvResumen.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.dgvResumen.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.dgvResumen.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        ' Totales
        If Me.dgvResumen.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            Me.dgvResumen.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
            Dim colImporte As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.dgvResumen.DisplayLayout.Bands(0).Columns.Item(_importeColumn)
            Dim colSummary As Infragistics.Win.UltraWinGrid.SummarySettings = Me.dgvResumen.DisplayLayout.Bands(0).Summaries.Add(_importeColumn, Infragistics.Win.UltraWinGrid.SummaryType.Sum, colImporte)

            colSummary.DisplayFormat = "{0:N2}"
            colSummary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' The sum is shown both in the fixed footer and in the footer of each group-by row.
            colSummary.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter _
                                                Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed

            Me.dgvResumen.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

    ''' <summary>
    ''' The bed grid is read-only. Every column is disabled and only code, state and client
    ''' are shown.
    ''' </summary>
    Private Sub FormatearGrillaCamas()
        With Me.dgvCamas.DisplayLayout.Bands(0)
            Dim bandcolumnEnumerator As Infragistics.Win.UltraWinGrid.ColumnEnumerator = .Columns.GetEnumerator()
            While bandcolumnEnumerator.MoveNext()
                Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn = bandcolumnEnumerator.Current
                col.Hidden = True
                col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            End While

            ' Cama
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.CodigoCama.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.CodigoCama.ToString).Header.Caption = "Código Cama"
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.CodigoCama.ToString).Width = 80
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.CodigoCama.ToString).Header.VisiblePosition = 1

            .Columns.Item(CysaBex.Entidades.Cama.Columnas.Estado.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.Estado.ToString).Header.Caption = "Estado"
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.Estado.ToString).Header.VisiblePosition = 2
            .Columns.Item(CysaBex.Entidades.Cama.Columnas.Estado.ToString).Width = 80

            .Columns.Item(CysaBex.Entidades.Cliente.Columnas.RazonSocial.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.Cliente.Columnas.RazonSocial.ToString).Header.Caption = "Cliente"
            .Columns.Item(CysaBex.Entidades.Cliente.Columnas.RazonSocial.ToString).Width = 300
            .Columns.Item(CysaBex.Entidades.Cliente.Columnas.RazonSocial.ToString).Header.VisiblePosition = 3


        End With

        Me.dgvCamas.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgvCamas.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.dgvCamas.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.dgvCamas.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
    End Sub

    ''' <summary>
    ''' Same hide-all-then-show pattern as the other grids, showing Selec, name, quantity and
    ''' amount. The column-level AllowEdit set here for monto and cantidad is overridden cell by
    ''' cell in InitializeRow.
    ''' </summary>
    Private Sub FormatearGrillaAdicionales()
        With Me.dgvAdicionales.DisplayLayout.Bands(0)
            Dim bandcolumnEnumerator As Infragistics.Win.UltraWinGrid.ColumnEnumerator = .Columns.GetEnumerator()
            While bandcolumnEnumerator.MoveNext()
                Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn = bandcolumnEnumerator.Current
                col.Hidden = True
                col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            End While

            .Columns.Item(_selecColumn).Hidden = False
            .Columns.Item(_selecColumn).Header.Caption = _selecColumn
            .Columns.Item(_selecColumn).CellActivation = Activation.AllowEdit
            .Columns.Item(_selecColumn).Header.VisiblePosition = 1
            .Columns.Item(_selecColumn).Width = 80

            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.Nombre.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.Nombre.ToString).Header.Caption = "Nombre adicional"
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.Nombre.ToString).Width = 300
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.Nombre.ToString).Header.VisiblePosition = 2

            .Columns.Item(_cantidadColumn).Hidden = False
            .Columns.Item(_cantidadColumn).Header.Caption = "Cantidad"
            .Columns.Item(_cantidadColumn).Header.VisiblePosition = 3
            .Columns.Item(_cantidadColumn).Width = 80
            .Columns.Item(_cantidadColumn).Format = "N2"
            .Columns.Item(_cantidadColumn).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns.Item(_cantidadColumn).CellActivation = Activation.AllowEdit

            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Hidden = False
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Header.Caption = "Monto"
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Header.VisiblePosition = 4
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Width = 120
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Format = "N2"
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns.Item(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString).CellActivation = Activation.AllowEdit
        End With

        Me.dgvAdicionales.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgvAdicionales.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgvAdicionales.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.dgvAdicionales.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Me.dgvAdicionales.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains

        ' Horizontal view style lays out the band's rows and columns as a flat table.
        Me.dgvAdicionales.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
    End Sub


    ''' <summary>
    ''' Recomputes importe from monto and cantidad each time a summary row is initialised or its
    ''' data changes, so rows loaded from the business layer also show the product; for example,
    ''' monto 120 and cantidad 1.5 give 180.
    ''' </summary>
    Private Sub dgvResumen_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgvResumen.InitializeRow
        If e.Row.Cells.Contains(_importeColumn) Then ' Para que lo actualice
            e.Row.Cells(_importeColumn).Value = Decimal.Multiply(CType(e.Row.Cells(Entidades.AdicionalLiquidacion.Columnas.monto.ToString).Value, Decimal), _
                                                                 CType(e.Row.Cells(Entidades.AdicionalCama.Columnas.cantidad.ToString).Value, Decimal))
        End If
    End Sub

    ''' <summary>
    ''' Totals the catalogue's selected rows, which hold the active bed's values, not the whole
    ''' assignment table. For example, selected rows 100 × 1 and 40 × 2.5 give 200, shown with two
    ''' decimals.
    ''' </summary>
    Private Sub CalculaTotal()
        Dim total As Decimal = 0
        Dim importe As Decimal

        For Each dr As DataRow In _dtAdicionales.Rows
            If CBool(dr(_selecColumn)) Then
                importe = Decimal.Multiply(CType(dr(CysaBex.Entidades.AdicionalLiquidacion.Columnas.monto.ToString), Decimal), CType(dr(CysaBex.Entidades.AdicionalCama.Columnas.cantidad.ToString), Decimal))
                total = Decimal.Add(total, importe)
            End If
        Next
        Me.txtImporte.Text = total.ToString("N2")
    End Sub

    ''' <summary>
    ''' Recalculates after each committed cell edit in the catalogue grid, such as a changed amount,
    ''' quantity or Selec.
    ''' </summary>
    Private Sub dgvAdicionales_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgvAdicionales.AfterCellUpdate
        CalculaTotal()
    End Sub

#End Region

End Class
