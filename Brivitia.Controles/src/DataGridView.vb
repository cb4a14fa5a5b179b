''' <summary>
''' Grid of the data-entry screens; the standard grid under the Brivitia name.
''' </summary>
Public Class DataGridView
    Inherits System.Windows.Forms.DataGridView

    Private ReadOnly _imagenes As New List(Of DataGridViewColumn)

    ''' <summary>
    ''' Mono's grid makes no column for a Byte() (image) column of the bound table, which the .NET grid shows as an
    ''' image column; it is added here so the screens find it by name, anew on every binding and in the table's order
    ''' among the bound columns, as .NET generates its columns (Mono keeps a column added at an earlier binding in
    ''' front of the columns it generates again).
    ''' </summary>
    Protected Overrides Sub OnDataBindingComplete(ByVal e As DataGridViewBindingCompleteEventArgs)
        For Each imagen In _imagenes
            Me.Columns.Remove(imagen)
        Next
        _imagenes.Clear()
        Dim tabla = TryCast(Me.DataSource, DataTable)
        If tabla Is Nothing AndAlso TypeOf Me.DataSource Is DataView Then tabla = CType(Me.DataSource, DataView).Table
        If tabla IsNot Nothing AndAlso Me.AutoGenerateColumns Then
            For Each c As DataColumn In tabla.Columns
                If c.DataType Is GetType(Byte()) AndAlso Not Me.Columns.Contains(c.ColumnName) Then
                    Dim anterior = Me.Columns.Cast(Of DataGridViewColumn)().LastOrDefault(Function(g) g.IsDataBound AndAlso tabla.Columns.IndexOf(g.DataPropertyName) < c.Ordinal)
                    Dim columna As New DataGridViewImageColumn With {.Name = c.ColumnName, .DataPropertyName = c.ColumnName, .HeaderText = c.ColumnName}
                    _imagenes.Add(columna)
                    Me.Columns.Insert(If(anterior Is Nothing, 0, anterior.Index + 1), columna)
                End If
            Next
        End If
        MyBase.OnDataBindingComplete(e)
    End Sub

    ''' <summary>An empty image (DBNull) paints as an empty cell, as on .NET, where Mono's image cell fails to convert it.</summary>
    Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
        If TypeOf e.Value Is DBNull AndAlso TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewImageColumn Then e.Value = Nothing : e.FormattingApplied = True
        MyBase.OnCellFormatting(e)
    End Sub
End Class
