''' <summary>
''' A column that Buscador2 shows in its pick-list; Nombre is the data column.
''' </summary>
Public Class ColumnaBuscador
    Public Property Nombre() As String
    Public Property Titulo() As String
    Public Property Ancho() As Integer = 100
    Public Property Alineacion() As System.Windows.Forms.DataGridViewContentAlignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    Public Property Orden() As Integer
    Public Property Formato() As String = ""
End Class
