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

#End Region

End Class
