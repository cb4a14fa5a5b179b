''' <summary>
''' Grid of the data-entry screens; the standard grid under the Brivitia name.
''' </summary>
Public Class DataGridView
    Inherits System.Windows.Forms.DataGridView
End Class
