' Lets the user pick a vessel by code, name or registration through three search controls, then
' prints an identification report for it that carries a QR code. Choosing a search row, or passing
' an id to a constructor, loads the vessel into the Embarcacion property, fills all three search
' boxes and enables the print button; refresh clears that state. Printing turns the loaded vessel
' into report parameters, adds its code as a Base64 PNG QR image, and opens a modal report viewer.
' Constructed with an id and automatic mode, the form prints from OnLoad and then closes itself.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports Brivitia.Controles
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Win
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Reporting.WinForms
Imports QRCoder

Public Class ImpresionIdentificacionEmbarcacion
    ''' <summary>
    ''' Created in OnLoad rather than in a constructor, so the search click handlers rely on the
    ''' form having loaded before they run.
    ''' </summary>
    Private _publicos As Publicos

    Private Property Embarcacion As Embarcacion
    ''' <summary>
    ''' Set to True by the id constructors; OnLoad reads it to decide whether to print and close
    ''' without user interaction.
    ''' </summary>
    Private Property ConsultaAutomatica As Boolean

#Region "Constructor"
    Sub New()
        InitializeComponent()

        ConsultaAutomatica = False
    End Sub

    Sub New(ByVal idEmbarcacion As Long, ByVal consultarAutomaticamente As Boolean)
        ' Chaining to the parameterless constructor runs InitializeComponent first, so the search
        ' controls exist before CargarEmbarcacion writes to them.
        Me.New()

        CargarEmbarcacion(idEmbarcacion)
        ' Written after Me.New, which had set it to False, so the caller's choice is the value
        ' OnLoad sees.
        _ConsultaAutomatica = consultarAutomaticamente
    End Sub
    Sub New(ByVal idEmbarcacion As Long)
        ' An id alone means automatic printing.
        Me.New(idEmbarcacion, True)
    End Sub
#End Region

#Region "Formulario"
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos()

            ' If the id loaded no vessel, Embarcacion is Nothing and ImprimirIdentificacion
            ' throws; the catch shows the message and Close is skipped, leaving the form open.
            If ConsultaAutomatica Then
                ImprimirIdentificacion()

                ' The viewer is shown modally, so the form closes only after the user dismisses
                ' it.
                Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Funciones Personales"
