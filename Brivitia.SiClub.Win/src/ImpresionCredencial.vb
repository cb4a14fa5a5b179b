' Lets the user pick a club member by code or by name and prints that member's card as two modal
' report dialogs, front then reverse. Choosing a row in either search box goes through
' CargarCliente, which caches the member's text fields and category font colors, writes the
' category images to fixed disk paths, locks both boxes and enables printing. The print handler
' then reads those cached fields plus the code box text. When ConsultarAutomaticamente is set
' before the form loads, OnLoad runs search, print and close in one pass, using the code from the
' second constructor.
Imports Brivitia.Entidades.Extensiones

Public Class ImpresionCredencial
    Private _publicos As Brivitia.Win.Publicos
    Private _NombreCliente As String
    Private _Documento As String
    Private _categoria As String
    Private _CodigoCliente As String
    Private _CategoriaImagen As String
    Private _CategoriaImagenReverso As String
    Private _ClienteImagen As String
    ''' <summary>
    ''' Read only once, in OnLoad, so it must be set before the form is shown.
    ''' </summary>
    Public ConsultarAutomaticamente As Boolean = False
    Private _Codigo As Long
    Private _ColorFuente As String
    Private _ColorFuenteVto As String
    Private _fechaVtoCredencial As String
    Private _direccion As String
    ''' <summary>
    ''' Stays Nothing with the parameterless constructor; it is bound only to the reverse report.
    ''' </summary>
    Private _GrupoFamiliar As DataTable

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Keeps the CodigoCliente of the member found by Codigo, not Codigo itself, so the automatic
    ''' search in OnLoad uses the client code.
    ''' </summary>
    Public Sub New(ByVal Codigo As Long, ByVal GrupoFamiliar As DataTable)

        ' Runs InitializeComponent first so the designer controls exist before any field is set.
        Me.New

        Dim Socio As Entidades.Socio
        Dim Socios As Reglas.Socios

        Socios = New Reglas.Socios
        Socio = Socios.GetUnoPorCodigo(Codigo)
        Me._Codigo = Socio.CodigoCliente
        _GrupoFamiliar = GrupoFamiliar
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            ' Created here, so both BuscadorClick handlers need OnLoad to have run first.
            Me._publicos = New Publicos
            If Me.ConsultarAutomaticamente Then
                Me.bscCodigoCliente.Text = Me._Codigo.ToString
                ' The search must load the member before printing, because the print handler reads
                ' the fields that CargarCliente fills; the form closes after both report dialogs
                ' are shut.
                Me.bscCodigoCliente.PresionarBoton()
                Me.tsbRefrescar.Enabled = False
                Me.tsbImprimirCredencial.PerformClick()
                Me.Close()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Clientes"

    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        ' When the code box is empty, -1 is passed to GetFiltradoPorCodigo; non-numeric text makes
        ' Long.Parse throw, and that error is shown in the message box.
        Dim Codigo As Long = -1

        Try

            _publicos.PreparaGrillaClientes(bscCodigoCliente)

            'indico que busco un cliente
            Dim rglClientes As New Brivitia.Reglas.Clientes
            If bscCodigoCliente.Text.Trim.Length > 0 Then
                Codigo = Long.Parse(bscCodigoCliente.Text.Trim)
            End If

            bscCodigoCliente.Datos = rglClientes.GetFiltradoPorCodigo(Codigo, True, False)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try

            ' A Nothing row means nothing was chosen, so the cached fields keep their previous
            ' values.
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarCliente(e.FilaDevuelta)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            _publicos.PreparaGrillaClientes(bscNombreCliente)
            Dim rglClientes As New Brivitia.Reglas.Clientes
            bscNombreCliente.Datos = rglClientes.GetFiltradoPorNombre(bscNombreCliente.Text.Trim, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try

            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarCliente(e.FilaDevuelta)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub tsbImprimirCredencial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimirCredencial.Click
        Dim repCredencial As VisorReportes
        Dim CategoriasImagenes As Reglas.CategoriasImagenes
        Dim categoriaImagen As Entidades.CategoriaImagen
        Dim prmCredencial As List(Of Microsoft.Reporting.WinForms.ReportParameter)
        Dim archivoReporte As String
        Dim sociorgl As Reglas.Socios
        Dim socio As Entidades.Socio

        ' Category colors copied in CargarCliente may be Nothing; the report then gets Black for
        ' the text and Red for the expiry.
        If Me._ColorFuente Is Nothing Then Me._ColorFuente = "Black"
        If Me._ColorFuenteVto Is Nothing Then Me._ColorFuenteVto = "Red"


        sociorgl = New Reglas.Socios
        ' Parses the code box again and reloads the member and category images from the database
        ' instead of using the files saved by CargarCliente; with no Try here, a parse or lookup
        ' error leaves the handler.
        socio = sociorgl.GetUnoPorCodigo(Long.Parse(Me.bscCodigoCliente.Text))
        CategoriasImagenes = New Reglas.CategoriasImagenes
        categoriaImagen = CategoriasImagenes.GetUnoxCategoria(socio.IdCategoria, Nothing)

        Dim catImg As Image = Nothing
        Dim catImgReverso As Image = Nothing
        ' Each side's image stays Nothing when the category has no bytes for it.
        If categoriaImagen.Foto IsNot Nothing Then
            Dim b() As Byte = categoriaImagen.Foto
            Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(b)
            catImg = New System.Drawing.Bitmap(ms)
        End If
        If categoriaImagen.FotoReverso IsNot Nothing Then
            Dim b() As Byte = categoriaImagen.FotoReverso
            Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(b)
            catImgReverso = New System.Drawing.Bitmap(ms)
        End If

        prmCredencial = New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        ' ConvertImageToBase64 is the image extension imported at the top of the file; the report
        ' receives the front image as a Base64 string.
        prmCredencial.Add(New Microsoft.Reporting.WinForms.ReportParameter("CategoriaImagen", catImg.ConvertImageToBase64))
        prmCredencial.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreCliente", Me._NombreCliente))
        prmCredencial.Add(New Microsoft.Reporting.WinForms.ReportParameter("Documento", Me._Documento))
        prmCredencial.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreCategoria", Me._categoria))
        prmCredencial.Add(New Microsoft.Reporting.WinForms.ReportParameter("CodigoCliente", Me._CodigoCliente))
        prmCredencial.Add(New Microsoft.Reporting.WinForms.ReportParameter("ColorFuente", Me._ColorFuente))
        prmCredencial.Add(New Microsoft.Reporting.WinForms.ReportParameter("ColorFuenteVto", Me._ColorFuenteVto))

        archivoReporte = "Brivitia.SiClub.Win.Credencial.rdlc"

        ' The front report gets only parameters, no dataset.
        repCredencial = New VisorReportes(archivoReporte, prmCredencial, True)
        repCredencial.Text = "Imprimir Credencial"
        repCredencial.AutoSize = True
        repCredencial.rvReporte.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        repCredencial.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' before the reverse viewer is built.
        repCredencial.Dispose()

        ' Appended to the same list, so the reverse report gets every front parameter plus this
        ' one.
        prmCredencial.Add(New Microsoft.Reporting.WinForms.ReportParameter("CategoriaImagenReverso", catImgReverso.ConvertImageToBase64))
        archivoReporte = "Brivitia.SiClub.Win.CredencialReverso.rdlc"

        ' The dataset name must match the one declared in CredencialReverso.rdlc for the family
        ' group rows to bind.
        repCredencial = New VisorReportes(archivoReporte, "DataSetSocios_GrupoFamiliar", _GrupoFamiliar, prmCredencial, True)
        repCredencial.Text = "Imprimir Credencial Reverso"
        repCredencial.AutoSize = True
        repCredencial.rvReporte.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        repCredencial.ShowDialog()
        repCredencial.Dispose()
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try

            ' Unlocks both search boxes and disables printing; the cached member fields keep their
            ' values until the next selection.
            Me.bscCodigoCliente.Text = ""
            Me.bscNombreCliente.Text = ""
            Me.bscCodigoCliente.Enabled = True
            Me.bscNombreCliente.Enabled = True
            Me.tsbImprimirCredencial.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#Region "PregrabaVisita"

    ''' <summary>
    ''' The row must have CodigoCliente, NombreCliente, NombreCategoria and NroDocCliente cells.
    ''' Locking both boxes keeps the code box, which printing parses, tied to the member whose
    ''' fields are cached here.
    ''' </summary>
    Private Sub CargarCliente(ByVal dr As DataGridViewRow)
        Me.bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        Me.bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString
        Me.bscCodigoCliente.Enabled = False
        Me.bscNombreCliente.Enabled = False

        'Cargar los valores del cliente seleccionado.
        Me._CodigoCliente = dr.Cells("CodigoCliente").Value.ToString
        Me._categoria = dr.Cells("NombreCategoria").Value.ToString
        Me._Documento = dr.Cells("NroDocCliente").Value.ToString
        Me._NombreCliente = dr.Cells("NombreCliente").Value.ToString
        Dim sociorgl As Reglas.Socios
        Dim socio As Entidades.Socio

        Dim CategoriasImagenes As Reglas.CategoriasImagenes
        Dim categoriaImagen As Entidades.CategoriaImagen


        sociorgl = New Reglas.Socios
        ' The member is looked up again only to get IdCategoria for the category image lookup.
        socio = sociorgl.GetUnoPorCodigo(Long.Parse(dr.Cells("CodigoCliente").Value.ToString))
        CategoriasImagenes = New Reglas.CategoriasImagenes
        categoriaImagen = CategoriasImagenes.GetUnoxCategoria(socio.IdCategoria, Nothing)


        ' Fixed paths, overwritten on every selection.
        Me._ClienteImagen = "C:\Brivitia\Cliente.jpg"
        Me._CategoriaImagen = "C:\Brivitia\Categoria.jpg"
        Me.PrepararFoto(categoriaImagen.Foto, Me._CategoriaImagen)
        Me._CategoriaImagenReverso = "C:\Brivitia\CategoriaReverso.jpg"
        Me.PrepararFoto(categoriaImagen.FotoReverso, Me._CategoriaImagenReverso)

        ' These colors override the Black and Red defaults in the print handler unless the
        ' category leaves them Nothing.
        Me._ColorFuente = categoriaImagen.ColorFuente
        Me._ColorFuenteVto = categoriaImagen.ColorFuenteVto
        Me.tsbImprimirCredencial.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns the bytes into a Bitmap through GetFotoFromBites and saves it to archivoDestino. When
    ''' there are no bytes, the byte_24 resource image is saved instead. Any failure is thrown again
    ''' with the destination path in the message and the first error as the inner exception, so the
    ''' selection handler's message box shows it.
    ''' </summary>
    Private Sub PrepararFoto(ByVal imagen As Byte(), ByVal archivoDestino As String)
        Try
            Dim foto As Bitmap = Nothing

            If imagen IsNot Nothing Then
                foto = New Bitmap(Brivitia.Entidades.Publicos.GetFotoFromBites(imagen))
            End If
            ' foto is Nothing here only when no bytes were passed.
            If foto Is Nothing Then
                foto = My.Resources.byte_24
            End If

            foto.Save(archivoDestino)
        Catch ex As Exception
            Throw New Exception(String.Format("Error preparando imagen {0}: {1}", archivoDestino, ex.Message), ex)
        End Try
    End Sub

#End Region

End Class
