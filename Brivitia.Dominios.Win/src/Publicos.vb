' Shared helpers for the Windows Forms client. Read-only properties read configuration values by
' key from parameter rule objects and parse them. A recursive formatter scales byte counts into
' units. Loader methods bind combo boxes either to small literal DataTables or to tables returned
' by rule classes, and other methods set up search grid columns and convert between HTML and
' RichTextBox content. Each parameter property creates a new rules object on every read, so
' nothing is cached, and the unit array is the only shared field.
Namespace Brivitia.Dominios.Win

Public Class Publicos
    Inherits Brivitia.Win.Publicos

    ''' <summary>
    ''' Integer.Parse throws if the stored value is not a whole number or if GetValor returns
    ''' Nothing. Note this property and the next use Global.Brivitia.Reglas.Parametros, not the
    ''' Dominios rules class used below.
    ''' </summary>
    Public Shared ReadOnly Property DiasAvisoProximaCarta() As Integer
        Get
            Dim parametros As New Global.Brivitia.Reglas.Parametros
            Return Integer.Parse(parametros.GetValor("DIASAVISOPROXIMACARTA"))
        End Get
    End Property


    ''' <summary>
    ''' Same read-and-parse pattern under a different key, so a non-numeric stored value fails here
    ''' on every read.
    ''' </summary>
    Public Shared ReadOnly Property CantidadAñosEliminar() As Integer
        Get
            Dim parametros As New Global.Brivitia.Reglas.Parametros
            Return Integer.Parse(parametros.GetValor("IMPORTARCANTIDADANOSELIMINAR"))
        End Get
    End Property

    ''' <summary>
    ''' The lookup key is the enum member name obtained through ToString. The value is returned as
    ''' GetValor gives it, without parsing or validation.
    ''' </summary>
    Public Shared ReadOnly Property URLTeleprom() As String
        Get

            Dim parametros As New Brivitia.Dominios.Reglas.Parametros
            Return parametros.GetValor(Brivitia.Dominios.Entidades.Parametro.Parametros.URLTeleprom.ToString)
        End Get

    End Property
    ''' <summary>
    ''' The enum member name becomes the key "TAMANIOMAXIMOIMAGENES". The result is parsed as an
    ''' integer and throws on non-numeric text.
    ''' </summary>
    Public Shared ReadOnly Property TamañoMaximoImagenes() As Integer
        Get
            Dim parametros As New Brivitia.Dominios.Reglas.Parametros
            Return Integer.Parse(parametros.GetValor(Brivitia.Dominios.Entidades.Parametro.Parametros.TAMANIOMAXIMOIMAGENES.ToString))
        End Get
    End Property

    ''' <summary>
    ''' Pairs a scaled size with its unit label. ToString uses the N2 format, for example 1.5 and
    ''' "KB" print as "1.50 KB", with separators that depend on the current culture.
    ''' </summary>
    Public Structure TamanioArchivoFormateado
        Public Property Tamanio() As Decimal
        Public Property Unidad() As String
        Public Sub New(ByVal tamanio As Decimal, ByVal unidad As String)
            Me.Tamanio = tamanio
            Me.Unidad = unidad
        End Sub

        Public Overrides Function ToString() As String
            Return String.Format("{0:N2} {1}", Me.Tamanio, Me.Unidad)
        End Function
    End Structure
    ''' <summary>
    ''' Unit labels ordered by powers of 1024, where the array index is the exponent. GB is the
    ''' largest unit, so larger sizes stay expressed in GB.
    ''' </summary>
    Private Shared _unidadTamano() As String = {"B", "KB", "MB", "GB"}
    ''' <summary>
    ''' Public entry point that starts the recursion at index 0, meaning the input is taken as
    ''' bytes.
    ''' </summary>
    Public Shared Function GetTamanioArchivoFormateado(ByVal tamano As Decimal) As TamanioArchivoFormateado
        Return GetTamanioArchivoFormateado(tamano, 0)
    End Function
    ''' <summary>
    ''' Divides by 1024 and moves to the next unit until the value drops below 1024 or the last unit
    ''' is reached. Example: 5,242,880 becomes 5120 KB, then 5 MB, and (5, "MB") is returned.
    ''' 3,298,534,883,328 bytes stops at GB with 3072. Values below 1024, including negative ones,
    ''' are returned as bytes.
    ''' </summary>
    Private Shared Function GetTamanioArchivoFormateado(ByVal tamano As Decimal, ByVal unidadIndex As Integer) As TamanioArchivoFormateado
        If (tamano < 1024 Or unidadIndex >= _unidadTamano.Length - 1) Then
            Return New TamanioArchivoFormateado(tamano, _unidadTamano(Math.Min(unidadIndex, _unidadTamano.Length - 1)))
        Else
            unidadIndex += 1
            tamano /= 1024
            Return GetTamanioArchivoFormateado(tamano, unidadIndex)
        End If

    End Function

    ''' <summary>
    ''' Boolean.Parse accepts only "True" or "False", ignoring case and surrounding whitespace. Any
    ''' other stored text throws instead of defaulting to False.
    ''' </summary>
    Public Shared ReadOnly Property MailRequiereSSL() As Boolean
        Get
            Dim parametros As New Brivitia.Dominios.Reglas.Parametros
            Return Boolean.Parse(parametros.GetValor(Brivitia.Dominios.Entidades.Parametro.Parametros.MAilRequiereSSL.ToString))
        End Get
    End Property
    ''' <summary>
    ''' Same parsing rule as the SSL flag, read under the enum member MAilRequiereAuth.
    ''' </summary>
    Public Shared ReadOnly Property MailRequiereAutenticacion() As Boolean
        Get
            Dim parametros As New Brivitia.Dominios.Reglas.Parametros
            Return Boolean.Parse(parametros.GetValor(Brivitia.Dominios.Entidades.Parametro.Parametros.MAilRequiereAuth.ToString))

        End Get
    End Property


    ''' <summary>
    ''' Unlike the properties above, this and the following loaders are instance methods. The table
    ''' has one column used as both display and value, so SelectedValue is the state text itself.
    ''' </summary>
    Public Sub CargaComboEstadosPromesasDePagos(ByVal combo As Controles.ComboBox)

        With combo
            Dim _DTEstados As New DataTable("Estados")
            _DTEstados.Columns.Add(New DataColumn("Estado", GetType(String)))

            Dim rowEstado As DataRow
            rowEstado = _DTEstados.NewRow
            rowEstado.Item("Estado") = "ACTIVA"
            _DTEstados.Rows.Add(rowEstado)

            rowEstado = _DTEstados.NewRow
            rowEstado.Item("Estado") = "CUMPLIDA"
            _DTEstados.Rows.Add(rowEstado)

            rowEstado = _DTEstados.NewRow
            rowEstado.Item("Estado") = "QUEBRADA"
            _DTEstados.Rows.Add(rowEstado)

            .DisplayMember = "Estado"
            .ValueMember = "Estado"
            .DataSource = _DTEstados
            ' Set after DataSource so the combo starts with no selection instead of the first
            ' state.
            .SelectedIndex = -1

        End With

    End Sub

    ''' <summary>
    ''' Notification types are filtered by Tipo through GetTodosxTipo. Here DataSource is assigned
    ''' before the member names, which come from enum member names, and no selection reset is
    ''' applied.
    ''' </summary>
    Public Sub CargaComboTipoNotificacion(ByVal combo As Controles.ComboBox, ByVal Tipo As String)
        'Declaro una nueva regla.
        Dim tn As New Brivitia.Dominios.Reglas.TiposNotificaciones

        'Bindeo el combo con todos los tipos
        combo.DataSource = (tn.GetTodosxTipo(Tipo))
        With combo
            .DisplayMember = Brivitia.Dominios.Entidades.TipoNotificacion.Columnas.NombreTipoNotificacion.ToString
            .ValueMember = Brivitia.Dominios.Entidades.TipoNotificacion.Columnas.IdTipoNotificacion.ToString
        End With
    End Sub

    ''' <summary>
    ''' Same binding pattern as the notification loader, over every tax type returned by GetAll.
    ''' </summary>
    Public Sub CargaComboTipoImpuesto(ByVal combo As Controles.ComboBox)
        'Declaro una nueva regla.
        Dim tn As New Brivitia.Dominios.Reglas.TiposImpuestos

        'Bindeo el combo con todos los tipos
        combo.DataSource = (tn.GetAll)
        With combo
            .DisplayMember = Brivitia.Dominios.Entidades.TipoImpuesto.Columnas.NombreTipoImpuesto.ToString
            .ValueMember = Brivitia.Dominios.Entidades.TipoImpuesto.Columnas.IdTipoImpuesto.ToString
        End With
    End Sub

    ''' <summary>
    ''' Differs from the previous loader only in the rule query, GetCartaGenerica.
    ''' </summary>
    Public Sub CargaComboTipoImpuestoCartaGenerica(ByVal combo As Controles.ComboBox)
        'Declaro una nueva regla.
        Dim tn As New Brivitia.Dominios.Reglas.TiposImpuestos

        'Bindeo el combo con todos los tipos
        combo.DataSource = (tn.GetCartaGenerica)
        With combo
            .DisplayMember = Brivitia.Dominios.Entidades.TipoImpuesto.Columnas.NombreTipoImpuesto.ToString
            .ValueMember = Brivitia.Dominios.Entidades.TipoImpuesto.Columnas.IdTipoImpuesto.ToString
        End With
    End Sub

    ''' <summary>
    ''' Municipality combos display NombreLocalidad and use IdMunicipio as the value. This variant
    ''' binds only those returned by GetHabilitadosParaFacturacion.
    ''' </summary>
    Public Sub CargaComboMunicipiosFacturacion(ByVal combo As Controles.ComboBox)
        'Declaro una nueva regla.
        Dim tn As New Brivitia.Dominios.Reglas.Municipios

        'Bindeo el combo con todos los tipos
        combo.DataSource = (tn.GetHabilitadosParaFacturacion)
        With combo
            .DisplayMember = Brivitia.Dominios.Entidades.Municipio.Columnas.NombreLocalidad.ToString
            .ValueMember = Brivitia.Dominios.Entidades.Municipio.Columnas.IdMunicipio.ToString
        End With
    End Sub

    ''' <summary>
    ''' Same columns as the billing variant, over every municipality from GetAll.
    ''' </summary>
    Public Sub CargaComboMunicipios(ByVal combo As Controles.ComboBox)
        'Declaro una nueva regla.
        Dim tn As New Brivitia.Dominios.Reglas.Municipios

        'Bindeo el combo con todos los tipos
        combo.DataSource = (tn.GetAll)
        With combo
            .DisplayMember = Brivitia.Dominios.Entidades.Municipio.Columnas.NombreLocalidad.ToString
            .ValueMember = Brivitia.Dominios.Entidades.Municipio.Columnas.IdMunicipio.ToString
        End With
    End Sub

    ''' <summary>
    ''' Same columns again, restricted to GetHabilitadosParaCuentas.
    ''' </summary>
    Public Sub CargaComboMunicipiosParaCuentas(ByVal combo As Controles.ComboBox)
        'Declaro una nueva regla.
        Dim tn As New Brivitia.Dominios.Reglas.Municipios

        'Bindeo el combo con todos los tipos
        combo.DataSource = (tn.GetHabilitadosParaCuentas)
        With combo
            .DisplayMember = Brivitia.Dominios.Entidades.Municipio.Columnas.NombreLocalidad.ToString
            .ValueMember = Brivitia.Dominios.Entidades.Municipio.Columnas.IdMunicipio.ToString
        End With
    End Sub

    ''' <summary>
    ''' Column names are literal strings that must match the table from GetLocalidadesImplicadas.
    ''' The selection is cleared after binding, unlike CargarComboLocalidadesImpicadas, which
    ''' selects the first row.
    ''' </summary>
    Public Sub CargaComboLocalidadesImplicadas(ByVal combo As Controles.ComboBox)
        Dim regla As New Brivitia.Dominios.Reglas.Datos
        With combo
            .DisplayMember = "NombreLocalidad"
            .ValueMember = "IdLocalidad"
            .DataSource = regla.GetLocalidadesImplicadas
            .SelectedIndex = -1
        End With
    End Sub


    ''' <summary>
    ''' Four literal states, each used as both display text and value.
    ''' </summary>
    Public Sub CargaComboEstadosCuotas(ByVal combo As Controles.ComboBox)

        With combo
            Dim _DTEstados As New DataTable("EstadoCuota")
            _DTEstados.Columns.Add(New DataColumn("Estado", GetType(String)))

            Dim rowEstado As DataRow
            rowEstado = _DTEstados.NewRow
            rowEstado.Item("Estado") = "Pagadas"
            _DTEstados.Rows.Add(rowEstado)

            rowEstado = _DTEstados.NewRow
            rowEstado.Item("Estado") = "No Pagadas"
            _DTEstados.Rows.Add(rowEstado)

            rowEstado = _DTEstados.NewRow
            rowEstado.Item("Estado") = "Pendientes"
            _DTEstados.Rows.Add(rowEstado)

            rowEstado = _DTEstados.NewRow
            rowEstado.Item("Estado") = "Atrasadas"
            _DTEstados.Rows.Add(rowEstado)

            .DisplayMember = "Estado"
            .ValueMember = "Estado"
            .DataSource = _DTEstados
            .SelectedIndex = -1
        End With
    End Sub
    ''' <summary>
    ''' Maps single-letter codes to labels, so the user sees "Online" or "Postal" while
    ''' SelectedValue yields "O" or "P".
    ''' </summary>
    Public Sub CargaComboTipoDePromesa(ByVal combo As Controles.ComboBox)
        With combo
            Dim _DtTipoEstado As New DataTable("TipoPromesa")
            _DtTipoEstado.Columns.Add(New DataColumn("id", GetType(String)))
            _DtTipoEstado.Columns.Add(New DataColumn("detalle", GetType(String)))

            Dim rowEstado As DataRow
            rowEstado = _DtTipoEstado.NewRow
            rowEstado.Item("id") = "O"
            rowEstado.Item("detalle") = "Online"
            _DtTipoEstado.Rows.Add(rowEstado)

            rowEstado = _DtTipoEstado.NewRow
            rowEstado.Item("id") = "P"
            rowEstado.Item("detalle") = "Postal"
            _DtTipoEstado.Rows.Add(rowEstado)

            .DisplayMember = "detalle"
            .ValueMember = "id"
            .DataSource = _DtTipoEstado
            .SelectedIndex = -1
        End With

    End Sub

    ''' <summary>
    ''' Same source and columns as CargaComboLocalidadesImplicadas, but it preselects the first row.
    ''' This assumes the rule returns at least one row.
    ''' </summary>
    Public Sub CargarComboLocalidadesImpicadas(ByVal cmb As Controles.ComboBox)
        Dim regla As New Brivitia.Dominios.Reglas.Datos
        Dim dtLocalidades As DataTable
        dtLocalidades = regla.GetLocalidadesImplicadas()
        With cmb
            .DisplayMember = "NombreLocalidad"
            .ValueMember = "IdLocalidad"
            .DataSource = dtLocalidades
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Document types use one column for both display and value. FindStringExact searches display
    ''' text for "DNI" and preselects it only when found, otherwise the selection stays as binding
    ''' left it.
    ''' </summary>
    Public Sub CargarComboTipoDoc(ByVal cmb As Controles.ComboBox)
        Dim regla As New Brivitia.Dominios.Reglas.TiposDocumentos
        Dim dt As DataTable
        dt = regla.GetAll()
        With cmb
            .DisplayMember = "TipoDocumento"
            .ValueMember = "TipoDocumento"
            .DataSource = dt
            Dim index As Integer = .FindStringExact("DNI")
            If index >= 0 Then
                .SelectedIndex = index
            End If
        End With
    End Sub

    ''' <summary>
    ''' Binds quiebre reasons and preselects the first row, so the table must not be empty.
    ''' </summary>
    Public Sub CargarComboMotivosQuiebres(ByVal cmb As Controles.ComboBox)
        Dim regla As New Brivitia.Dominios.Reglas.MotivosQuiebres
        Dim dt As DataTable
        dt = regla.GetAll()
        With cmb
            .DisplayMember = "NombreMotivoQuiebre"
            .ValueMember = "idMotivoQuiebre"
            .DataSource = dt
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' An overload with an identical body for the standard WinForms ComboBox. The compiler picks it
    ''' by the argument's declared type, so any change must be made in both overloads.
    ''' </summary>
    Public Sub CargarComboMotivosQuiebres(ByVal cmb As System.Windows.Forms.ComboBox)
        Dim regla As New Brivitia.Dominios.Reglas.MotivosQuiebres
        Dim dt As DataTable
        dt = regla.GetAll()
        With cmb
            .DisplayMember = "NombreMotivoQuiebre"
            .ValueMember = "idMotivoQuiebre"
            .DataSource = dt
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Phone-type codes "C" and "F" are the values, with readable labels shown. Nothing starts
    ''' selected.
    ''' </summary>
    Public Sub CargarComboTipoTelefono(ByVal cmb As Controles.ComboBox)

        With cmb
            Dim _DtTipoEstado As New DataTable("Combo")
            _DtTipoEstado.Columns.Add(New DataColumn("id", GetType(String)))
            _DtTipoEstado.Columns.Add(New DataColumn("detalle", GetType(String)))

            Dim rowEstado As DataRow
            rowEstado = _DtTipoEstado.NewRow
            rowEstado.Item("id") = "C"
            rowEstado.Item("detalle") = "Celular"
            _DtTipoEstado.Rows.Add(rowEstado)

            rowEstado = _DtTipoEstado.NewRow
            rowEstado.Item("id") = "F"
            rowEstado.Item("detalle") = "Fijo"
            _DtTipoEstado.Rows.Add(rowEstado)

            .DisplayMember = "detalle"
            .ValueMember = "id"
            .DataSource = _DtTipoEstado
            .SelectedIndex = -1
        End With

    End Sub

#Region "Buscadores"


    ''' <summary>
    ''' The title, width and alignment arrays are parallel, with seven entries each. Index 0 is an
    ''' untitled zero-width column, and idDato is hidden. Adding a column means extending all three
    ''' arrays in step.
    ''' </summary>
    Public Sub PreparaGrillaDocTitular(ByVal buscador As Controles.Buscador)
        With buscador
            .ColumnasTitulos = {"", "NombreTitular", "NombreLocalidad", "MarcaVehiculo", "Modelo", "Patente", "Documento"}
            .ColumnasOcultas = {"idDato"}
            .ColumnasAncho = {0, 200, 80, 150, 60, 60, 80}
            .ColumnasAlineacion = {DataGridViewContentAlignment.BottomRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleRight}
            .Titulo = "Titulares"
            .AyudaAncho = 650
        End With
    End Sub
    ''' <summary>
    ''' Same layout as PreparaGrillaDocTitular, so changes to one usually belong in both.
    ''' </summary>
    Public Sub PreparaGrillaNombreTitular(ByVal buscador As Controles.Buscador)
        With buscador
            .ColumnasTitulos = {"", "NombreTitular", "NombreLocalidad", "MarcaVehiculo", "Modelo", "Patente", "Documento"}
            .ColumnasOcultas = {"idDato"}
            .ColumnasAncho = {0, 200, 80, 150, 60, 60, 80}
            .ColumnasAlineacion = {DataGridViewContentAlignment.BottomRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleRight}
            .Titulo = "Titulares"
            .AyudaAncho = 650
        End With
    End Sub

    ''' <summary>
    ''' Six parallel entries with no Documento column. Only the second title differs from the
    ''' titular layout.
    ''' </summary>
    Public Sub PreparaGrillaNombreTenedor(ByVal buscador As Controles.Buscador)
        With buscador
            .ColumnasTitulos = {"", "NombreTenedor", "NombreLocalidad", "MarcaVehiculo", "Modelo", "Patente"}
            .ColumnasOcultas = {"idDato"}
            .ColumnasAncho = {0, 200, 150, 150, 60, 60}
            .ColumnasAlineacion = {DataGridViewContentAlignment.BottomRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter}
            .Titulo = "Tenedores"
            .AyudaAncho = 650
        End With
    End Sub
#End Region

#Region "Conversores"
    ''' <summary>
    ''' The lazy pattern removes each tag separately. Without "?" a single match would run from the
    ''' first "&lt;" to the last "&gt;" and delete the text between tags. Entities such as &amp;amp;
    ''' stay encoded, and a tag broken across lines is left because "." does not match newlines
    ''' here.
    ''' </summary>
    Public Function HTML2PlainText(ByVal html As String) As String


        Dim Output As String

        Output = System.Text.RegularExpressions.Regex.Replace(html, "<.*?>", "")

        'give us your plain string
        Return Output

    End Function


    ''' <summary>
    ''' Renders the HTML in an off-screen WebBrowser, copies the rendered selection to the
    ''' clipboard, and pastes it at the RichTextBox caret, replacing any selected text there. The
    ''' user's clipboard contents are overwritten as a side effect.
    ''' </summary>
    Public Sub HTML2RTF(ByVal strCopy As String, ByVal BoxPaste As System.Windows.Forms.RichTextBox)

        'This sub returns plain text with same formatting as html

        'This is an invisible browser that allows copying from the 
        'textbox directly to the rich text box
        Dim oBrowse As New System.Windows.Forms.WebBrowser


        'Copy what you want to copy to the browser using a string
        oBrowse.DocumentText = strCopy

        'Wait with copy untill string text is in Dcoument.text
        Do Until oBrowse.DocumentText = strCopy
            ' Pumps pending messages so the browser can finish loading on this same UI thread.
            ' Without it the loop would block the very work it waits for.
            Application.DoEvents()
        Loop

        'This is needed to select all text in the browser and copy it
        oBrowse.Document.ExecCommand("SelectAll", False, Nothing)

        'copy text to text box
        oBrowse.Document.ExecCommand("Copy", False, Nothing)

        'paste it on the rich text box
        BoxPaste.Paste()
        ' Releases the browser once the paste is done, since it is created on every call.
        oBrowse.Dispose()

    End Sub

    ''' <summary>
    ''' Produces HTML by selecting each character in turn to read its color, font, size, bold and
    ''' italic, then emitting tags only where the style differs from the previous character. Empty
    ''' text returns "" before any selection is changed.
    ''' </summary>
    Public Function RTF2HTML(ByVal Box As System.Windows.Forms.RichTextBox) As String


        Dim strHTML As String

        If Box.Text.Length = 0 Then
            Return ""
        End If


        ' lf is the start offset and CurrLen the full length, kept so the whole text can be
        ' selected again at the end.
        Dim lf, CurrLen As Long
        Dim CurrPos As Integer
        Dim strColor As String
        Dim bolBold, bolItalic As Boolean
        Dim strFont As String
        Dim intSize As Int16

        'Save First Position
        lf = 0
        CurrLen = Box.TextLength

        'Select First Char
        Box.Select(lf, 1)

        'Convert Tags
        strHTML = "<html>"


        ' Open the first style
        strColor = System.Drawing.ColorTranslator.ToHtml(Box.SelectionColor)
        bolBold = Box.SelectionFont.Bold
        bolItalic = Box.SelectionFont.Italic
        strFont = Box.SelectionFont.FontFamily.Name
        ' Font size is a Single, so storing it in an Int16 rounds it to a whole point, and the
        ' span below prints that rounded size.
        intSize = Box.SelectionFont.Size

        strHTML += ("<span style=" & ControlChars.Quote & "font-family: " & strFont & _
                    "; font-size: " & intSize & "pt; color: " & strColor & _
                    ControlChars.Quote & ">")

        If bolBold Then
            strHTML += ("<b>")
        End If

        If bolItalic Then
            strHTML += ("<i>")
        End If

        ' The first character is handled before the loop so the loop always has a previous style
        ' to compare against.
        strHTML += (System.Net.WebUtility.HtmlEncode(Box.Text.Substring(0, 1)))

        ' Loop through the string
        For CurrPos = 2 To Box.Text.Length

            ' Select this character
            Box.Select(CurrPos - 1, 1)

            ' Check for VbCrLf
            If Box.Text.Substring(CurrPos - 1, 1) = ControlChars.Lf Then
                ' A line feed emits "<br>", and the character itself is still appended after the
                ' style checks.
                strHTML += ("<br>")

            End If

            ' Check if color has changed
            If System.Drawing.ColorTranslator.ToHtml(Box.SelectionColor) <> strColor Or _
                    Box.SelectionFont.FontFamily.Name <> strFont Or Not Box.SelectionFont.Size = intSize Then
                ' Change styles
                strHTML += ("</span>" & "<span style=" & ControlChars.Quote & _
                            "font-family: " & Box.SelectionFont.FontFamily.Name & _
                            "; font-size: " & Box.SelectionFont.Size & "pt; color: " & _
                            System.Drawing.ColorTranslator.ToHtml(Box.SelectionColor) & ControlChars.Quote & ">")
            End If

            ' Check if bold has changed
            If Box.SelectionFont.Bold <> bolBold Then
                ' A bold switch emits a closing or opening tag depending on the new state.
                ' Example: for "ab" with only "b" bold, position 2 adds "<b>" before "b", and the
                ' tag is closed after the loop.
                If Not Box.SelectionFont.Bold Then
                    strHTML += ("</b>")
                Else
                    strHTML += ("<b>")
                End If
            End If


            ' Check if italic has changed
            If Box.SelectionFont.Italic <> bolItalic Then
                If Not Box.SelectionFont.Italic Then
                    strHTML += ("</i>")
                Else
                    strHTML += ("<i>")
                End If
            End If

            ' Add character
            strHTML += (System.Net.WebUtility.HtmlEncode(Mid$(Box.Text, CurrPos, 1)))

            ' Save current style
            strColor = System.Drawing.ColorTranslator.ToHtml(Box.SelectionColor)
            bolBold = Box.SelectionFont.Bold
            bolItalic = Box.SelectionFont.Italic
            strFont = Box.SelectionFont.FontFamily.Name
            intSize = Box.SelectionFont.Size

        Next CurrPos

        ' Closes bold and italic tags still open from the last character before the final span
        ' ends.
        If bolBold Then
            strHTML += ("</b>")
        End If
        If bolItalic Then
            strHTML += ("</i>")
        End If

        strHTML += ("</span></html>")

        ' Reselect text
        Box.Select(lf, CurrLen)

        Return strHTML


    End Function
#End Region

#Region "sortColumns"
    ''' <summary>
    ''' Holds the sort direction for one grid column. It starts Descending by default, so the first
    ''' swap returns Descending and stores Ascending.
    ''' </summary>
    Public Class sColumnClass

        '_valor variable que chequea el estado de la ultima ordenacion de la grilla
        Dim _valor As ComponentModel.ListSortDirection = ComponentModel.ListSortDirection.Descending


        'Constructor de la clase, usar para inicializar la _valor.
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Lets a caller choose the first direction, which is what the first swap call returns.
        ''' </summary>
        Public Sub New(ByVal val As ComponentModel.ListSortDirection)
            _valor = val
        End Sub

        'metodo que intercambia el valor de _valor
        Public Function swap() As ComponentModel.ListSortDirection
            ' swap returns the value held before the flip, not the new one. Callers sort with the
            ' returned value while the opposite direction is stored for the next click.
            Dim anterior As ComponentModel.ListSortDirection = _valor
            If _valor = ComponentModel.ListSortDirection.Ascending Then 'si es Ascendente pasa a ser Descendente
                _valor = ComponentModel.ListSortDirection.Descending
                Return anterior
            Else    'caso contrario
                _valor = ComponentModel.ListSortDirection.Ascending
                Return anterior
            End If
        End Function
    End Class
    ''' <summary>
    ''' Groups one toggle per sortable column. Each instance creates its own toggles, so separate
    ''' instances never share direction state.
    ''' </summary>
    Public Class sortColumnClass


        Public gFechaRealizado As New sColumnClass() 'fechaRealizado de la grilla
        Public alFechaAlerta As New sColumnClass()   'fechaAlerta	de la grilla

    End Class
#End Region 'sortColumns

End Class

End Namespace
