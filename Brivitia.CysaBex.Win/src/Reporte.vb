Imports Microsoft.Reporting.WinForms

''' <summary>
''' What the report exports share: hands the parameters to the report before it is rendered.
''' </summary>
Public Class Reporte

    Public Shared Sub SeteaParametrosAReporte(ByVal report As LocalReport, ByVal parametros As IEnumerable(Of ReportParameter))
        report.SetParameters(parametros)
    End Sub

End Class
