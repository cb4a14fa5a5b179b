' Prints the Retiro report for a boat. ImprimeRetiro calls ArmarReporteRetiro, which reloads the
' client and the boat by the ids on the Retiro and turns their fields into report parameters, then
' shows them in a modal VisorReportes. The report properties carry the builder's result to the
' viewer, so the builder must run first.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Entidades
Imports Microsoft.Reporting.WinForms

Public Class ImpresionRetiroEmbarcaciones

#Region "PROPIEDADES DEL REPORTE"

    Public Property ReporteNombre As String
    Public Property ReporteEmbebido As Boolean
    Public Property Titulo As String
    Public Property Parametros As New List(Of ReportParameter)

    Public Property ReporteDataSource As String
    Public Property ReporteDataSource2 As String
    Public Property ReporteDataSource3 As String
    Public Property ReporteDataSource4 As String


#End Region

#Region "IMPRESIONES"

    ''' <summary>
    ''' The client comes from Retiro.IdCliente and the boat from Retiro.Embarcacion, so the two are
    ''' fetched independently. The Modelo parameter also requires the reloaded boat to carry its
    ''' ModeloEmbarcacion.
    ''' </summary>
    Private Sub ArmarReporteRetiro(ByVal Retiro As Brivitia.CysaBex.Entidades.Retiro)
        Dim reglaClientes As New Brivitia.CysaBex.Reglas.Clientes
        Dim Cliente As Brivitia.CysaBex.Entidades.Cliente = reglaClientes.GetUno(Retiro.IdCliente)

        Dim reglaEmbarcaciones As New Brivitia.CysaBex.Reglas.Embarcaciones
        Dim Embarcacion As Brivitia.CysaBex.Entidades.Embarcacion = reglaEmbarcaciones.GetUno(Retiro.Embarcacion.IdEmbarcacion)

        Parametros.Add(New ReportParameter("NombreEmpresa", Publicos.NombreEmpresa.ToString))
        ' Fecha is the boat's FechaAlta, not today's date. Both dates use the dd/MM/yyy pattern,
        ' which prints a four-digit year in full.
        Parametros.Add(New ReportParameter("Fecha", Embarcacion.FechaAlta.ToString("dd/MM/yyy")))
        Parametros.Add(New ReportParameter("FechaRetiro", Retiro.Fecha.ToString("dd/MM/yyy")))
        Parametros.Add(New ReportParameter("Cliente", Cliente.IdCliente.ToString))
        Parametros.Add(New ReportParameter("NombreCliente", Cliente.NombreCliente))
        Parametros.Add(New ReportParameter("DNI", Cliente.NroDocCliente.ToString))

        Parametros.Add(New ReportParameter("NombreEmbarcacion", Embarcacion.NombreEmbarcacion))
        Parametros.Add(New ReportParameter("Modelo", Embarcacion.ModeloEmbarcacion.NombreModeloEmbarcacion.ToString))
        Parametros.Add(New ReportParameter("Matricula", Embarcacion.Matricula.ToString)) 'Matricula de Capitania de Puerto
        Parametros.Add(New ReportParameter("Eslora", Embarcacion.Eslora.ToString))

        ' ReporteDataSource itself is never set here and stays Nothing unless the caller assigns
        ' it. The other three sources are blanked.
        ReporteDataSource2 = String.Empty
        ReporteDataSource3 = String.Empty
        ReporteDataSource4 = String.Empty

        ReporteNombre = "Brivitia.CysaBex.Win.ImpresionRetiro.rdlc"
        ReporteEmbebido = True
    End Sub
    Public Sub ImprimeRetiro(ByVal Retiro As Brivitia.CysaBex.Entidades.Retiro)
        ArmarReporteRetiro(Retiro)

        ' The viewer is modal, and Using disposes it as soon as the user closes it.
        Using frmVisor As New VisorReportes(ReporteNombre, ReporteDataSource, Nothing, ReporteDataSource2, Nothing, ReporteDataSource3, Nothing, ReporteDataSource4, Nothing, Parametros, ReporteEmbebido)
            frmVisor.Text = "Retiro Embarcación"
            frmVisor.rvReporte.DocumentMapCollapsed = True
            frmVisor.Size = New Size(780, 600)
            frmVisor.StartPosition = FormStartPosition.CenterScreen
            frmVisor.ShowDialog()
        End Using
    End Sub
#End Region

End Class
