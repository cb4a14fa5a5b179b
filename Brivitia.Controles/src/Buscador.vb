''' <summary>
''' Lets the user type text and then pick a row from the DataTable in Datos. A click, PresionarBoton
''' or Enter first raises BuscadorClick, so handlers can fill Datos for this search. A single row is
''' taken at once; two or more are shown in the reused SeleccionaFila dialog, shaped by the Columnas
''' arrays. The outcome is stored in FilaDevuelta and Selecciono and announced through
''' BuscadorSeleccion. Editing the text afterwards clears Selecciono, except while _seleccionando is
''' set during that event.
''' </summary>
Public Class Buscador
    Inherits System.Windows.Forms.UserControl
    Implements ISeteoControl, IBindeos, INumeroControl


#Region "Eventos"

    ''' <summary>
    ''' Raised before Datos is read, so a handler may set Datos and that table is used by the same
    ''' search.
    ''' </summary>
    Public Event BuscadorClick()
    ''' <summary>
    ''' Raised after an automatic single-row pick, after an OK in the dialog, and also after a
    ''' cancel, in which case args.FilaDevuelta is Nothing.
    ''' </summary>
    Public Event BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs)
    ''' <summary>
    ''' Raised with the inner text box as sender, and only for edits made while no BuscadorSeleccion
    ''' handler is running.
    ''' </summary>
    Public Event TextChange(ByVal sender As Object, ByVal e As System.EventArgs)

#End Region

#Region "Declaraciones"

