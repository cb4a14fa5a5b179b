' Totals a decimal grid column, read as hours, and shows the sum as "hh:mm". BeginCustomSummary
' resets the shared _totals, AggregateCustomSummary adds each row, and EndCustomSummary formats
' the result.
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.SiCAP.Win
Public Class DecimalSummary
    Implements ICustomSummaryCalculator

    Private _totals As Decimal
    Private total As String
    Private _columnname As String

    ''' <summary>
    ''' The summed column is looked up by this name in the source column's band, so it can differ
    ''' from the column the summary is attached to.
    ''' </summary>
    Sub New(ByVal columnName As String)
        _columnname = columnName

    End Sub

    Public Sub BeginCustomSummary(ByVal summarySettings As Infragistics.Win.UltraWinGrid.SummarySettings, ByVal rows As Infragistics.Win.UltraWinGrid.RowsCollection) Implements Infragistics.Win.UltraWinGrid.ICustomSummaryCalculator.BeginCustomSummary
        ' initialization for start of each summary

        ' initialize the accumlator to zero
        _totals = 0
    End Sub

    Public Sub AggregateCustomSummary(ByVal summarySettings As Infragistics.Win.UltraWinGrid.SummarySettings, ByVal row As Infragistics.Win.UltraWinGrid.UltraGridRow) Implements Infragistics.Win.UltraWinGrid.ICustomSummaryCalculator.AggregateCustomSummary
        Dim dato As Object

        dato = row.GetCellValue(summarySettings.SourceColumn.Band.Columns(_columnname))
        ' DBNull cells are skipped, and any other value must convert with Convert.ToDecimal or an
        ' exception is thrown.
        If Not TypeOf (dato) Is System.DBNull Then
            _totals += Convert.ToDecimal(dato)
        End If

    End Sub

    Public Function EndCustomSummary(ByVal summarySettings As Infragistics.Win.UltraWinGrid.SummarySettings, ByVal rows As Infragistics.Win.UltraWinGrid.RowsCollection) As Object Implements Infragistics.Win.UltraWinGrid.ICustomSummaryCalculator.EndCustomSummary
        ' For example, 1.75 hours gives 105 minutes, 1 hour and "01:45". Rounding to whole minutes
        ' first turns 1.9999 into 120 minutes, which shows "02:00" and not "01:60".
        Dim totalMinutes As Decimal = Math.Round(_totals * 60, MidpointRounding.AwayFromZero)
        Dim hours As Decimal = Math.Truncate(totalMinutes / 60)
        Return String.Format("{0:00}:{1:00}", hours, totalMinutes - hours * 60)
    End Function


End Class
End Namespace
