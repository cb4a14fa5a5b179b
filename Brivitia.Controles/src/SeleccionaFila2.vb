Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Pick-list dialog of Buscador2: the rows found are shown in the grid dgvDatos; the search box
''' tstBuscar moves to the first row whose ColumaBusquedaInicial cell contains its text. A double
''' click or Enter takes the active row (DialogResult OK), Escape cancels. The grid takes no edit.
''' </summary>
Public Class SeleccionaFila2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An Infragistics UltraGrid, not the Brivitia DataGridView used by SeleccionaFila; acceptance
    ''' reads its ActiveRow.
    ''' </summary>
    Public WithEvents dgvDatos As UltraGrid
    Public WithEvents tstBuscar As System.Windows.Forms.ToolStripTextBox
    Private ReadOnly tsBarra As System.Windows.Forms.ToolStrip

    Public Property IniciaConFocoEn() As IniciaConFocoEn = IniciaConFocoEn.Busqueda
    Public Property ColumaBusquedaInicial() As String = ""

    Public Sub New()
        Me.dgvDatos = New UltraGrid
        Me.dgvDatos.Dock = DockStyle.Fill
        ' AllowUpdate False at the Override level keeps every cell from being edited.
        Me.dgvDatos.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.tsBarra = New System.Windows.Forms.ToolStrip
        Me.tstBuscar = New System.Windows.Forms.ToolStripTextBox
        Me.tsBarra.Items.Add(New System.Windows.Forms.ToolStripLabel("Buscar"))
        Me.tsBarra.Items.Add(Me.tstBuscar)
        Me.Controls.Add(Me.dgvDatos)
        ' Docking is laid out from the last control added, so the ToolStrip, docked at the top by
        ' default, takes its strip first and the Fill grid takes the rest; with the order
        ' reversed, the grid would cover the bar.
        Me.Controls.Add(Me.tsBarra)
        Me.KeyPreview = True
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ShowInTaskbar = False
        Me.MinimizeBox = False
        Me.Size = New Size(608, 400)
    End Sub

    ''' <summary>
    ''' Focus is set in OnShown because a control that is not yet visible cannot take it.
    ''' </summary>
    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
        ' Any value other than Grilla puts the focus in the search box.
        If Me.IniciaConFocoEn = IniciaConFocoEn.Grilla Then
            Me.dgvDatos.Focus()
        Else
            Me.tstBuscar.Focus()
        End If
    End Sub

    Private Sub tstBuscar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstBuscar.TextChanged
        ' Clearing the box, or leaving no search column, keeps the current active row.
        If Me.tstBuscar.Text.Length = 0 OrElse String.IsNullOrEmpty(Me.ColumaBusquedaInicial) Then Exit Sub
        For Each fila As UltraGridRow In Me.dgvDatos.Rows
            Dim valor As Object = fila.Cells(Me.ColumaBusquedaInicial).Value
            ' Case-insensitive substring match under the current culture, and the first match
            ' wins: typing "ana" over rows "Juan", "Mariana", "Ana" activates "Mariana", which
            ' comes before "Ana".
            If valor IsNot Nothing AndAlso valor.ToString.IndexOf(Me.tstBuscar.Text, StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                Me.dgvDatos.ActiveRow = fila
                Exit For
            End If
        Next
    End Sub

    Private Sub Aceptar()
        ' Uses ActiveRow, which the search box and the keyboard move, rather than the selection.
        If Me.dgvDatos.ActiveRow IsNot Nothing Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub dgvDatos_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles dgvDatos.DoubleClickRow
        ' DoubleClickRow fires only for a row, so header clicks never reach Aceptar.
        Aceptar()
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Aceptar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.DialogResult = DialogResult.Cancel
            ' Cancel is set before closing, so the caller can tell an Escape apart from OK.
            Me.Close()
        End If
    End Sub

End Class
