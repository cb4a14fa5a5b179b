' Prints a client's credential as two report pages, front then back, from a form where the client
' is picked by code or by name. Picking a row in either search control runs CargarCliente, which
' copies the row's text into form fields, finds the client's ship type, looks up the category
' image for that category and type, and writes three images to fixed files. The print button is
' enabled at the end of that load, and its handler passes those fields and file paths as report
' parameters. When ConsultarAutomaticamente is set before showing, OnLoad fills the code search
' from the constructor's code, presses its button, clicks print and closes the form.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Controles
Imports System.Data.SqlClient
Imports Brivitia.CysaBex.Cliente
Imports Microsoft.Reporting.WinForms

Public Class ImpresionCredencial

#Region "Estructuras"

    ''' <summary>
    ''' Created in OnLoad, so the search handlers, which use it to prepare the grid, rely on the
    ''' form having loaded first.
    ''' </summary>
    Private _publicos As Publicos

    Private _NombreCliente As String

    Private _Documento As String

    Private _categoria As String

    Private _CodigoCliente As String

    ''' <summary>
    ''' The three image fields hold file paths, not image data; CargarCliente writes the files and
    ''' the report reads them by path.
    ''' </summary>
    Private _CategoriaImagen As String

    Private _CategoriaImagenReverso As String

    Private _ClienteImagen As String

    ''' <summary>
    ''' Must be set before the form loads, because OnLoad reads it only once.
    ''' </summary>
    Public ConsultarAutomaticamente As Boolean = False
    Private _Codigo As Long
    Public Sub New()
        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Stores the code as returned by the rules lookup; it is used only when
    ''' ConsultarAutomaticamente is True.
    ''' </summary>
    Public Sub New(ByVal Codigo As Long)
        Me.New()

        Dim reglasClientes = New Reglas.Clientes
        Dim cliente As Entidades.Cliente = reglasClientes.GetUnoPorCodigo(Codigo)
        _Codigo = cliente.CodigoCliente

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos
            ' Order matters here: the search must load the client before the print click, since
            ' printing reads the fields CargarCliente sets.
            If ConsultarAutomaticamente Then
                Me.bscCodigoCliente.Text = _Codigo.ToString
                Me.bscCodigoCliente.PresionarBoton()
                Me.tsbRefrescar.Enabled = False

                Me.tsbImprimirCredencial.PerformClick()
                Me.Close()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim reglas As New Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscCodigoCliente)
            ' An empty box sends -1 as the code; non-numeric text makes Long.Parse throw, and the
            ' Catch shows that as a message.
            Dim codigo As Long = -1
            If Me.bscCodigoCliente.Text.Trim.Length > 0 Then
                codigo = Long.Parse(Me.bscCodigoCliente.Text.Trim)
            End If
            Me.bscCodigoCliente.Datos = reglas.GetFiltradoPorCodigo(codigo, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            ' A Nothing row means nothing was picked, so the loaded client is left unchanged.
            If e.FilaDevuelta IsNot Nothing Then
                CargarCliente(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim reglas As New Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscNombreCliente)
            ' Unlike the code search, the name text is passed as typed, without trimming.
            Me.bscNombreCliente.Datos = reglas.GetFiltradoPorNombre(bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarCliente(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Dim _ColorFuente As String

    Dim _ColorFuenteVto As String


    Private Sub tsbImprimirCredencial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimirCredencial.Click
        Dim parametros As New List(Of ReportParameter)
        ' Defaults apply when CargarCliente has not run or the category image returned Nothing for
        ' a colour.
        If _ColorFuente Is Nothing Then
            _ColorFuente = "Black"
        End If
        If _ColorFuenteVto Is Nothing Then
            _ColorFuenteVto = "Red"
        End If

        parametros.Add(New ReportParameter("CategoriaImagen", _CategoriaImagen))
        parametros.Add(New ReportParameter("ClienteFoto", _ClienteImagen))
        parametros.Add(New ReportParameter("NombreCliente", _NombreCliente))
        parametros.Add(New ReportParameter("Documento", _Documento))
        parametros.Add(New ReportParameter("NombreCategoria", _categoria))
        parametros.Add(New ReportParameter("CodigoCliente", _CodigoCliente))
        parametros.Add(New ReportParameter("ColorFuente", _ColorFuente))
        parametros.Add(New ReportParameter("ColorFuenteVto", _ColorFuenteVto))
        parametros.Add(New ReportParameter("FechaVtoCredencial", _fechaVtoCredencial))
        parametros.Add(New ReportParameter("Direccion", _direccion))
        Dim nombreReporte As String = "Brivitia.CysaBex.Win.Credencial.rdlc"
        Dim f As New VisorReportes(nombreReporte, parametros, True)
        f.Text = "Imprimir Credencial"
        f.AutoSize = True
        f.rvReporte.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)


        ' ShowDialog blocks until the front viewer closes, so the back viewer opens only
        ' afterwards.
        f.ShowDialog()
        f.Dispose()

        ' The same parameter list is reused, so the back report gets every front parameter plus
        ' CategoriaImagenReverso.
        nombreReporte = "Brivitia.CysaBex.Win.CredencialReverso.rdlc"
        parametros.Add(New ReportParameter("CategoriaImagenReverso", _CategoriaImagenReverso))
        Dim f2 As New VisorReportes(nombreReporte, parametros, True)
        f2.Text = "Imprimir Credencial Reverso"
        f2.AutoSize = True
        f2.rvReporte.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)


        f2.ShowDialog()
        f2.Dispose()
    End Sub

    ''' <summary>
    ''' Printing stays disabled until a new row is picked; the previous client's fields remain in
    ''' memory but cannot be printed.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbRefrescar.Click
        Try
            Me.bscCodigoCliente.Text = ""
            Me.bscNombreCliente.Text = ""

            Me.bscCodigoCliente.Enabled = True
            Me.bscNombreCliente.Enabled = True
            Me.tsbImprimirCredencial.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Dim _fechaVtoCredencial As String
    Dim _direccion As String

    ''' <summary>
    ''' Expects the grid row to carry CodigoCliente, NombreCliente, NombreCategoria, TipoDocCliente,
    ''' NroDocCliente, FechaVtoCredencial, Direccion and IdCliente; a missing column throws. Both
    ''' searches are locked so the shown client matches the loaded one.
    ''' </summary>
    Private Sub CargarCliente(ByVal dr As DataGridViewRow)
        Me.bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        Me.bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString

        Me.bscCodigoCliente.Enabled = False
        Me.bscNombreCliente.Enabled = False

        _CodigoCliente = dr.Cells("CodigoCliente").Value.ToString
        _categoria = dr.Cells("NombreCategoria").Value.ToString
        ' Type and number joined by one space, so "A" and "123" give "A 123".
        _Documento = dr.Cells("TipoDocCliente").Value.ToString + " " + dr.Cells("NroDocCliente").Value.ToString
        _NombreCliente = dr.Cells("NombreCliente").Value.ToString
        _fechaVtoCredencial = dr.Cells("FechaVtoCredencial").Value.ToString
        _direccion = dr.Cells("Direccion").Value.ToString

        Dim reglasClientes As New Brivitia.CysaBex.Reglas.Clientes
        ' The entity supplies the photo and the category id used further down.
        Dim cliente As Entidades.Cliente = reglasClientes._GetUnoPorCodigo(Long.Parse(dr.Cells("CodigoCliente").Value.ToString))
        Dim reglasEmbarcacionesClientes As New Brivitia.CysaBex.Reglas.EmbarcacionesClientes
        Dim dt As DataTable = reglasEmbarcacionesClientes.GetPorCliente(Long.Parse(dr.Cells("IdCliente").Value.ToString))
        ' Stays Nothing when the client has neither a boat nor a bed, and that Nothing is passed
        ' to the category image lookup.
        Dim tipoNaveSeleccionado As Short?
        ' A boat link takes priority: only the first boat row is used, following boat to bed to
        ' ship to reach the ship type.
        If dt.Rows.Count <> 0 Then
            'Buscar el tipo de nave
            Dim reglasEmbarcaciones As New Brivitia.CysaBex.Reglas.Embarcaciones
            Dim dtEmb As DataTable = reglasEmbarcaciones.GetPorCodigo(dt.Rows(0)("CodigoEmbarcacion").ToString)

            Dim reglasCamas As New Brivitia.CysaBex.Reglas.Camas
            Dim dtc As DataTable = reglasCamas.GetPorCodigoCama(dtEmb.Rows(0)("CodigoCama").ToString)
            Dim reglasNaves As New Brivitia.Reglas.Naves
            Dim nave As Brivitia.Entidades.Nave = reglasNaves.GetUno(Integer.Parse(dtc.Rows(0)("IdNave").ToString))
            tipoNaveSeleccionado = nave.IdTipoNave
        Else
            ' Without boats, the first bed assigned to the client gives the ship.
            Dim reglasCamasClientes As New Brivitia.CysaBex.Reglas.CamasClientes
            Dim dtc As DataTable = reglasCamasClientes.GetPorCliente(Long.Parse(dr.Cells("IdCliente").Value.ToString))

            If dtc.Rows.Count <> 0 Then
                Dim reglasCamas As New Brivitia.CysaBex.Reglas.Camas
                Dim dtCama As DataTable = reglasCamas.GetPorCodigoCama(dtc.Rows(0)("IdCama").ToString)
                Dim reglasNaves As New Brivitia.Reglas.Naves
                Dim nave As Brivitia.Entidades.Nave = reglasNaves.GetUno(Integer.Parse(dtCama.Rows(0)("IdNave").ToString))
                tipoNaveSeleccionado = nave.IdTipoNave
            End If
        End If

        Dim reglasCat As New Brivitia.Reglas.CategoriasImagenes
        Dim categoriaImagen As Brivitia.Entidades.CategoriaImagen = reglasCat.GetUnoxCategoria(cliente.Categoria.IdCategoria, tipoNaveSeleccionado)
        ' Each load overwrites the same three files under Publicos.DriverBase, so the report reads
        ' the latest client's images.
        _ClienteImagen = Publicos.DriverBase + "Brivitia\Cliente.jpg"

        PrepararFoto(cliente.Foto, _ClienteImagen)
        _CategoriaImagen = Publicos.DriverBase + "Brivitia\Categoria.jpg"

        PrepararFoto(categoriaImagen.Foto, _CategoriaImagen)
        _CategoriaImagenReverso = Publicos.DriverBase + "Brivitia\CategoriaReverso.jpg"

        PrepararFoto(categoriaImagen.FotoReverso, _CategoriaImagenReverso)
        _ColorFuente = categoriaImagen.ColorFuente
        _ColorFuenteVto = categoriaImagen.ColorFuenteVto

        Me.tsbImprimirCredencial.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the image bytes to archivoDestino, or the paper clip resource when there are no
    ''' bytes; any failure is rethrown with the destination path in the message and the original as
    ''' inner exception.
    ''' </summary>
    Private Sub PrepararFoto(ByVal imagen As Byte(), ByVal archivoDestino As String)
        Try
            Dim bmp As System.Drawing.Bitmap = Nothing
            If imagen IsNot Nothing Then
                bmp = New System.Drawing.Bitmap(Entidades.Publicos.GetFotoFromBites(imagen))
            End If

            If bmp Is Nothing Then
                bmp = My.Resources.paper_clip_64
            End If

            bmp.Save(archivoDestino)

        Catch ex As Exception
            Throw New Exception(String.Format("Error preparando imagen {0}: {1}", archivoDestino, ex.Message), ex)
        End Try
    End Sub

End Class
