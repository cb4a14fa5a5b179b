''' <summary>
''' What a typed DataSet's row event carries: the row and what happened to it (the RowChangeEvent
''' classes of SistemaDataSet, DSReportes and dtsRegistracionPagos).
''' </summary>
Public Class TypedRowChangeEvent(Of TRow As Global.System.Data.DataRow)
    Inherits Global.System.EventArgs

    Private ReadOnly eventRow As TRow
    Private ReadOnly eventAction As Global.System.Data.DataRowAction

    Public Sub New(ByVal row As TRow, ByVal action As Global.System.Data.DataRowAction)
        Me.eventRow = row
        Me.eventAction = action
    End Sub

    Public ReadOnly Property Row() As TRow
        Get
            Return Me.eventRow
        End Get
    End Property

    Public ReadOnly Property Action() As Global.System.Data.DataRowAction
        Get
            Return Me.eventAction
        End Get
    End Property
End Class
