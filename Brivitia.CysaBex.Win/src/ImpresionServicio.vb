' Prints or previews a service-assignment receipt for a service movement that is handed in through
' the constructor. ImprimirComprobante turns the movement's detail lines into a six-column
' DataTable. It then builds report parameters from the movement, its vessel, the current user's
' branch and Publicos.NombreEmpresa. Depending on Visualizar, the same report name, data source,
' table and parameters go either to a modal VisorReportes or to Imprimir.Run.
Imports Brivitia.CysaBex.Entidades

Public Class ImpresionServicio

  ''' <summary>
  ''' ImprimirComprobante reads this without null checks, so the constructor must receive a non-null
  ''' movement.
  ''' </summary>
  Dim _oMov As Entidades.MovimientoServicio

  Public Sub New(ByVal Movimiento As Entidades.MovimientoServicio)
    _oMov = Movimiento
  End Sub

  Public Function ImprimirComprobante(ByVal Visualizar As Boolean) As Boolean
    Dim oDatosRetorno As New DataTable
    oDatosRetorno.Columns.Add(New DataColumn("IdMovimientoServicio", Type.GetType("System.Int32")))
    oDatosRetorno.Columns.Add(New DataColumn("IdServicio", Type.GetType("System.Int32")))
    oDatosRetorno.Columns.Add(New DataColumn("NombreServicioEmbarcacion", Type.GetType("System.String")))
    oDatosRetorno.Columns.Add(New DataColumn("Cantidad", Type.GetType("System.Decimal")))
    oDatosRetorno.Columns.Add(New DataColumn("Precio", Type.GetType("System.Decimal")))
    oDatosRetorno.Columns.Add(New DataColumn("ImporteTotal", Type.GetType("System.Decimal")))
    Dim oDr As DataRow

    ' Adds one row per detail line, with the movement id repeated on every row; an empty detail
    ' list yields a table with columns but no rows.
    For Each Item In _oMov.MovimientosServiciosDetalles
      oDr = oDatosRetorno.NewRow
      oDr("IdMovimientoServicio") = _oMov.IdMovimientoServicio
      oDr("IdServicio") = Item.ServicioEmbarcacion.IdServicioEmbarcacion
      oDr("NombreServicioEmbarcacion") = Item.ServicioEmbarcacion.NombreServicioEmbarcacion
      oDr("Cantidad") = Item.Cantidad
      oDr("Precio") = Item.Precio
      oDr("ImporteTotal") = Item.ImporteTotal
      oDatosRetorno.Rows.Add(oDr)
    Next

    Dim parametros As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

    parametros.Clear()
    parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
    parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreSucursal", Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre))
    parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("Numero", _oMov.IdMovimientoServicio.ToString))
    parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("Fecha", _oMov.Fecha.ToString))
    parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("CodigoEmbarcacion", _oMov.Embarcacion.CodigoEmbarcacion.ToString))
    parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmbarcacion", _oMov.Embarcacion.NombreEmbarcacion))
    parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("Matricula", _oMov.Embarcacion.Matricula))
    ' Observacion is always sent as an empty string.
    parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("Observacion", ""))

    Dim NombreReporte As String = String.Empty
    Dim NombreDataSource As String = String.Empty
    Dim TituloVentana As String = String.Empty

    NombreReporte = "Brivitia.CysaBex.Win.AsignacionDeServicio.rdlc"
    NombreDataSource = "DataSetCargos_MovimientosServiciosDetalles"
    TituloVentana = "Asignación de Servicio"

    ' SobreSala is fixed at True and is passed unchanged to both the preview and the print path.
    Dim SobreSala As Boolean = True

    ' The preview form is shown modally and disposed only after it closes.
    If (Visualizar) Then
      Dim oVisor As Form = New VisorReportes(NombreReporte, NombreDataSource, oDatosRetorno, parametros, SobreSala)
      oVisor.Text = TituloVentana
      oVisor.StartPosition = FormStartPosition.CenterScreen
      oVisor.ShowDialog()
      oVisor.Dispose()
    Else
      Dim c As New Imprimir
      ' This receives the same inputs as the preview, plus an empty string and 1.
      c.Run(NombreReporte, NombreDataSource, oDatosRetorno, parametros, SobreSala, "", 1)
    End If

    ' Returns True whenever the method finishes, and any exception propagates to the caller.
    Return True
  End Function

End Class
