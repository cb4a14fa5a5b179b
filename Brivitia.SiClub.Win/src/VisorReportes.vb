Imports Microsoft.Reporting.WinForms

''' <summary>
''' Report window: each constructor picks a report, attaches its data tables and parameters, and
''' OnLoad renders it.
''' </summary>
Public Class VisorReportes
    Private _path As String

    ''' <summary>
    ''' Inicializa el visor de informes
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The trailing backslash lets file-based constructors append the report name directly,
        ' e.g. "C:\Club" becomes "C:\Club\Socios.rdlc".
        _path = Application.StartupPath + "\"
    End Sub


    ''' <summary>
    ''' Inicializacion de Visor de Informes, con reporte con parametros y sin DataSource
    ''' </summary>
    ''' <param name="reporteNombre">Nombre del Reporte. Si es embebido trata de Namespace.NombreReporte </param>
    ''' <param name="parametros">Colección de Parámetros de tipo Microsoft.Reporting.WinForms.ReportParameter</param>
    ''' <param name="reporteEmbebido">Determina si el reporte es embebido o no.</param>
    Public Sub New(ByVal reporteNombre As String, ByVal parametros As IEnumerable(Of ReportParameter), ByVal reporteEmbebido As Boolean)
        Me.New()
        Dim rptDataSource As New ReportDataSource

        If reporteEmbebido Then
            ' Embedded names are resource names such as Namespace.NombreReporte, not file paths.
            rvReporte.LocalReport.ReportEmbeddedResource = reporteNombre
        Else
            rvReporte.LocalReport.ReportPath = _path + reporteNombre
        End If
        ' Parameters are set only after the report source is chosen, because they are checked
        ' against that report's definition.
        rvReporte.LocalReport.SetParameters(parametros)
    End Sub

    ''' <summary>
    ''' Inicializa el visor con reporte y Origen de datos, sin parámetros
    ''' </summary>
    ''' <param name="reporteEmbebido">Determina si el reporte es embebido o no.</param>
    Public Sub New(ByVal reporteNombre As String, ByVal reporteDataSource As String, ByVal dataSource As DataTable, ByVal reporteEmbebido As Boolean)
        Me.New()
        Dim rds As ReportDataSource

        rds = New ReportDataSource
        ' This name must match a dataset name declared in the report, or the report gets no data
        ' for that dataset.
        rds.Name = reporteDataSource
        rds.Value = dataSource
        rvReporte.LocalReport.DataSources.Add(rds)

        If reporteEmbebido Then
            rvReporte.LocalReport.ReportEmbeddedResource = reporteNombre
        Else
            rvReporte.LocalReport.ReportPath = _path + reporteNombre
        End If
    End Sub

    ''' <summary>
    ''' Inicializa el visor de informes con reporte y parámetros
    ''' </summary>
    ''' <param name="reporteEmbebido">Determina si el reporte es embebido o no.</param>
    Public Sub New(ByVal reporteNombre As String, ByVal reporteDataSource As String, ByVal dataSource As DataTable, ByVal parametros As IEnumerable(Of ReportParameter), ByVal reporteEmbebido As Boolean)
        ' The other constructor sets the data source and report first, so the parameters can be
        ' checked against the loaded report.
        Me.New(reporteNombre, reporteDataSource, dataSource, reporteEmbebido)
        rvReporte.LocalReport.SetParameters(parametros)
    End Sub

    ''' <summary>
    ''' Inicializa el visor de informes con reporte y 2 origenes de datos.
    ''' </summary>
    ''' <param name="reporteEmbebido">Determina si el reporte es embebido o no.</param>
    Public Sub New(ByVal reporteNombre As String, ByVal reporteDataSource As String, ByVal dataSource As DataTable, ByVal reporteDataSource2 As String, ByVal dataSource2 As DataTable, ByVal parametros As IEnumerable(Of ReportParameter), ByVal reporteEmbebido As Boolean)
        Me.New()
        Dim rds As ReportDataSource
        Dim rds2 As ReportDataSource

        'Primer origen de datos
        rds = New ReportDataSource
        rds.Name = reporteDataSource
        rds.Value = dataSource

        'Segundo origen de datos
        rds2 = New ReportDataSource
        rds2.Name = reporteDataSource2
        rds2.Value = dataSource2

        ' Each name must be distinct and match a dataset in the report.
        rvReporte.LocalReport.DataSources.Add(rds)
        rvReporte.LocalReport.DataSources.Add(rds2)

        If reporteEmbebido Then
            rvReporte.LocalReport.ReportEmbeddedResource = reporteNombre
        Else
            rvReporte.LocalReport.ReportPath = _path + reporteNombre
        End If

        rvReporte.LocalReport.SetParameters(parametros)
    End Sub

    ''' <summary>
    ''' Inicializa el visor con reporte, 3 origenes de datos y parámetros
    ''' </summary>
    ''' <param name="reporteEmbebido">Determina si el reporte es embebido o no.</param>
    Public Sub New(ByVal reporteNombre As String, _
                   ByVal reporteDataSource As String, _
                   ByVal dataSource As DataTable, _
                   ByVal reporteDataSource2 As String, _
                   ByVal dataSource2 As DataTable, _
                   ByVal reporteDataSource3 As String, _
                   ByVal dataSource3 As DataTable, _
                   ByVal parametros As IEnumerable(Of ReportParameter), _
                   ByVal reporteEmbebido As Boolean)
        Me.New
        Dim rds As ReportDataSource
        Dim rds2 As ReportDataSource
        Dim rds3 As ReportDataSource

        'Primer origen de datos
        rds = New ReportDataSource
        rds.Name = reporteDataSource
        rds.Value = dataSource

        'Segundo origen de datos
        rds2 = New ReportDataSource
        rds2.Name = reporteDataSource2
        rds2.Value = dataSource2

        'Tercer origen de datos
        rds3 = New ReportDataSource
        rds3.Name = reporteDataSource3
        rds3.Value = dataSource3

        rvReporte.LocalReport.DataSources.Add(rds)
        rvReporte.LocalReport.DataSources.Add(rds2)
        rvReporte.LocalReport.DataSources.Add(rds3)

        If reporteEmbebido Then
            rvReporte.LocalReport.ReportEmbeddedResource = reporteNombre
        Else
            rvReporte.LocalReport.ReportPath = _path + reporteNombre
        End If

        rvReporte.LocalReport.SetParameters(parametros)
    End Sub

    ''' <summary>
    ''' Inicializa el visor de informes con reporte y DataSource tipo DataSet
    ''' </summary>
    ''' <param name="reporteEmbebido">Determina si el reporte es embebido o no.</param>
    Public Sub New(ByVal reporteNombre As String, ByVal datasSources As DataSet, ByVal parametros As IEnumerable(Of ReportParameter), ByVal reporteEmbebido As Boolean)
        Me.New()
        Dim rds As ReportDataSource

        ' Each table's TableName becomes the dataset name, so tables must be named after the
        ' report's datasets. A DataSet with no tables adds no sources.
        For Each datasource As DataTable In datasSources.Tables
            rds = New ReportDataSource
            rds.Name = datasource.TableName
            rds.Value = datasource
            rvReporte.LocalReport.DataSources.Add(rds)
        Next

        If reporteEmbebido Then
            rvReporte.LocalReport.ReportEmbeddedResource = reporteNombre
        Else
            rvReporte.LocalReport.ReportPath = _path + reporteNombre
        End If

        rvReporte.LocalReport.SetParameters(parametros)

    End Sub

    ''' <summary>
    ''' Constructors only configure the report; rendering starts here when the form loads, after all
    ''' sources and parameters are in place.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        rvReporte.RefreshReport()
    End Sub

End Class
