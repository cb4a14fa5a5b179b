''' <summary>
''' Grid of the data-entry screens; the standard grid under the Brivitia name.
''' </summary>
Public Class DataGridView
    Inherits System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Mono's grid makes no column for a Byte() (image) column of the bound table, which the .NET grid shows as an
    ''' image column; it is added here so the screens find it by name.
    ''' </summary>
    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        MyBase.OnDataSourceChanged(e)
        Dim tabla = TryCast(Me.DataSource, DataTable)
        If tabla Is Nothing AndAlso TypeOf Me.DataSource Is DataView Then tabla = CType(Me.DataSource, DataView).Table
        If tabla Is Nothing OrElse Not Me.AutoGenerateColumns Then Return
        For Each c As DataColumn In tabla.Columns
            If c.DataType Is GetType(Byte()) AndAlso Not Me.Columns.Contains(c.ColumnName) Then
                Me.Columns.Add(New DataGridViewImageColumn With {.Name = c.ColumnName, .DataPropertyName = c.ColumnName, .HeaderText = c.ColumnName})
            End If
        Next
    End Sub

    ''' <summary>An empty image (DBNull) paints as an empty cell, as on .NET, where Mono's image cell fails to convert it.</summary>
    Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
        If TypeOf e.Value Is DBNull AndAlso TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewImageColumn Then e.Value = Nothing : e.FormattingApplied = True
        MyBase.OnCellFormatting(e)
    End Sub
End Class