#Region "Buscadores"

    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim oEmbarcaciones As New Cliente.Embarcaciones()
            Dim oBuscar As New Buscar()

            ' The grid layout is prepared before Datos is assigned, so the results display with
            ' the shared vessel columns.
            _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
            oBuscar.Columna = ""

            ' Matches on whatever the user typed in the code box.
            bscCodigoEmbarcacion.Datos = oEmbarcaciones.GetPorCodigo(bscCodigoEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            ' FilaDevuelta is Nothing when nothing was chosen; the current vessel is then kept.
            If e.FilaDevuelta IsNot Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try
            Dim oEmbarcaciones As New Cliente.Embarcaciones()

            _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)

            bscNombreEmbarcacion.Datos = oEmbarcaciones.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscMatriculaEmbarcacion_BuscadorClick() Handles bscMatriculaEmbarcacion.BuscadorClick
        Try
            Dim oEmbarcaciones As New Cliente.Embarcaciones()

            _publicos.PreparaGrillaEmbarcaciones(bscMatriculaEmbarcacion)

            bscMatriculaEmbarcacion.Datos = oEmbarcaciones.GetPorMatricula(bscMatriculaEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscMatriculaEmbarcacion_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscMatriculaEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Barra de Herramientas"
    Private Sub tsbSalir_Click(sender As Object, e As EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

    Private Sub tsbImprimirCredencial_Click(sender As Object, e As EventArgs) Handles tsbImprimirCredencial.Click
        Try
            ImprimirIdentificacion()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        Try
            ' Returns the form to its empty state; with Embarcacion cleared, printing is disabled
            ' until a new vessel is loaded.
            bscCodigoEmbarcacion.Text = ""
            bscNombreEmbarcacion.Text = ""
            bscMatriculaEmbarcacion.Text = ""

            bscCodigoEmbarcacion.Enabled = True
            bscNombreEmbarcacion.Enabled = True
            bscMatriculaEmbarcacion.Enabled = True

            Embarcacion = Nothing

            tsbImprimirCredencial.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Carga de datos"
    Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)
        ' Only the IdEmbarcacion cell is read, and the full entity is fetched again through
        ' GetUno. Long.Parse throws on an empty or non-numeric cell, and the calling selection
        ' handler shows that error.
        CargarEmbarcacion(New Embarcaciones().GetUno(Long.Parse(dr.Cells("IdEmbarcacion").Value.ToString()), False))
    End Sub
    Private Sub CargarEmbarcacion(ByVal idEmbarcacion As Long)
        CargarEmbarcacion(New Embarcaciones().GetUno(idEmbarcacion, False))
    End Sub
    ''' <summary>
    ''' Every load path ends here, so the boxes, Embarcacion and the print button stay consistent.
    ''' An entity with IdEmbarcacion 0 counts as not found, for example: the boxes are cleared and
    ''' printing is disabled.
    ''' </summary>
    Private Sub CargarEmbarcacion(ByVal oEmbarcacion As Embarcacion)
        If oEmbarcacion IsNot Nothing AndAlso oEmbarcacion.IdEmbarcacion > 0 Then
            bscCodigoEmbarcacion.Text = oEmbarcacion.CodigoEmbarcacion.ToString()
            bscNombreEmbarcacion.Text = oEmbarcacion.NombreEmbarcacion
            bscMatriculaEmbarcacion.Text = oEmbarcacion.Matricula

            Embarcacion = oEmbarcacion
        Else
            bscCodigoEmbarcacion.Text = String.Empty
            bscNombreEmbarcacion.Text = String.Empty
            bscMatriculaEmbarcacion.Text = String.Empty

            Embarcacion = Nothing
        End If

        ' Printing is possible exactly when a vessel is loaded.
        tsbImprimirCredencial.Enabled = Embarcacion IsNot Nothing
    End Sub
#End Region

#Region "Impresión"
    ''' <summary>
    ''' Requires Embarcacion, and its Cama, to be set; the toolbar path guarantees the first through
    ''' the button's Enabled state.
    ''' </summary>
    Private Sub ImprimirIdentificacion()
        Dim parameters As New List(Of ReportParameter)

        parameters.Add(New ReportParameter("CodigoEmbarcacion", Embarcacion.CodigoEmbarcacion.ToString()))
        parameters.Add(New ReportParameter("NombreEmbarcacion", Embarcacion.NombreEmbarcacion))
        parameters.Add(New ReportParameter("Matricula", Embarcacion.Matricula))
        parameters.Add(New ReportParameter("CodigoCama", Embarcacion.Cama.CodigoCama))

        ' Generar QR
        Dim qrGenerator As New QRCodeGenerator()
        ' The QR encodes only the vessel code, at error-correction level Q, which tolerates about
        ' a quarter of the symbol being damaged.
        Dim qrDataQR As QRCodeData = qrGenerator.CreateQrCode(Embarcacion.CodigoEmbarcacion.ToString(), QRCodeGenerator.ECCLevel.Q)
        Dim qrCodeGenerado As New QRCode(qrDataQR)
        ' 12 pixels per module in black on white, with the quiet-zone border drawn so scanners can
        ' find the symbol.
        Dim imgQR As Image = qrCodeGenerado.GetGraphic(12, "#000000", "#ffffff", True)

        ' Obtener directamente la cadena Base64 y el mime type desde las extensiones
        Dim qrBase64 As String = imgQR.ConvertImageToBase64(ImageFormat.Png)
        Dim qrMimeType As String = ImageFormat.Png.MimeType()
        ' The report receives only the Base64 string and MIME type, so the image and generator
        ' objects can be released right away.
        imgQR.Dispose()
        qrCodeGenerado.Dispose()
        qrDataQR.Dispose()
        qrGenerator.Dispose()

        parameters.Add(New ReportParameter("QR", qrBase64))
        parameters.Add(New ReportParameter("QRMime", qrMimeType))

        ' The embedded-resource name must match the report file's namespace and name, or the
        ' viewer cannot find the definition.
        Dim reportDef = "Brivitia.CysaBex.Win.IdentificacionEmbarcacion.rdlc"

        Dim frmVisorReportes As New VisorReportes(reportDef, parameters, True)
        frmVisorReportes.Text = "Imprimir Identificación"
        frmVisorReportes.AutoSize = True

        ' Print layout makes the preview match the printed page.
        frmVisorReportes.rvReporte.SetDisplayMode(DisplayMode.PrintLayout)

        frmVisorReportes.ShowDialog()
        ' ShowDialog blocks until the viewer closes, and a modal form is not disposed on close,
        ' hence the explicit Dispose.
        frmVisorReportes.Dispose()
    End Sub
#End Region
#End Region
End Class
