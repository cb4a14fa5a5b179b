''' <summary>
''' Pick-list dialog of Buscador: the rows found are shown in dgvDatos; a double click or Enter
''' takes the selected row (DialogResult OK), Escape cancels.
''' </summary>
Public Class SeleccionaFila
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is needed for the Handles clause on CellDoubleClick; it is public, so code
    ''' outside the form can reach the grid.
    ''' </summary>
    Public WithEvents dgvDatos As Brivitia.Controles.DataGridView

    Public Sub New()
        Me.dgvDatos = New Brivitia.Controles.DataGridView
        Me.dgvDatos.Dock = DockStyle.Fill
        Me.dgvDatos.ReadOnly = True
        Me.dgvDatos.AllowUserToAddRows = False
        Me.dgvDatos.AllowUserToDeleteRows = False
        Me.dgvDatos.MultiSelect = False
        Me.dgvDatos.RowHeadersVisible = False
        ' Read-only, single, full-row selection keeps SelectedRows to at most one row, the one
        ' Aceptar tests.
        Me.dgvDatos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.Controls.Add(Me.dgvDatos)
        ' KeyPreview lets the form's OnKeyDown see Enter and Escape while the grid has focus.
        Me.KeyPreview = True
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ShowInTaskbar = False
        Me.MinimizeBox = False
        Me.Size = New Size(608, 400)
    End Sub

    Private Sub Aceptar()
        ' With no selected row, as in an empty list, Enter or a double click leaves the dialog
        ' open.
        If Me.dgvDatos.SelectedRows.Count > 0 Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub dgvDatos_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick
        ' RowIndex is -1 for a header cell, so double-clicking a column header does not accept.
        If e.RowIndex >= 0 Then Aceptar()
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Aceptar()
        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape sets Cancel explicitly, so the caller tells a dismissal apart from a pick.
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End If
    End Sub

End Class
