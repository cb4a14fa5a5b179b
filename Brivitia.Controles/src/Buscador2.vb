' A user control that pairs a text box with a search button so a row can be picked from the
' DataTable in Datos. A click, or Enter in the box, raises BuscadorClick and binds Datos to the
' grid of a SeleccionaFila2 dialog created once in the constructor. With one row that row is taken
' directly; otherwise the grid is shaped by ColumnasVisibles, ColumnasCondiciones and
' ConfigBuscador and shown modally. The chosen row is copied by GetFila into FilaDevuelta and
' passed out through BuscadorSeleccion. The _seleccionando flag keeps text edits made during that
' event from clearing Selecciono.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Public Class Buscador2
    Implements ISeteoControl, IBindeos, INumeroControl

    ''' <summary>
    ''' Raised for edits to the inner text box, but not while BuscadorSeleccion handlers run;
    ''' Buscador_TextChange also forwards it as the control's own TextChanged.
    ''' </summary>
    Public Event TextChange(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Raised at the start of every permitted search, before Datos is read.
    ''' </summary>
    Public Event BuscadorClick()
    ''' <summary>
    ''' Raised after each search over a non-empty Datos, including when the dialog was cancelled.
    ''' </summary>
    Public Event BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs)


    ''' <summary>
    ''' Holds a row copied into a separate DataGridView by GetFila, not a row of Datos itself.
    ''' </summary>
    Public _filaDevuelta As DataGridViewRow
    ''' <summary>
    ''' True only while BuscadorSeleccion handlers run, so text they write does not count as a user
    ''' edit.
    ''' </summary>
    Private _seleccionando As Boolean = False
    Private _originalBackColor As Drawing.Color = Me.BackColor
    Private _isNumber As Boolean
    Private _isDecimal As Boolean = False
    ''' <summary>
    ''' Created once in the constructor and reused, which is why each search first clears its
    ''' leftover filters, grouping and search text.
    ''' </summary>
    Public _ayudaSeleccion As SeleccionaFila2
    Private _ConfigBuscador As ConfigBuscador
    Private _columnasVisibles As List(Of ColumnaBuscador)
    Private _columnasCondiciones As List(Of ColumnaCondicion)
    ''' <summary>
    ''' True once a row has been taken; typing, cancelling the dialog or assigning Nothing to
    ''' FilaDevuelta sets it back to False.
    ''' </summary>
    Private _selecciono As Boolean = False
    Private _datos As DataTable
    Private _labelAsoc As ILabelAsoc
    Private _isRequired As Boolean
    Private _isPK As Boolean
    Private _key As String = ""
    ''' <summary>
    ''' Field initializers run before InitializeComponent, so this takes whatever ForeColor the
    ''' control has at creation.
    ''' </summary>
    Private _foreColorLostFocus As Color = Me.ForeColor
    Private _foreColorFocus As Color = Color.Red
    Private _TextBoxForeColor As Color
    Private _TextBoxBackColor As Color

    Private _permitidoSiBackColorDefault As Color = Color.White
    Private _permitidoNoBackColorDefault As Color = Color.FromArgb(248, 248, 248)
    Private _permitidoSiForeColorDefault As Color = Color.Black
    Private _permitidoNoForeColorDefault As Color = Color.Black
    ''' <summary>
    ''' Initializers run in declaration order, so the four defaults above are already set when these
    ''' copy them.
    ''' </summary>
    Private _PermitidoSiBackColor As Color = _permitidoSiBackColorDefault
    Private _PermitidoNoBackColor As Color = _permitidoNoBackColorDefault
    Private _PermitidoSiForeColor As Color = _permitidoSiForeColorDefault
    Private _PermitidoNoForeColor As Color = _permitidoNoForeColorDefault
    ''' <summary>
    ''' The setter is not run for this initial value, so the box keeps its designer colours until
    ''' Permitido is assigned.
    ''' </summary>
    Private _permitido As Boolean = True
    Private _activarFiltroEnGrilla As Boolean = True

    ''' <summary>
    ''' May stay Nothing; a search that shows the dialog then creates a default instance.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property ConfigBuscador() As ConfigBuscador
        Get
            Return _ConfigBuscador
        End Get
        Set(ByVal value As ConfigBuscador)
            _ConfigBuscador = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property ColumnasVisibles() As List(Of ColumnaBuscador)
        Get
            ' Created on first read, so callers and the search loop never see Nothing.
            If _columnasVisibles Is Nothing Then
                _columnasVisibles = New List(Of ColumnaBuscador)
            End If
            Return _columnasVisibles
        End Get
        Set(ByVal value As List(Of ColumnaBuscador))
            _columnasVisibles = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property ColumnasCondiciones() As List(Of ColumnaCondicion)
        Get
            If _columnasCondiciones Is Nothing Then
                _columnasCondiciones = New List(Of ColumnaCondicion)
            End If
            Return _columnasCondiciones
        End Get
        Set(ByVal value As List(Of ColumnaCondicion))
            _columnasCondiciones = value
        End Set
    End Property

    <System.ComponentModel.Category("Brivitia")> _
    Public Property Selecciono() As Boolean
        Get
            Return _selecciono
        End Get
        Set(ByVal value As Boolean)
            _selecciono = value
        End Set
    End Property

    ''' <summary>
    ''' Read on every search; when it is Nothing a click does nothing and shows no message.
    ''' </summary>
    <System.ComponentModel.Category("Brivitia")> _
    Public Property Datos() As DataTable
        Get
            Return _datos
        End Get
        Set(ByVal value As DataTable)
            _datos = value
        End Set
    End Property

    ''' <summary>
    ''' Goes straight to the inner box, so assigning it runs txtTexto_TextChanged like typing would.
    ''' </summary>
    <System.ComponentModel.Category("Brivitia")> _
    Public Overrides Property Text() As String
        Get
            Return txtTexto.Text
        End Get
        Set(ByVal value As String)
            txtTexto.Text = value
        End Set
    End Property

    <System.ComponentModel.Category("Brivitia")> _
    Public Property LabelAsoc() As ILabelAsoc Implements ITieneLabelAsoc.LabelAsoc
        Get
            Return _labelAsoc
        End Get
        Set(ByVal value As ILabelAsoc)
            _labelAsoc = value
        End Set
    End Property

    <System.ComponentModel.Category("Brivitia")> _
    Public Property IsRequired() As Boolean Implements ISeteoControl.IsRequired
        Get
            Return _isRequired
        End Get
        Set(ByVal value As Boolean)
            _isRequired = value
        End Set
    End Property

    <System.ComponentModel.Category("Brivitia")> _
    Public Property IsPK() As Boolean Implements ISeteoControl.IsPK
        Get
            Return _isPK
        End Get
        Set(ByVal value As Boolean)
            _isPK = value
        End Set
    End Property

    <System.ComponentModel.Category("Brivitia")> _
    Public Property Key() As String Implements ISeteoControl.Key
        Get
            Return _key
        End Get
        Set(ByVal value As String)
            _key = value
        End Set
    End Property

    <System.ComponentModel.Category("Brivitia")> _
    Public Property ForeColorLostFocus() As Color
        Get
            Return _foreColorLostFocus
        End Get
        Set(ByVal value As Color)
            _foreColorLostFocus = value
        End Set
    End Property

    <System.ComponentModel.Category("Brivitia")> _
    Public Property ForeColorFocus() As Color
        Get
            Return _foreColorFocus
        End Get
        Set(ByVal value As Color)
            _foreColorFocus = value
        End Set
    End Property

    ''' <summary>
    ''' Written to the inner box at once, but a later Permitido assignment overwrites the box
    ''' colours without changing this field.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property TextBoxForeColor() As Color
        Get
            Return _TextBoxForeColor
        End Get
        Set(ByVal value As Color)
            _TextBoxForeColor = value
            txtTexto.ForeColor = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property TextBoxBackColor() As Color
        Get
            Return _TextBoxBackColor
        End Get
        Set(ByVal value As Color)
            _TextBoxBackColor = value
            txtTexto.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' The four Permitido colours are applied only when Permitido is assigned, so changing one has
    ''' no visible effect until then.
    ''' </summary>
    <System.ComponentModel.Category("Brivitia")> _
    Public Property PermitidoSiBackColor() As System.Drawing.Color
        Get
            Return _PermitidoSiBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            _PermitidoSiBackColor = value
        End Set
    End Property

    <System.ComponentModel.Category("Brivitia")> _
    Public Property PermitidoNoBackColor() As System.Drawing.Color
        Get
            Return _PermitidoNoBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            _PermitidoNoBackColor = value
        End Set
    End Property

    <System.ComponentModel.Category("Brivitia")> _
    Public Property PermitidoSiForeColor() As System.Drawing.Color
        Get
            Return _PermitidoSiForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            _PermitidoSiForeColor = value
        End Set
    End Property

    <System.ComponentModel.Category("Brivitia")> _
    Public Property PermitidoNoForeColor() As System.Drawing.Color
        Get
            Return _PermitidoNoForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            _PermitidoNoForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' The four Resetea methods restore the initial defaults, again without repainting until
    ''' Permitido is set.
    ''' </summary>
    Public Sub ReseteaPermitidoSiBackColor()
        Me.PermitidoSiBackColor = _permitidoSiBackColorDefault
    End Sub

    Public Sub ReseteaPermitidoNoBackColor()
        Me.PermitidoNoBackColor = _permitidoNoBackColorDefault
    End Sub

    Public Sub ReseteaPermitidoSiForeColor()
        Me.PermitidoSiForeColor = _permitidoSiForeColorDefault
    End Sub

    Public Sub ReseteaPermitidoNoForeColor()
        Me.PermitidoNoForeColor = _permitidoNoForeColorDefault
    End Sub

    <System.ComponentModel.Category("Brivitia")> _
    Public Property FilaDevuelta() As DataGridViewRow
        Get
            Return _filaDevuelta
        End Get
        Set(ByVal value As DataGridViewRow)
            ' Clearing the row also clears the text; that Text write runs the TextChanged path,
            ' which raises TextChange unless a selection is in progress.
            If value Is Nothing Then
                Me.Selecciono = False
                Me.Text = String.Empty
            End If
            _filaDevuelta = value
        End Set
    End Property

    Public Property Permitido() As Boolean
        Get
            Return _permitido
        End Get
        Set(ByVal value As Boolean)
            _permitido = value

            ' Read-only and a disabled button block typing and clicking; Enter still reaches
            ' btnBuscar_Click, which checks _permitido itself.
            If _permitido Then
                Me.txtTexto.ReadOnly = False
                Me.btnBuscar.Enabled = True
                Me.txtTexto.BackColor = PermitidoSiBackColor
                Me.txtTexto.ForeColor = PermitidoSiForeColor
            Else
                Me.txtTexto.ReadOnly = True
                Me.btnBuscar.Enabled = False
                Me.txtTexto.BackColor = PermitidoNoBackColor
                Me.txtTexto.ForeColor = PermitidoNoForeColor
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both binding properties are stored on the inner text box rather than on this control.
    ''' </summary>
    Public Property BindearPropiedadControl() As String Implements IBindeos.BindearPropiedadControl
        Get
            Return Me.txtTexto.BindearPropiedadControl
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

    Public Property IsDecimal() As Boolean Implements INumeroControl.IsDecimal
        Get
            Return Me._isDecimal
        End Get
        Set(ByVal value As Boolean)
            Me._isDecimal = value
        End Set
    End Property

    Public Property IsNumber() As Boolean Implements INumeroControl.IsNumber
        Get
            Return Me._isNumber
        End Get
        Set(ByVal value As Boolean)
            Me._isNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Only numeric text is applied, for example "50" sets a limit of 50 characters while "abc"
    ''' leaves the limit unchanged.
    ''' </summary>
    Public Property MaxLengh() As String
        Get
            Return Me.txtTexto.MaxLength.ToString
        End Get
        Set(ByVal value As String)
            If IsNumeric(value) Then
                Me.txtTexto.MaxLength = Integer.Parse(value)
            End If
        End Set
    End Property

    Public Property ActivarFiltroEnGrilla() As Boolean
        Get
            Return Me._activarFiltroEnGrilla
        End Get
        Set(ByVal value As Boolean)
            Me._activarFiltroEnGrilla = value
            ' Applied at once to the dialog's grid, which exists from the constructor on.
            FiltroGrilla(value)
        End Set
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _ayudaSeleccion = New SeleccionaFila2
        ' Must follow the creation of _ayudaSeleccion, because FiltroGrilla configures its grid;
        ' True matches the field's initial value.
        FiltroGrilla(True)


    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        ' Needed because the Enter key calls this handler directly even when the button is
        ' disabled.
        If _permitido = False Then
            Exit Sub
        End If

        Try
            ' Raised before Datos is read, so a handler can load or replace Datos for this search.
            RaiseEvent BuscadorClick()
            ' The field is written directly so the property setter's clearing of Text and
            ' Selecciono is skipped.
            _filaDevuelta = Nothing

            Me._ayudaSeleccion.dgvDatos.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
            Me._ayudaSeleccion.dgvDatos.DisplayLayout.ClearGroupByColumns()

            Me._ayudaSeleccion.tstBuscar.Text = String.Empty

            If (_datos IsNot Nothing) Then
                If _datos.Rows.Count > 0 Then
                    ' This is the same name GetFila assigns as DataMember of its copy grid.
                    _datos.TableName = "Datos"
                    Me._ayudaSeleccion.dgvDatos.DataSource = _datos
                    Dim evento As BuscadorEventArgs
                    evento = New BuscadorEventArgs

                    ' A single row is taken without showing the dialog, so column layout and row
                    ' colouring are skipped, and GetFila falls back to that first row.
                    If _datos.Rows.Count = 1 Then
                        Me._ayudaSeleccion.dgvDatos.Rows(0).Selected = True
                        evento.FilaDevuelta = GetFila()
                        _filaDevuelta = evento.FilaDevuelta
                        _selecciono = True

                    Else
                        ' Runs before the default ConfigBuscador below is created, so with no
                        ' ConfigBuscador set, only the columns listed in ColumnasVisibles remain
                        ' visible.
                        ConfigurarColumnasVisibles(Me._ayudaSeleccion.dgvDatos)
                        ConfigurarCondicionesEnFilas(Me._ayudaSeleccion.dgvDatos)

                        If Me.ConfigBuscador Is Nothing Then
                            Me.ConfigBuscador = New ConfigBuscador
                        End If

                        _ayudaSeleccion.Height = Me.ConfigBuscador.AltoAyuda
                        _ayudaSeleccion.Width = Me.ConfigBuscador.AnchoAyuda
                        ' With Titulo "Clientes" and 12 rows the dialog caption becomes "Clientes
                        ' (12)".
                        _ayudaSeleccion.Text = Me.ConfigBuscador.Titulo &
                        " (" & _datos.Rows.Count.ToString & ")"

                        _ayudaSeleccion.IniciaConFocoEn = Me.ConfigBuscador.IniciaConFocoEn
                        _ayudaSeleccion.ColumaBusquedaInicial = Me.ConfigBuscador.ColumaBusquedaInicial

                        ' Blocks until the dialog closes; only an OK result copies a row.
                        _ayudaSeleccion.ShowDialog()

                        If _ayudaSeleccion.DialogResult = DialogResult.OK Then
                            evento.FilaDevuelta = GetFila()
                            _filaDevuelta = evento.FilaDevuelta
                            _selecciono = True
                        Else
                            ' On cancel evento.FilaDevuelta is left unset, so BuscadorSeleccion
                            ' handlers should check it or Selecciono.
                            _filaDevuelta = Nothing
                            _selecciono = False
                        End If
                    End If

                    ' The flag lets handlers write the chosen value into Text without clearing
                    ' _selecciono; Finally resets it even when a handler throws.
                    _seleccionando = True
                    Try
                        RaiseEvent BuscadorSeleccion(Me, evento)
                    Finally
                        _seleccionando = False
                    End Try
                Else
                    ' An empty table gets a message, while Datos of Nothing is passed over
                    ' silently.
                    MessageBox.Show("No se encontraron registros.",
                                    "Búsqueda",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            ' Exceptions from handlers, column setup or GetFila end here; the caption is the box's
            ' current text.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Focus colours go to the associated label, not to the box.
    ''' </summary>
    Private Sub txtTexto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTexto.GotFocus
        If Me.LabelAsoc IsNot Nothing Then
            Me.LabelAsoc.ForeColor = ForeColorFocus
        End If
    End Sub

    Private Sub txtTexto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTexto.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The search runs even when the box is read-only, hence the _permitido check at the
            ' top of the click handler.
            btnBuscar_Click(sender, e)
        End If
    End Sub

    Private Sub txtTexto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTexto.LostFocus
        If Me.LabelAsoc IsNot Nothing Then
            Me.LabelAsoc.ForeColor = Me.ForeColorLostFocus
        End If

        ' Forwards the inner box losing focus as this control's own LostFocus.
        Me.OnLostFocus(e)
    End Sub

    Private Sub txtTexto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTexto.TextChanged
        If Not _seleccionando Then
            ' Any edit outside a selection marks the selection as stale but keeps _filaDevuelta as
            ' it was.
            _selecciono = False
            RaiseEvent TextChange(txtTexto, New System.EventArgs())
        End If

    End Sub

    Private Sub txtTexto_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTexto.Validated
        If IsRequired Then
            ' Whitespace counts as empty, so "  " in a required field sets the error; with label
            ' text "Cliente" the message is "Cliente es requerido".
            If Me.Text.Trim.Length = 0 Then
                If LabelAsoc IsNot Nothing Then
                    erp.SetError(Me, LabelAsoc.Text & " es requerido")
                Else
                    erp.SetError(Me, "Es requerido")
                End If
            Else
                ' The error is set and cleared on the whole control, not on the inner box.
                Me.erp.SetError(Me, "")
            End If
        Else
            Me.erp.SetError(Me, "")
        End If
    End Sub

    ''' <summary>
    ''' Digits and Backspace always pass; without IsDecimal everything else is blocked; with it, "."
    ''' and "-" each pass only while absent from the whole text, so "12.5" rejects another "." but
    ''' still accepts "-" at any position.
    ''' </summary>
    Private Sub txtTexto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTexto.KeyPress
        If IsNumber Then
            If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> System.Convert.ToChar(Keys.Back) Then
                If IsDecimal Then
                    If e.KeyChar <> System.Convert.ToChar(".") Then
                        If e.KeyChar <> System.Convert.ToChar("-") Then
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
                Else
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Completes the chain from txtTexto.TextChanged to the control's standard TextChanged event.
    ''' </summary>
    Private Sub Buscador_TextChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChange
        Me.OnTextChanged(e)
    End Sub

    ''' <summary>
    ''' Ensures an active data row, falling back to the active cell's row and then the first row;
    ''' ListObject is Nothing for rows not bound to a data item.
    ''' </summary>
    Private Function GetFila() As DataGridViewRow
        If Me._ayudaSeleccion.dgvDatos.ActiveRow Is Nothing OrElse
            Me._ayudaSeleccion.dgvDatos.ActiveRow.ListObject Is Nothing Then
            If Me._ayudaSeleccion.dgvDatos.ActiveCell Is Nothing Then
                Me._ayudaSeleccion.dgvDatos.ActiveRow = Me._ayudaSeleccion.dgvDatos.Rows(0)
            Else
                Me._ayudaSeleccion.dgvDatos.ActiveRow = Me._ayudaSeleccion.dgvDatos.ActiveCell.Row
            End If
        End If

        Dim grilla As New DataGridView
        grilla.EditMode = DataGridViewEditMode.EditProgrammatically
        grilla.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grilla.MultiSelect = False
        grilla.AutoGenerateColumns = True
        grilla.DataMember = "Datos"

        ' One column per band column is added, named by Key and titled by caption, in the band's
        ' collection order.
        Dim columna As Infragistics.Win.UltraWinGrid.UltraGridColumn
        For Each columna In Me._ayudaSeleccion.dgvDatos.DisplayLayout.Bands(0).Columns
            grilla.Columns.Add(columna.Key, columna.Header.Caption)
        Next

        ' Values are matched to columns by position, so the band's column order must follow the
        ' DataTable's column order; with columns Codigo and Nombre, ItemArray(0) lands in Codigo.
        grilla.Rows.Add(CType(Me._ayudaSeleccion.dgvDatos.ActiveRow.ListObject, DataRowView).Row.ItemArray)

        Return grilla.Rows(0)
    End Function

    ''' <summary>
    ''' Runs the same search path as a user click on the button.
    ''' </summary>
    Public Sub PresionarBoton()
        btnBuscar.PerformClick()
    End Sub

    ''' <summary>
    ''' Every column is hidden first (shown where ConfigBuscador is Automatico), so an empty ColumnasVisibles shows
    ''' none. A Nombre missing from Datos throws, which ends up in the click handler's message box.
    ''' </summary>
    Private Sub ConfigurarColumnasVisibles(ByVal grid As UltraGrid)
        Dim columna As Infragistics.Win.UltraWinGrid.UltraGridColumn
        For Each columna In grid.DisplayLayout.Bands(0).Columns
            columna.Hidden = Me.ConfigBuscador Is Nothing OrElse Not Me.ConfigBuscador.Automatico
        Next

        With grid.DisplayLayout.Bands(0)
            For Each configcol As ColumnaBuscador In Me.ColumnasVisibles
                .Columns(configcol.Nombre).Hidden = False
                .Columns(configcol.Nombre).Header.Caption = configcol.Titulo
                .Columns(configcol.Nombre).Header.VisiblePosition = configcol.Orden
                .Columns(configcol.Nombre).Width = configcol.Ancho
                .Columns(configcol.Nombre).Format = configcol.Formato
                Select Case configcol.Alineacion
                    Case DataGridViewContentAlignment.MiddleCenter
                        .Columns(configcol.Nombre).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    Case DataGridViewContentAlignment.MiddleLeft
                        .Columns(configcol.Nombre).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    Case DataGridViewContentAlignment.MiddleRight
                        .Columns(configcol.Nombre).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    Case Else
                        .Columns(configcol.Nombre).CellAppearance.TextHAlign = Infragistics.Win.HAlign.General
                End Select
            Next
        End With
    End Sub

    ''' <summary>
    ''' Conditions are applied in list order over every row, so a later matching condition
    ''' overwrites the colour set by an earlier one.
    ''' </summary>
    Private Sub ConfigurarCondicionesEnFilas(ByVal grid As UltraGrid)
        For Each oCondicion As ColumnaCondicion In Me.ColumnasCondiciones
            For Each fila As UltraGridRow In grid.Rows
                Select Case oCondicion.Condicion
                    ' Como matches when Valor appears anywhere within the cell text.
                    Case ColumnaCondicion.TipoCondicion.Como
                        If fila.Cells(oCondicion.Nombre).Value.ToString.Contains(oCondicion.Valor) Then
                            fila.CellAppearance.BackColor = oCondicion.ColorFila
                        End If
                    Case ColumnaCondicion.TipoCondicion.Igual
                        If fila.Cells(oCondicion.Nombre).Value.ToString = oCondicion.Valor Then
                            fila.CellAppearance.BackColor = oCondicion.ColorFila
                        End If
                    ' Mayor and Menor compare text, not numbers: with Valor "10", a cell holding
                    ' "9" counts as Mayor because "9" sorts after "1".
                    Case ColumnaCondicion.TipoCondicion.Mayor
                        If fila.Cells(oCondicion.Nombre).Value.ToString > oCondicion.Valor Then
                            fila.CellAppearance.BackColor = oCondicion.ColorFila
                        End If
                    Case ColumnaCondicion.TipoCondicion.Menor
                        If fila.Cells(oCondicion.Nombre).Value.ToString < oCondicion.Valor Then
                            fila.CellAppearance.BackColor = oCondicion.ColorFila
                        End If
                End Select
            Next
        Next
    End Sub

    ''' <summary>
    ''' Turning filtering on sets header icons with Contains as the default operator; turning it off
    ''' leaves those two settings as they were.
    ''' </summary>
    Private Sub FiltroGrilla(ByVal activa As Boolean)
        If activa Then
            Me._ayudaSeleccion.dgvDatos.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me._ayudaSeleccion.dgvDatos.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
            Me._ayudaSeleccion.dgvDatos.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Else
            Me._ayudaSeleccion.dgvDatos.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        End If
    End Sub

End Class
