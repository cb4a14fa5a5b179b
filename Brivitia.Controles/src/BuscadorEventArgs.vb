''' <summary>
''' Carries the row the user chose. FilaDevuelta is Nothing when the selection dialog was cancelled.
''' </summary>
Public Class BuscadorEventArgs
    Inherits System.EventArgs

#Region "Declaraciones"

    Private _filaDevuelta As System.Windows.Forms.DataGridViewRow

#End Region

#Region "Métodos Nativos"

    Public Sub New()
    End Sub

#End Region

#Region "Propiedades"

    Public Property FilaDevuelta() As System.Windows.Forms.DataGridViewRow
        Get
            Return _filaDevuelta
        End Get
        Set(ByVal value As System.Windows.Forms.DataGridViewRow)
            _filaDevuelta = value
        End Set
    End Property

    ''' <summary>
    ''' The chosen row as a DataRowView: the bound row when the grid row has one, else a one-row view
    ''' built from the row's cells under their column names. Nothing after a cancel.
    ''' </summary>
    Public ReadOnly Property Fila() As System.Data.DataRowView
        Get
            If _filaDevuelta Is Nothing Then Return Nothing
            If TypeOf _filaDevuelta.DataBoundItem Is System.Data.DataRowView Then
                Return CType(_filaDevuelta.DataBoundItem, System.Data.DataRowView)
            End If
            Dim dt As New System.Data.DataTable("Datos")
            Dim valores As New List(Of Object)
            For Each celda As System.Windows.Forms.DataGridViewCell In _filaDevuelta.Cells
                dt.Columns.Add(celda.OwningColumn.Name)
                valores.Add(celda.Value)
            Next
            dt.Rows.Add(valores.ToArray)
            Return dt.DefaultView(0)
        End Get
    End Property

#End Region

End Class
