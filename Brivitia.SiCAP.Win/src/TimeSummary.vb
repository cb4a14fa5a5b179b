' Totals a grid column of time strings as TimeSpan values and shows the sum as "hh:mm".
' BeginCustomSummary resets the shared _totals, AggregateCustomSummary adds each non-null row, and
' EndCustomSummary formats the result.
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.SiCAP.Win
Public Class TimeSummary
    Implements ICustomSummaryCalculator

    Private _totals As System.TimeSpan = New System.TimeSpan(0)
    Private total As String
    Private _columnname As String

    Sub New(ByVal columnName As String)
        _columnname = columnName

    End Sub

    Public Sub BeginCustomSummary(ByVal summarySettings As Infragistics.Win.UltraWinGrid.SummarySettings, ByVal rows As Infragistics.Win.UltraWinGrid.RowsCollection) Implements Infragistics.Win.UltraWinGrid.ICustomSummaryCalculator.BeginCustomSummary
        ' initialization for start of each summary
        _totals = New System.TimeSpan(0)

    End Sub

    Public Sub AggregateCustomSummary(ByVal summarySettings As Infragistics.Win.UltraWinGrid.SummarySettings, ByVal row As Infragistics.Win.UltraWinGrid.UltraGridRow) Implements Infragistics.Win.UltraWinGrid.ICustomSummaryCalculator.AggregateCustomSummary
        Dim dato As Object

        dato = row.GetCellValue(summarySettings.SourceColumn.Band.Columns(_columnname))
        If Not TypeOf (dato) Is System.DBNull Then
            ' The cell text must parse with TimeSpan.Parse, so "01:30" adds 1 hour 30 minutes, and
            ' text that does not parse throws.
            _totals += TimeSpan.Parse(dato.ToString)
        End If

    End Sub

    Public Function EndCustomSummary(ByVal summarySettings As Infragistics.Win.UltraWinGrid.SummarySettings, ByVal rows As Infragistics.Win.UltraWinGrid.RowsCollection) As Object Implements Infragistics.Win.UltraWinGrid.ICustomSummaryCalculator.EndCustomSummary
        ' Hours come from the truncated TotalHours, so they can pass 24. For example, 26 h 15 min
        ' 40 s shows "26:15", with the seconds dropped and not rounded.
        Return String.Format("{0:00}:{1:00}", Math.Truncate(_totals.TotalHours), _totals.Minutes)
    End Function


End Class
End Namespace
