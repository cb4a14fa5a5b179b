' Windows form for linking inmuebles to adicionales. The upper grid lists inmuebles from the rules
' layer, and the lower grid lists the adicionales catalogue. Selecting an inmueble checks the
' adicionales already stored for it and shows their stored amounts. Ticking or unticking a
' checkbox adds or deletes rows in the in-memory table _dtInmueblesAdicionales, which Grabar sends
' back and then reloads. The _automat flag stops CellValueChanged from editing that table while
' SelectionChanged rewrites the grid itself.
Imports Brivitia.Reglas
Imports Infragistics.Win.UltraWinEditors
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Public Class InmueblesAdicionales
    Private _publicos As Publicos
    ''' <summary>
    ''' In-memory pairs of inmueble and adicional. New rows fill column 0 with IdInmueble, column 1
    ''' with IdAdicional and column 2 with Monto, by position.
    ''' </summary>
    Private _dtInmueblesAdicionales As DataTable
    ''' <summary>
    ''' True only while SelectionChanged fills the checkboxes. Without it, loading a selection would
    ''' add or delete pairs as if the user had clicked.
    ''' </summary>
    Private _automat As Boolean = False
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            ' Filled before any grid is bound, because SelectionChanged filters this table and
            ' loops over dgvAdicionales if binding dgvInmuebles raises that event.
            _dtInmueblesAdicionales = New SiCAP.Reglas.InmueblesAdicionales().GetAll

            Dim dtInmuebles As New DataTable
            Dim dtAdicionales As New DataTable

            dtAdicionales = New SiCAP.Reglas.Adicionales().GetAll()
            CargarAdicionales(dtAdicionales)
            dtInmuebles = New SiCAP.Reglas.Inmuebles().GetInmueblesPropietarios(0, 0, "TODOS", "TODOS")
            dgvInmuebles.DataSource = dtInmuebles

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
        'Inmuebles en rojo, ya que en estos no anda la búsqueda ya que no tienen titular
        'Deberían ser eliminados
        For Each row As DataGridViewRow In dgvInmuebles.Rows
            ' A DBNull value gives "" from ToString, so rows with no client name are marked too.
            If row.Cells("nombreCliente").Value.ToString() = "" Then
                row.DefaultCellStyle.ForeColor = Color.Tomato
            End If
        Next
    End Sub

    Private Sub InmueblesAdicionales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs())
        ElseIf e.KeyCode = Keys.F4 And tsbGrabar.Enabled Then
            tsbGrabar_Click(tsbGrabar, New EventArgs())
        End If
    End Sub

    Private Sub dgvInmuebles_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvInmuebles.SelectionChanged
        Try
            _automat = True
            ' Resets every adicional to unchecked with its catalogue amount. The highlight is
            ' cleared by copying the back colour of the IdAdicional cell.
            For Each row As DataGridViewRow In dgvAdicionales.Rows
                row.Cells("Selec").Value = False
                row.Cells("Monto").Value = row.Cells("MontoOriginal").Value
                row.Cells("Monto").Style.BackColor = row.Cells("IdAdicional").Style.BackColor
            Next

            ' Unticking chbTodos may clear every Selec cell, but _automat is still True, so no
            ' pairs are deleted.
            chbTodos.Checked = False

            If dgvInmuebles.SelectedRows.Count > 0 Then

                txtNumeroInmueble.Text = dgvInmuebles.Rows.Item(dgvInmuebles.SelectedRows.Item(0).Index).Cells("IdInmueble").Value.ToString()

                ' The filter is built from the textbox text, so txt "15" gives "IdInmueble = 15".
                ' Select skips rows already marked Deleted.
                For Each drNew As DataRow In _dtInmueblesAdicionales.Select("IdInmueble = " & txtNumeroInmueble.Text)
                    For Each row As DataGridViewRow In dgvAdicionales.Rows
                        If row.Cells("IdAdicional").Value.ToString().Trim() = drNew.Item("IdAdicional").ToString().Trim() Then
                            row.Cells("Selec").Value = True
                            row.Cells("Monto").Value() = Decimal.Parse(drNew.Item("Monto").ToString())

                            ' Cyan marks a stored amount that differs from the catalogue amount,
                            ' for example a stored 150 against an original of 120.
                            If Not Decimal.Parse(row.Cells("Monto").Value.ToString()) = Decimal.Parse(row.Cells("MontoOriginal").Value.ToString()) Then
                                row.Cells("Monto").Style.BackColor = Color.Cyan
                            Else
                                row.Cells("Monto").Style.BackColor = row.Cells("IdAdicional").Style.BackColor
                            End If
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Cleared in Finally so that a failure does not leave checkbox edits ignored for good.
            _automat = False
        End Try
    End Sub
    Private Sub tsbGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click

        Try

            ' Commits a pending checkbox edit so that CellValueChanged updates the table before it
            ' is sent.
            dgvAdicionales.EndEdit()

            Dim InmueblesAdicionales As New SiCAP.Reglas.InmueblesAdicionales()

            ' Marks every row Unchanged and removes rows marked Deleted, so the table passed on
            ' holds only the current pairs.
            _dtInmueblesAdicionales.AcceptChanges()


            InmueblesAdicionales.GrabarInmueblesAdicionales(_dtInmueblesAdicionales)

            MessageBox.Show("Se actualizaron los datos correctamente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Reloads everything, so the grids show what was just saved.
            tsbRefrescar_Click(tsbRefrescar, New EventArgs())

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            ' Repeats the OnLoad loading and the OnShown colouring, but here the inmuebles grid is
            ' bound before the adicionales grid is rebuilt.
            _dtInmueblesAdicionales = New SiCAP.Reglas.InmueblesAdicionales().GetAll
            Dim dtInmuebles As New DataTable
            Dim dtAdicionales As New DataTable

            dtInmuebles = New SiCAP.Reglas.Inmuebles().GetInmueblesPropietarios(0, 0, "TODOS", "TODOS")
            dgvInmuebles.DataSource = dtInmuebles
            dtAdicionales = New SiCAP.Reglas.Adicionales().GetAll()
            CargarAdicionales(dtAdicionales)


            For Each row As DataGridViewRow In dgvInmuebles.Rows
                If row.Cells("nombreCliente").Value.ToString() = "" Then
                    row.DefaultCellStyle.ForeColor = Color.Tomato
                End If
            Next

            If dgvInmuebles.Rows.Count > 0 Then
                'Esto es para evitar que se vuelva a cargar si esta seleccionado
                dgvInmuebles.Rows.Item(0).Selected = False
                ' Deselecting and then reselecting forces SelectionChanged even when row 0 was
                ' already selected, so the checkboxes are refilled for the reloaded data.
                dgvInmuebles.Rows.Item(0).Selected = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub dgvAdicionales_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAdicionales.CellClick

        Try


            If e.RowIndex > -1 Then
                ' Committing on click makes a checkbox change raise CellValueChanged at once,
                ' without the user leaving the cell.
                dgvAdicionales.CommitEdit(DataGridViewDataErrorContexts.CurrentCellChange)
                dgvAdicionales.UpdateCellValue(e.ColumnIndex, e.RowIndex)


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub dgvAdicionales_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAdicionales.CellValueChanged

        Try

            ' Ignores values written by SelectionChanged.
            If _automat = True Then
                Return
            End If

            If _dtInmueblesAdicionales IsNot Nothing Then
                ' Removes deleted rows before the queries below, since reading a field of a
                ' Deleted row throws.
                _dtInmueblesAdicionales.AcceptChanges()
            End If

            ' Only changes in the first column (the checkbox), on real rows, edit the table.
            If e.ColumnIndex = 0 And Not e.RowIndex = -1 Then
                If Boolean.Parse(dgvAdicionales.Rows(e.RowIndex).Cells("Selec").Value.ToString()) Then
                    ' Finds existing pairs for this adicional and the inmueble in
                    ' txtNumeroInmueble, comparing trimmed text.
                    Dim rows As IEnumerable(Of DataRow) = (From dr As DataRow In _dtInmueblesAdicionales.Rows Where dr("IdAdicional").ToString().Trim() = dgvAdicionales.Rows(e.RowIndex).Cells("IdAdicional").Value.ToString().Trim() And dr("IdInmueble").ToString().Trim() = txtNumeroInmueble.Text.Trim())

                    Dim row As DataRow = Nothing

                    ' The empty loop leaves row as the last match, or Nothing when there is none.
                    For Each row In rows
                    Next

                    ' A row is added only when no pair exists, so ticking an adicional twice never
                    ' creates a duplicate.
                    If row Is Nothing Then

                        Dim drNew As DataRow = _dtInmueblesAdicionales.NewRow
                        drNew(0) = txtNumeroInmueble.Text
                        drNew(1) = dgvAdicionales.Rows(e.RowIndex).Cells("IdAdicional").Value.ToString()
                        ' Stores the amount shown in the grid, which may differ from the catalogue
                        ' amount.
                        drNew(2) = dgvAdicionales.Rows(e.RowIndex).Cells("Monto").Value.ToString()
                        _dtInmueblesAdicionales.Rows.Add(drNew)
                    End If

                Else
                    Dim rows As IEnumerable(Of DataRow) = (From dr As DataRow In _dtInmueblesAdicionales.Rows Where dr("IdAdicional").ToString().Trim() = dgvAdicionales.Rows(e.RowIndex).Cells("IdAdicional").Value.ToString().Trim() And dr("IdInmueble").ToString().Trim() = txtNumeroInmueble.Text.Trim())

                    Dim row As DataRow = Nothing

                    For Each row In rows
                    Next

                    If row IsNot Nothing Then
                        ' The row is marked Deleted, and the next AcceptChanges removes it.
                        row.Delete()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTodos.CheckedChanged
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        For Each row As DataGridViewRow In dgvAdicionales.Rows
            ' Each assignment raises CellValueChanged, so outside SelectionChanged this adds or
            ' removes pairs for the current inmueble across the whole list.
            row.Cells("Selec").Value = chbTodos.Checked
        Next
        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub

    Private Sub CargarMontosOriginales()
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        For Each row As DataGridViewRow In dgvAdicionales.Rows
            ' Copies the current amount of each row into MontoOriginal, making it the new baseline
            ' for resets and the cyan highlight.
            row.Cells("MontoOriginal").Value = row.Cells("Monto").Value
        Next

        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the catalogue as a typed table by parsing each value through its string form, so a
    ''' malformed value throws and aborts the load. MontoOriginal keeps a copy of Monto, which is
    ''' the baseline that SelectionChanged resets to and compares against.
    ''' </summary>
    Private Sub CargarAdicionales(ByVal dtAdicionales As Data.DataTable)
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Dim Adicionales As New DataTable
        With Adicionales
            .Columns.Add("IdAdicional", System.Type.GetType("System.Int32"))
            .Columns.Add("NombreAdicional", System.Type.GetType("System.String"))
            .Columns.Add("Monto", System.Type.GetType("System.Decimal"))
            .Columns.Add("Activo", System.Type.GetType("System.Boolean"))
            .Columns.Add("ImprimeVoucher", System.Type.GetType("System.Boolean"))
            .Columns.Add("CantidadMeses", System.Type.GetType("System.Int32"))
            .Columns.Add("ModificaImporte", System.Type.GetType("System.Boolean"))
            .Columns.Add("MontoOriginal", System.Type.GetType("System.Decimal"))
        End With

        For Each row As DataRow In dtAdicionales.Rows
            Dim drNew As DataRow = Adicionales.NewRow()

            drNew.Item("IdAdicional") = Int32.Parse(row.Item("IdAdicional").ToString())
            drNew.Item("NombreAdicional") = row.Item("NombreAdicional").ToString
            drNew.Item("Monto") = Decimal.Parse(row.Item("Monto").ToString)
            drNew.Item("Activo") = Boolean.Parse(row.Item("Activo").ToString)
            drNew.Item("ImprimeVoucher") = Boolean.Parse(row.Item("ImprimeVoucher").ToString)
            ' An empty CantidadMeses is left as DBNull instead of failing Int32.Parse.
            If Not String.IsNullOrEmpty(row.Item("CantidadMeses").ToString()) Then
                drNew.Item("CantidadMeses") = Int32.Parse(row.Item("CantidadMeses").ToString())
            End If
            drNew.Item("MontoOriginal") = Decimal.Parse(row.Item("Monto").ToString)

            Adicionales.Rows.Add(drNew)

        Next

        ' Binding replaces all grid rows, so any checkbox state is lost until SelectionChanged
        ' runs again.
        dgvAdicionales.DataSource = Adicionales
        Me.Cursor = Windows.Forms.Cursors.Default

    End Sub

End Class
End Namespace