#Region "Privadas"

    ''' <summary>
    ''' When Nothing, a search raises BuscadorClick and then does nothing more; when it has zero
    ''' rows, a message box is shown instead.
    ''' </summary>
    Private _datos As DataTable
    Private _titulo As String
    ''' <summary>
    ''' Set to True by a completed pick. Reset by a cancel, by an edit outside selection, or by
    ''' assigning Nothing to FilaDevuelta.
    ''' </summary>
    Private _selecciono As Boolean = False
    Private _labelAsoc As ILabelAsoc
    Private _isRequired As Boolean
    Private _isPK As Boolean
    Private _key As String = String.Empty
    Private _foreColorFocus As Color = Color.Red
    Private _foreColorLostFocus As Color = Me.ForeColor
    ''' <summary>
    ''' Holds the last picked row; a cancel leaves it unchanged, so it can still point to an earlier
    ''' pick while Selecciono is False.
    ''' </summary>
    Public _filaDevuelta As DataGridViewRow
    ''' <summary>
    ''' The titles, widths, formats and alignments arrays are applied by position to grid column i.
    ''' An array longer than the column count makes the indexing throw, and the click handler's
    ''' Catch shows that as a message.
    ''' </summary>
    Private _columnasTitulos() As String
    Private _columnasOcultas() As String
    Private _columnasAncho() As Integer
    Private _columnasFormato() As String
    Private _columnasAlineacion() As System.Windows.Forms.DataGridViewContentAlignment
    ''' <summary>
    ''' True only while BuscadorSeleccion handlers run, so text they write into the box neither
    ''' clears _selecciono nor raises TextChange.
    ''' </summary>
    Private _seleccionando As Boolean = False
    Private _originalBackColor As Color = Me.BackColor
    Private _isNumber As Boolean
    Private _isDecimal As Boolean = False
    ''' <summary>
    ''' A single dialog instance created in the constructor and reused for every search; its grid
    ''' keeps the last DataSource between searches.
    ''' </summary>
    Public _ayudaSeleccion As SeleccionaFila
    Private _permitido As Boolean = True


#End Region


#End Region

#Region "Métodos Nativos"


    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        'Declaraciones
        _ayudaSeleccion = New SeleccionaFila
        ' Must follow the creation of _ayudaSeleccion, because AyudaAncho writes straight to the
        ' dialog's Width.
        Me.AyudaAncho = 608

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#End Region

#Region "Propiedades"

#Region "Brivitia"
    Public Property ColumnasAlineacion() As System.Windows.Forms.DataGridViewContentAlignment()
        Get
            Return _columnasAlineacion
        End Get
        Set(ByVal value As System.Windows.Forms.DataGridViewContentAlignment())
            _columnasAlineacion = value
        End Set
    End Property

    Public Property ColumnasFormato() As String()
        Get
            Return _columnasFormato
        End Get
        Set(ByVal value As String())
            _columnasFormato = value
        End Set
    End Property
    Public Property ColumnasOcultas() As String()
        Get
            Return _columnasOcultas
        End Get
        Set(ByVal value As String())
            _columnasOcultas = value
        End Set
    End Property
    Public Property ColumnasTitulos() As String()
        Get
            Return _columnasTitulos
        End Get
        Set(ByVal value As String())
            _columnasTitulos = value
        End Set
    End Property
    Public Property ColumnasAncho() As Integer()
        Get
            Return _columnasAncho
        End Get
        Set(ByVal value As Integer())
            _columnasAncho = value
        End Set
    End Property
    Public Property Selecciono() As Boolean
        Get
            Return _selecciono
        End Get
        Set(ByVal value As Boolean)
            _selecciono = value
        End Set
    End Property
    Public Property Datos() As DataTable
        Get
            Return _datos
        End Get
        Set(ByVal value As DataTable)
            _datos = value
        End Set
    End Property
    ''' <summary>
    ''' Goes to the inner box, so setting Text fires txtTexto_TextChanged, which clears Selecciono
    ''' unless _seleccionando is set.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return Me.txtTexto.Text
        End Get
        Set(ByVal value As String)
            Me.txtTexto.Text = value
        End Set
    End Property
    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property
    Public Property LabelAsoc() As ILabelAsoc Implements ISeteoControl.LabelAsoc
        Get
            Return _labelAsoc
        End Get
        Set(ByVal value As ILabelAsoc)
            _labelAsoc = value
        End Set
    End Property

    Public Property IsRequired() As Boolean Implements ISeteoControl.IsRequired
        Get
            Return (_isRequired)
        End Get
        Set(ByVal value As Boolean)
            _isRequired = value
        End Set
    End Property

    Public Property IsPK() As Boolean Implements ISeteoControl.IsPK
        Get
            Return _isPK
        End Get
        Set(ByVal value As Boolean)
            _isPK = value
        End Set
    End Property

    Public Property Key() As String Implements ISeteoControl.Key
        Get
            Return _key
        End Get
        Set(ByVal value As String)
            _key = value
        End Set
    End Property

    Public Property ForeColorLostFocus() As Color
        Get
            Return _foreColorLostFocus
        End Get
        Set(ByVal value As Color)
            _foreColorLostFocus = value
        End Set
    End Property

    Public Property ForeColorFocus() As Color
        Get
            Return _foreColorFocus
        End Get
        Set(ByVal value As Color)
            _foreColorFocus = value
        End Set
    End Property
    Public Property FilaDevuelta() As System.Windows.Forms.DataGridViewRow
        Get
            Return _filaDevuelta
        End Get
        Set(ByVal value As System.Windows.Forms.DataGridViewRow)
            ' Clearing the row also empties the text; that edit goes through txtTexto_TextChanged
            ' and raises TextChange.
            If value Is Nothing Then
                Me.Selecciono = False
                Me.Text = String.Empty
            End If
            _filaDevuelta = value
        End Set
    End Property
    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        MyBase.OnEnabledChanged(e)
    End Sub
    Public Property Permitido() As Boolean
        Get
            Return _permitido
        End Get
        Set(ByVal value As Boolean)
            _permitido = value
            ' Besides locking the box and button, a False value makes the search handler exit at
            ' once, so Enter and PresionarBoton do nothing either.
            If _permitido Then
                Me.txtTexto.ReadOnly = False
                Me.btnBuscar.Enabled = True
                Me.txtTexto.BackColor = Color.White
            Else
                Me.txtTexto.ReadOnly = True
                Me.btnBuscar.Enabled = False
                Me.txtTexto.BackColor = Color.FromArgb(248, 248, 248)
            End If
        End Set
    End Property
    Public Property AyudaAncho() As Integer
        Get
            Return _ayudaSeleccion.Width
        End Get
        Set(ByVal value As Integer)
            _ayudaSeleccion.Width = value
        End Set
    End Property
    ''' <summary>
    ''' Both binding names are forwarded to the inner text box, so the binding works on the typed
    ''' text rather than on the picked row.
    ''' </summary>
    Public Property BindearPropiedadControl() As String Implements IBindeos.BindearPropiedadControl
        Get
            Return _
                Me.txtTexto.BindearPropiedadControl
        End Get
        Set(ByVal value As String)
            Me.txtTexto.BindearPropiedadControl = value
        End Set
    End Property

    Public Property BindearPropiedadEntidad() As String Implements IBindeos.BindearPropiedadEntidad
        Get
            Return Me.txtTexto.BindearPropiedadEntidad
        End Get
        Set(ByVal value As String)
            Me.txtTexto.BindearPropiedadEntidad = value
        End Set
    End Property

    Property IsDecimal() As Boolean Implements INumeroControl.IsDecimal
        Get
            Return _isDecimal
        End Get
        Set(ByVal value As Boolean)
            _isDecimal = value
        End Set
    End Property

    Public Property IsNumber() As Boolean Implements INumeroControl.IsNumber
        Get
            Return _isNumber
        End Get
        Set(ByVal value As Boolean)
            _isNumber = value
        End Set
    End Property
    ''' <summary>
    ''' Takes a string; values that IsNumeric rejects leave the current limit unchanged.
    ''' </summary>
    Public Property MaxLengh() As String
        Get
            Return Me.txtTexto.MaxLength.ToString
        End Get
        Set(ByVal value As String)
            If IsNumeric(value) Then
                Me.txtTexto.MaxLength = Int32.Parse(value)
            End If
        End Set
    End Property

#End Region

#End Region

#Region "Métodos de Formulario"

    ''' <summary>
    ''' Runs the whole search: permission check, BuscadorClick, then a pick from _datos, with the
    ''' result stored in the fields and announced through BuscadorSeleccion.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            'PRIMERO VERIFICAR SI PUEDE SER EDITABLE
            If Not _permitido Then
                Exit Sub
            End If
            'DISPARO EL EVENTO DE BUSCADOR CLICK QUE VIENE A HABILITAR LOS FILTROS
            RaiseEvent BuscadorClick()
            ' No table means no message and no selection event.
            If Not _datos Is Nothing Then
                If _datos.Rows.Count > 0 Then
                    'ASIGNO AL GRID LOS DATOS
                    _ayudaSeleccion.dgvDatos.DataSource = _datos
                    'AQUI USO EL ARGS PARA PODER DEVOLVER UNA FILA, AUNQUE SOLO DEVUELVA 1 BIEN
                    'CON EL EVENTO SELECCIONA PODRIA DEVOLVER CUAQNDO MAS DATOS YO QUIERA
                    Dim args As New BuscadorEventArgs
                    'VERIFICO SI ESTA DEVOLVIENDO SOLO UNA FILA
                    If _datos.Rows.Count = 1 Then
                        ' With exactly one row, it is picked without showing the dialog, so the
                        ' Columnas settings are not applied.
                        _ayudaSeleccion.dgvDatos.Rows(0).Selected = True
                        args.FilaDevuelta = _ayudaSeleccion.dgvDatos.SelectedRows.Item(0)
                        'GUARDO LA FILA EN UNA PRIVADA
                        _filaDevuelta = args.FilaDevuelta
                        _selecciono = True
                    Else
                        'ACA HAY 2 O MAS FILAS, ENTONCES TENGO QUE ABRIR LA PANTALLA Y QUE ME SELECCIONE UNA FILA
                        'CARGO LOS TITULOS DE LAS COLUMNAS
                        CargarTitulosColumnas(_ayudaSeleccion.dgvDatos)
                        'CARGO EL ANCHO DE LAS COLUMNAS
                        CargarAnchoColumnas(_ayudaSeleccion.dgvDatos)
                        'OCULTO COLUMNAS
                        OcultarColumnas(_ayudaSeleccion.dgvDatos)
                        'LE PONGO EL FORMATO A LAS COLUMNAS
                        FormatoAColumnas(_ayudaSeleccion.dgvDatos)
                        'LE ASIGNO LA ALINEACION A LAS COLUMNAS
                        AlineacionAColumnas(_ayudaSeleccion.dgvDatos)
                        'ORDENAR
                        OrdenarColumnas(_ayudaSeleccion.dgvDatos)
                        'le ASIGNO EL TITULO AL FORM
                        _ayudaSeleccion.Text = Me.Titulo & " (" & _datos.Rows.Count.ToString & ")"
                        'LLAMO AL FORMULARIO QUE ME VA A DEVOLVER LA FILA SELECCIONADA EN AYUDA SELECCION
                        _ayudaSeleccion.ShowDialog()
                        ' On cancel, args.FilaDevuelta stays Nothing and _filaDevuelta keeps its
                        ' previous row.
                        If _ayudaSeleccion.DialogResult = DialogResult.OK Then
                            'SELECCIONO UNA FILA DE MAS DE DOS POSIBLES
                            'ENTONCES ASIGNO LA FILA AL EVENT ARGS
                            args.FilaDevuelta = _ayudaSeleccion.dgvDatos.SelectedRows.Item(0)
                            'GUARDO LA FILA EN UNA PRIVADA
                            _filaDevuelta = args.FilaDevuelta
                            _selecciono = True
                        Else
                            'SELECCIONO CANCELAR
                            Me._selecciono = False
                        End If
                    End If
                    ' The Finally makes sure the guard is cleared even when a handler throws; the
                    ' exception then reaches the outer Catch.
                    _seleccionando = True
                    Try
                        RaiseEvent BuscadorSeleccion(Me, args)
                    Finally
                        _seleccionando = False
                    End Try
                Else
                    'aqui no encontro nada por lo tanto notifico
                    MessageBox.Show("No se encontraron registros", "Busqueda", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' Errors from the search or from any event handler end here, captioned with the
            ' control's current text.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub txtTexto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTexto.GotFocus
        If Not Me.LabelAsoc Is Nothing Then
            Me.LabelAsoc.ForeColor = ForeColorFocus
        End If
    End Sub
    Private Sub txtTexto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                Handles txtTexto.KeyDown
        ' Enter runs the same search as the button, including the permission check.
        If e.KeyCode = Keys.Enter Then
            btnBuscar_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Forwards the inner box's LostFocus as the control's own LostFocus, after restoring the label
    ''' color.
    ''' </summary>
    Private Sub txtTexto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTexto.LostFocus
        If Not Me.LabelAsoc Is Nothing Then
            Me.LabelAsoc.ForeColor = Me.ForeColorLostFocus
        End If
        'lanzar el losfocus
        Me.OnLostFocus(e)
    End Sub

    Private Sub txtTexto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTexto.TextChanged
        'me fijo si estoy seleccionando o sea completando el text
        If Not Me._seleccionando Then
            ' Any user edit invalidates the previous pick, even though FilaDevuelta still holds
            ' it.
            Me._selecciono = False
            RaiseEvent TextChange(Me.txtTexto, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A required control whose text is blank after trimming gets an error: with a label reading
    ''' "Cliente" the message is "Cliente es requerido". Otherwise an empty message is set.
    ''' </summary>
    Private Sub txtTexto_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTexto.Validated
        If IsRequired Then
            If Me.Text.Trim.Length = 0 Then
                If Not Me.LabelAsoc Is Nothing Then
                    erp.SetError(Me, Me.LabelAsoc.Text & " es requerido")
                Else
                    erp.SetError(Me, "Es requerido")
                End If
            Else
                erp.SetError(Me, "")
            End If
        Else
            erp.SetError(Me, "")
        End If
    End Sub
    Private Sub txtTexto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtTexto.KeyPress
        ' Filters typed keys only. With IsNumber alone, only digits and backspace pass. Adding
        ' IsDecimal also allows one "." and one "-", each checked against the current text: with
        ' "12.5" in the box a second "." is rejected, while "-" is still accepted at any position.
        If IsNumber Then
            If Not (Char.IsNumber(e.KeyChar)) And Not e.KeyChar = Convert.ToChar(Keys.Back) Then
                If IsDecimal Then
                    'si admite decimal si es el punto va pero solo uno
                    If Not e.KeyChar = Convert.ToChar(".") Then
                        If Not e.KeyChar = Convert.ToChar("-") Then
                            e.Handled = True
                        Else
                            If Me.Text.IndexOf("-") > -1 Then
                                e.Handled = True
                            End If
                        End If
                    Else
                        If Me.Text.IndexOf(".") > -1 Then
                            e.Handled = True
                        End If
                    End If
                    'fin se permite el punto click!
                Else
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Re-raises user edits as the control's standard TextChanged, so ordinary subscribers to
    ''' Buscador see them.
    ''' </summary>
    Private Sub Buscador_TextChange(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.TextChange
        Me.OnTextChanged(e)
    End Sub
#End Region

#Region "Métodos Custom"

    ''' <summary>
    ''' Starts a search as if the button were clicked, and is subject to the same Permitido check.
    ''' </summary>
    Public Sub PresionarBoton()
        Me.btnBuscar_Click(btnBuscar, New System.EventArgs)
    End Sub
    ''' <summary>
    ''' Must run before OrdenarColumnas, which finds columns by the header text set here.
    ''' </summary>
    Private Sub CargarTitulosColumnas(ByVal grid As DataGridView)
        'PONGO EL TITULO DE LAS COLUMNAS
        If Not _columnasTitulos Is Nothing Then
            For i As Integer = 0 To _columnasTitulos.Length - 1
                grid.Columns(i).HeaderText = _columnasTitulos(i)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Each title's position becomes the display position of the first column headed with it. With
    ''' titles {"Código","Nombre"}, the column headed "Nombre" gets DisplayIndex 1. Titles matching
    ''' no header are skipped.
    ''' </summary>
    Private Sub OrdenarColumnas(ByVal grid As DataGridView)
        If Not _columnasTitulos Is Nothing Then
            For i As Integer = 0 To _columnasTitulos.Length - 1
                For Each columna As DataGridViewColumn In grid.Columns
                    If columna.HeaderText = _columnasTitulos(i) Then
                        columna.DisplayIndex = i
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Widths below the column's MinimumWidth are raised to it: a requested 2 with a minimum of 5
    ''' gives 5.
    ''' </summary>
    Private Sub CargarAnchoColumnas(ByVal grid As DataGridView)
        'PONGO EL ANCHO DE LAS COLUMNAS
        If Not _columnasAncho Is Nothing Then
            For i As Integer = 0 To _columnasAncho.Length - 1
                grid.Columns(i).Width = Math.Max(_columnasAncho(i), grid.Columns(i).MinimumWidth)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Matches on column Name, not header text, so it also works after the titles were replaced;
    ''' names absent from the grid are ignored.
    ''' </summary>
    Private Sub OcultarColumnas(ByVal grid As DataGridView)
        Dim i As Integer
        'OCULTO LAS COLUMNAS INDICADAS
        If Not _columnasOcultas Is Nothing Then
            'LAS BUSCO SEGUN SU NOMBRE DEL GRID EN EL ORDEN DEL ARRAY
            For i = 0 To _columnasOcultas.Length - 1
                For Each columna As DataGridViewColumn In grid.Columns
                    If columna.Name = _columnasOcultas(i) Then
                        columna.Visible = False
                    End If
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Each format string goes to column i's default cell style, for example "N2" on a numeric
    ''' column.
    ''' </summary>
    Private Sub FormatoAColumnas(ByVal grid As DataGridView)
        'LE ASIGNO EL FORMATO A LAS COLUMNAS
        If Not _columnasFormato Is Nothing Then
            For i As Integer = 0 To _columnasFormato.Length - 1
                grid.Columns(i).DefaultCellStyle.Format = _columnasFormato(i)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Alignment is set per column position through the default cell style, which covers every cell
    ''' of that column.
    ''' </summary>
    Private Sub AlineacionAColumnas(ByVal grid As DataGridView)
        'LE ASIGNO LA ALINEACION A LAS COLUMNAS
        If Not _columnasAlineacion Is Nothing Then
            For i As Integer = 0 To _columnasAlineacion.Length - 1
                grid.Columns(i).DefaultCellStyle.Alignment = _columnasAlineacion(i)
            Next
        End If

    End Sub

#End Region

End Class
