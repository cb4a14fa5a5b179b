' A WinForms screen where the user picks a person, either by document type and number or by name,
' and prints that person's credential through an RDLC report shown in a viewer dialog. Selecting a
' row in either search control calls CargarDatosPersona. That method fills the private fields and
' enables the print button. The print handler then turns those fields into report parameters. When
' ConsultarAutomaticamente is set before the form loads, OnLoad follows the same path itself: it
' fills the number search, presses its button, clicks print and closes the form.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Microsoft.Reporting.WinForms

Namespace Brivitia.SiCAP.Win
Public Class ImpresionCredencial
    Private _publicos As Publicos
    Private _NombrePersona As String
    Private _Documento As String
    Private _TipoAcceso As String
    Private _TipoDocPersona As String
    Private _NroDocPersona As Long
    Private _TipoAccesoImagen As String
    Private _TipoAccesoImagenMime As String
    Private _PersonaImagen As String
    Private _PersonaImagenMime As String

    ''' <summary>
    ''' Read only in OnLoad, so it must be set before the form is shown to take effect.
    ''' </summary>
    Public ConsultarAutomaticamente As Boolean = False


    Private _TipoDocumento As String
    Private _NroDocumento As Long

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The stored document is used only by the automatic path in OnLoad.
    ''' </summary>
    Public Sub New(TipoDocumento As String, NroDocumento As Long)
        Me.New()
        _TipoDocumento = TipoDocumento
        _NroDocumento = NroDocumento
    End Sub

    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            ' The search handlers use _publicos, so they depend on OnLoad having run first. The
            ' combo is filled before its Text is set so the text can match a loaded item.
            _publicos = New Publicos
            _publicos.CargaComboTipoDocumento(cmbTipoDocPersona)
            If ConsultarAutomaticamente Then
                cmbTipoDocPersona.Text = _TipoDocumento
                bscNroDocPersona.Text = _NroDocumento.ToString
                bscNroDocPersona.PresionarBoton()
                tsbRefrescar.Enabled = False
                tsbImprimirCredencial.PerformClick()
                ' Runs after the print handler returns, which happens once its modal viewer is
                ' closed.
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region " Eventos de los Buscadores"
    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        Try
            ' -1 is sent when the box is blank. Long.Parse throws on non-numeric text, and the
            ' catch below reports that in a message box.
            Dim nrodocpersona As Long = -1
            Dim _personas As New Personas
            _publicos.PreparaGrillaPersonas2(bscNroDocPersona)
            If bscNroDocPersona.Text.Trim.Length > 0 Then nrodocpersona = Long.Parse(bscNroDocPersona.Text.Trim)
            ' SelectedValue.ToString throws when no document type is selected; the catch reports
            ' it.
            bscNroDocPersona.Datos = _personas.GetFiltradoPorTipoYNroDocumento(cmbTipoDocPersona.SelectedValue.ToString, nrodocpersona, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDocPersona_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try
            ' A selection event can arrive without a row, in which case nothing is loaded.
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas(bscPersonaNombre)
            Dim _personas As New Personas
            bscPersonaNombre.Datos = _personas.GetPorNombre(bscPersonaNombre.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region " Eventos de la Barra de Herramientas"
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub tsbImprimirCredencial_Click(sender As Object, e As EventArgs) Handles tsbImprimirCredencial.Click
        ' The color comes from the access-type image record. Black is used when no person has been
        ' loaded or when that record had no color.
        If _ColorFuente Is Nothing Then _ColorFuente = "Black"
        Dim parametroslst As New List(Of ReportParameter)
        parametroslst.Add(New ReportParameter("TipoAccesoImagen", _TipoAccesoImagen))
        parametroslst.Add(New ReportParameter("TipoAccesoImagenMime", _TipoAccesoImagenMime))
        parametroslst.Add(New ReportParameter("PersonaFoto", _PersonaImagen))
        parametroslst.Add(New ReportParameter("PersonaFotoMime", _PersonaImagenMime))
        parametroslst.Add(New ReportParameter("NombrePersona", _NombrePersona))
        parametroslst.Add(New ReportParameter("Documento", _Documento))
        parametroslst.Add(New ReportParameter("NombreTipoAcceso", _TipoAcceso))
        parametroslst.Add(New ReportParameter("ColorFuente", _ColorFuente))
        ' Every parameter is passed as a string. The photos travel as Base64 text, each paired
        ' with its MIME type.
        parametroslst.Add(New ReportParameter("NroDocPersona", _NroDocPersona.ToString))

        Dim rpt As String = "Brivitia.SiCAP.Win.Credencial.rdlc"
        ' Using disposes the viewer once its modal dialog closes.
        Using visor As New VisorReportes(rpt, parametroslst, True) With {.Text = "Imprimir Credencial", .AutoSize = True}
            With visor
                .rvReporte.SetDisplayMode(DisplayMode.PrintLayout)
                .ShowDialog()
            End With
        End Using

    End Sub


    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            ' Only the controls are reset. The stored person fields keep the last loaded values
            ' until another row is selected.
            bscNroDocPersona.Text = ""
            bscPersonaNombre.Text = ""
            bscNroDocPersona.Enabled = True
            bscPersonaNombre.Enabled = True
            tsbImprimirCredencial.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " Carga de Datos"
    ''' <summary>
    ''' The row must carry TipoDocPersona, NroDocPersona, NombrePersona, NombreTipoAcceso and
    ''' idTipoAcceso columns. A missing column or a non-numeric number throws to the calling
    ''' handler's catch.
    ''' </summary>
    Private Sub CargarDatosPersona(dr As DataGridViewRow)
        cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString
        bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString
        bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString
        bscNroDocPersona.Enabled = False
        bscPersonaNombre.Enabled = False
        _TipoDocPersona = dr.Cells("TipoDocPersona").Value.ToString
        _NroDocPersona = Long.Parse(dr.Cells("NroDocPersona").Value.ToString)
        _TipoAcceso = dr.Cells("NombreTipoAcceso").Value.ToString
        ' For example, type "X" with number 123 gives "X 123".
        _Documento = dr.Cells("TipoDocPersona").Value.ToString & " " & dr.Cells("NroDocPersona").Value.ToString
        _NombrePersona = dr.Cells("NombrePersona").Value.ToString
        ' The full person record is fetched again by type and number to obtain the photo, which
        ' the grid row does not supply.
        Dim persona = (New Brivitia.SiCAP.Reglas.Personas)._GetUno(_TipoDocPersona, _NroDocPersona)
        Dim tam = (New Brivitia.SiCAP.Reglas.TiposAccesosImagenes).GetUnoxTipoAcceso(dr.Cells("idTipoAcceso").Value.ToString)
        _PersonaImagen = persona.Foto.ConvertImageToBase64
        _PersonaImagenMime = persona.Foto.MimeType
        ' The access-type image is stored as bytes, so it is rebuilt as an image before being
        ' converted to Base64.
        Dim img = Brivitia.SiCAP.Entidades.Publicos.GetFotoFromBites(tam.Foto)
        _TipoAccesoImagen = img.ConvertImageToBase64
        _TipoAccesoImagenMime = img.MimeType()
        _ColorFuente = tam.ColorFuente
        ' Printing becomes possible only after a person's data has been loaded here.
        tsbImprimirCredencial.Enabled = True
    End Sub

    ''' <summary>
    ''' Set by CargarDatosPersona and defaulted in the print handler.
    ''' </summary>
    Dim _ColorFuente As String
#End Region


End Class
End Namespace
