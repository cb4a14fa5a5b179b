' Prints the Botado report for a reservation. ImprimeBotado first calls ArmarReporteBotado, which
' reloads the client, boat, Nave, Timonel and bed by the ids on the Reserva and turns their fields
' into report parameters. It then opens a modal VisorReportes with the collected report name, data
' sources and parameters. The report properties carry the builder's result to the viewer, so the
' builder must run before the viewer is created.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Entidades
Imports Microsoft.Reporting.WinForms

Public Class ImpresionBotadoExpress

#Region "PROPIEDADES DEL REPORTE"

    Public Property ReporteNombre As String
    Public Property ReporteEmbebido As Boolean
    Public Property Titulo As String
    ''' <summary>
    ''' This list is only appended to here and never cleared, so a second print on the same instance
    ''' adds its parameters after those of the first.
    ''' </summary>
    Public Property Parametros As New List(Of ReportParameter)

    Public Property ReporteDataSource As String
    Public Property ReporteDataSource2 As String
    Public Property ReporteDataSource3 As String
    Public Property ReporteDataSource4 As String


#End Region

#Region "IMPRESIONES"

    ''' <summary>
    ''' Each entity is fetched again by id instead of being read from the partly filled objects on
    ''' the Reserva. If a lookup returns Nothing, the first property read on it throws.
    ''' </summary>
    Private Sub ArmarReporteBotado(ByVal Reserva As Brivitia.CysaBex.Entidades.Reserva)
        Dim reglaClientes As New Brivitia.CysaBex.Reglas.Clientes
        Dim Cliente As Brivitia.CysaBex.Entidades.Cliente = reglaClientes.GetUno(Reserva.Cliente.IdCliente)

        Dim reglaEmbarcaciones As New Brivitia.CysaBex.Reglas.Embarcaciones
        Dim Embarcacion As Brivitia.CysaBex.Entidades.Embarcacion = reglaEmbarcaciones.GetUno(Reserva.Embarcacion.IdEmbarcacion)

        Dim reglaNaves As New Brivitia.Reglas.Naves
        Dim Nave As Brivitia.Entidades.Nave = reglaNaves.GetUno(Reserva.IdNave)

        Dim reglaTimonel As New Brivitia.CysaBex.Reglas.Clientes
        Dim Timonel As Brivitia.CysaBex.Entidades.Cliente = reglaTimonel.GetUno(Reserva.Timonel.IdCliente)

        ' This lookup must follow the boat lookup, because the bed id is read from the reloaded
        ' Embarcacion and not from the Reserva.
        Dim reglaCamas As New Brivitia.CysaBex.Reglas.Camas
        Dim Cama As Brivitia.CysaBex.Entidades.Cama = reglaCamas.GetUno(Embarcacion.Cama.IdCama)

        Parametros.Add(New ReportParameter("NombreEmpresa", Publicos.NombreEmpresa.ToString))
        ' The yyy pattern prints the year with at least three digits, so a four-digit year appears
        ' in full. Hora uses the 24-hour clock.
        Parametros.Add(New ReportParameter("Fecha", Date.Today.ToString("dd/MM/yyy")))
        Parametros.Add(New ReportParameter("Hora", Now.ToString("HH:mm")))
        Parametros.Add(New ReportParameter("Cliente", Cliente.IdCliente.ToString))
        Parametros.Add(New ReportParameter("NombreCliente", Cliente.NombreCliente))

        Parametros.Add(New ReportParameter("NombreEmbarcacion", Embarcacion.NombreEmbarcacion))
        Parametros.Add(New ReportParameter("Nave", Nave.NombreNave))
        Parametros.Add(New ReportParameter("Cama", Cama.CodigoCama.ToString))
        Parametros.Add(New ReportParameter("Timonel", Timonel.NombreCliente))
        Parametros.Add(New ReportParameter("ObservacionesAlPie", Publicos.ReservasImpresionObservacionesAlPie))


        ' ReporteDataSource itself is never set in this class and stays Nothing unless the caller
        ' assigns it. The other three sources are blanked.
        ReporteDataSource2 = String.Empty
        ReporteDataSource3 = String.Empty
        ReporteDataSource4 = String.Empty

        ReporteNombre = "Brivitia.CysaBex.Win.ImpresionBotado.rdlc"
        ReporteEmbebido = True
    End Sub
    Public Sub ImprimeBotado(ByVal Reserva As Brivitia.CysaBex.Entidades.Reserva)
        ArmarReporteBotado(Reserva)

        ' ShowDialog blocks until the user closes the viewer, and Using disposes the form once it
        ' returns.
        Using frmVisor As New VisorReportes(ReporteNombre, ReporteDataSource, Nothing, ReporteDataSource2, Nothing, ReporteDataSource3, Nothing, ReporteDataSource4, Nothing, Parametros, ReporteEmbebido)
            frmVisor.Text = "Reserva Botado"
            frmVisor.rvReporte.DocumentMapCollapsed = True
            frmVisor.Size = New Size(780, 600)
            frmVisor.StartPosition = FormStartPosition.CenterScreen
            frmVisor.ShowDialog()
        End Using
    End Sub


#End Region

End Class
