' Adds an optional vessel filter to the inherited shift-calendar report form. A checkbox enables
' two lookups, one searching by code and one by name. Picking a row in either stores the vessel id
' in the code lookup's Tag and locks both lookups. When the query filters are built, a ticked
' checkbox with a stored id adds IdEmbarcacion to the filters and saves a text that is appended to
' the print filter description. Refreshing the grid unticks the checkbox and clears that text.
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Win.Extensiones
Imports System.Windows.Forms

Public Class InfTurnosCalendarios
    Inherits Brivitia.Win.InfTurnosCalendarios

#Region " INICIALIZACION "

    Protected WithEvents bscNombreEmbarcacion As Controles.Buscador2
    Protected WithEvents bscCodigoEmbarcacion As Controles.Buscador2
    Protected WithEvents chbEmbarcacion As Controles.CheckBox
    ''' <summary>
    ''' Created in OnLoad, not in the constructors, so the lookup handlers that use it depend on the
    ''' form having loaded.
    ''' </summary>
    Private _publicosCysaBex As Publicos
    ''' <summary>
    ''' Vessel part of the print filter text. It is empty whenever the last query had no vessel
    ''' filter.
    ''' </summary>
    Private _filtroEmbarcacionImpresion As String = String.Empty

#End Region

#Region " CONSTRUCTOR "

    ''' <summary>
    ''' Runs the base default constructor implicitly, then adds the vessel controls.
    ''' </summary>
    Public Sub New()

        'Controles

        Me.InitializeLayout()

    End Sub

    ''' <summary>
    ''' Positions are taken from the base controls cmbEstadosTurnos and chbEstadoTurno, so they must
    ''' already exist. The controls run left to right with 10-pixel gaps. For example, if
    ''' cmbEstadosTurnos.Right is 300, the checkbox sits at x=310; if its Right is then 368, the
    ''' code lookup starts at 378 and, being 133 wide, puts the name lookup at 521.
    ''' </summary>
    Private Sub InitializeLayout()
        Me.chbEmbarcacion = New Controles.CheckBox

        Me.bscNombreEmbarcacion = New Controles.Buscador2()
        Me.bscCodigoEmbarcacion = New Controles.Buscador2()

        Me.grbFiltros.Controls.Add(Me.chbEmbarcacion)
        Me.grbFiltros.Controls.Add(Me.bscNombreEmbarcacion)
        Me.grbFiltros.Controls.Add(Me.bscCodigoEmbarcacion)

        '
        'chbEmbarcacion
        '
        Me.chbEmbarcacion.AutoSize = True
        Me.chbEmbarcacion.BindearPropiedadControl = Nothing
        Me.chbEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.chbEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEmbarcacion.IsPK = False
        Me.chbEmbarcacion.IsRequired = False
        Me.chbEmbarcacion.Key = Nothing
        Me.chbEmbarcacion.LabelAsoc = Nothing
        Me.chbEmbarcacion.Location = New System.Drawing.Point(Me.cmbEstadosTurnos.Right + 10, Me.chbEstadoTurno.Top)
        Me.chbEmbarcacion.Name = "chbEmbarcacion"
        Me.chbEmbarcacion.Size = New System.Drawing.Size(58, 17)
        Me.chbEmbarcacion.TabIndex = 7
        Me.chbEmbarcacion.Text = "Embarcacion"
        Me.chbEmbarcacion.UseVisualStyleBackColor = True

        '
        'bscCodigoEmbarcacion
        '
        Me.bscCodigoEmbarcacion.ActivarFiltroEnGrilla = True
        Me.bscCodigoEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscCodigoEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscCodigoEmbarcacion.Datos = Nothing
        ' Both lookups start disabled, and only ticking the checkbox enables them.
        Me.bscCodigoEmbarcacion.Enabled = False
        Me.bscCodigoEmbarcacion.FilaDevuelta = Nothing
        Me.bscCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscCodigoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoEmbarcacion.IsDecimal = False
        Me.bscCodigoEmbarcacion.IsNumber = False
        Me.bscCodigoEmbarcacion.IsPK = False
        Me.bscCodigoEmbarcacion.IsRequired = False
        Me.bscCodigoEmbarcacion.Key = ""
        Me.bscCodigoEmbarcacion.LabelAsoc = Nothing
        Me.bscCodigoEmbarcacion.Location = New System.Drawing.Point(Me.chbEmbarcacion.Right + 10, Me.cmbEstadosTurnos.Top)
        Me.bscCodigoEmbarcacion.MaxLengh = "32767"
        Me.bscCodigoEmbarcacion.Name = "bscCodigoEmbarcacion"
        Me.bscCodigoEmbarcacion.Permitido = True
        Me.bscCodigoEmbarcacion.Selecciono = False
        Me.bscCodigoEmbarcacion.Size = New System.Drawing.Size(133, 23)
        Me.bscCodigoEmbarcacion.TabIndex = 8
        '
        'bscNombreEmbarcacion
        '
        Me.bscNombreEmbarcacion.ActivarFiltroEnGrilla = True
        Me.bscNombreEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscNombreEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscNombreEmbarcacion.Datos = Nothing
        Me.bscNombreEmbarcacion.Enabled = False
        Me.bscNombreEmbarcacion.FilaDevuelta = Nothing
        Me.bscNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreEmbarcacion.IsDecimal = False
        Me.bscNombreEmbarcacion.IsNumber = False
        Me.bscNombreEmbarcacion.IsPK = False
        Me.bscNombreEmbarcacion.IsRequired = False
        Me.bscNombreEmbarcacion.Key = ""
        Me.bscNombreEmbarcacion.LabelAsoc = Nothing
        Me.bscNombreEmbarcacion.Location = New System.Drawing.Point(Me.bscCodigoEmbarcacion.Right + 10, Me.cmbEstadosTurnos.Top)
        Me.bscNombreEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreEmbarcacion.MaxLengh = "32767"
        Me.bscNombreEmbarcacion.Name = "bscNombreEmbarcacion"
        Me.bscNombreEmbarcacion.Permitido = True
        Me.bscNombreEmbarcacion.Selecciono = False
        Me.bscNombreEmbarcacion.Size = New System.Drawing.Size(272, 23)
        Me.bscNombreEmbarcacion.TabIndex = 9
    End Sub

    ''' <summary>
    ''' The base constructor receives the calendar id and the auto-query flag; the vessel controls
    ''' are laid out afterwards, as in the default constructor.
    ''' </summary>
    Public Sub New(idCalendario As Int32, consultarAutomaticamente As Boolean)
        MyBase.New(idCalendario, consultarAutomaticamente)

        Me.InitializeLayout()
    End Sub


#End Region

#Region " SOBRE-ESCRIBIBLES "

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        _publicosCysaBex = New Publicos()
    End Sub

    ''' <summary>
    ''' Unticking fires CheckedChanged only if the box was ticked. That handler clears the Tag and
    ''' both texts and disables the lookups, so the next query has no vessel filter until one is
    ''' picked again.
    ''' </summary>
    Protected Overrides Sub RefrescarDatosGrilla()
        MyBase.RefrescarDatosGrilla()

        Me.chbEmbarcacion.Checked = False
        _filtroEmbarcacionImpresion = String.Empty
    End Sub

    Protected Overrides Function GetRegla() As Brivitia.Reglas.TurnosCalendarios
        Return New Brivitia.Reglas.TurnosCalendarios
    End Function

    ''' <summary>
    ''' Only the date range goes into the filter object here; the vessel id is added later in
    ''' CargarFiltrosParaConsulta.
    ''' </summary>
    Protected Overrides Function GetFiltrosParaConsulta() As Brivitia.Entidades.Filtros.GetPorRangoFechasFiltros
        Return New Brivitia.Entidades.Filtros.GetPorRangoFechasFiltros(Me.dtpDesde.Value, Me.dtpHasta.Value)
    End Function

    Protected Overrides Sub CargarFiltrosParaConsulta(ByVal filtros As Brivitia.Entidades.Filtros.GetPorRangoFechasFiltros)
        MyBase.CargarFiltrosParaConsulta(filtros)

        ' Reset first so that a vessel text from an earlier query is not printed for a query
        ' without one.
        _filtroEmbarcacionImpresion = String.Empty
        If Me.chbEmbarcacion.Checked AndAlso Me.bscCodigoEmbarcacion.Tag IsNot Nothing Then
            ' Tag holds the IdEmbarcacion value that CargarEmbarcacion stored. Without a vessel
            ' picked from a lookup, no vessel filter is added.
            filtros.IdEmbarcacion = Long.Parse(Me.bscCodigoEmbarcacion.Tag.ToString)
            ' For example, code "X1 " and name "Norte" give " - Embarcación: X1 - Norte", which
            ' CargarFiltrosImpresion appends to the base text.
            _filtroEmbarcacionImpresion = String.Format(" - Embarcación: {0} - {1}", Me.bscCodigoEmbarcacion.Text.Trim, Me.bscNombreEmbarcacion.Text.Trim)
        End If

    End Sub

    ''' <summary>
    ''' The base description is returned unchanged unless the last query applied a vessel filter.
    ''' </summary>
    Protected Overrides Function CargarFiltrosImpresion() As String
        Dim filtros As String

        filtros = MyBase.CargarFiltrosImpresion()

        If Not String.IsNullOrEmpty(_filtroEmbarcacionImpresion) Then
            filtros += _filtroEmbarcacionImpresion
        End If

        Return filtros
    End Function

#End Region

#Region " Métodos Auxiliares "

    ''' <summary>
    ''' Ticking enables both lookups and moves focus to the code lookup. Unticking disables them and
    ''' discards any picked vessel.
    ''' </summary>
    Private Sub chbEmbarcacion_CheckedChanged(sender As Object, e As EventArgs) Handles chbEmbarcacion.CheckedChanged
        Me.bscCodigoEmbarcacion.Enabled = chbEmbarcacion.Checked
        Me.bscNombreEmbarcacion.Enabled = chbEmbarcacion.Checked

        If chbEmbarcacion.Checked Then
            Me.bscCodigoEmbarcacion.Focus()
        Else
            ' Tag is cleared with the texts, so a new pick is needed after ticking again.
            Me.bscCodigoEmbarcacion.Tag = Nothing
            Me.bscCodigoEmbarcacion.Text = String.Empty
            Me.bscNombreEmbarcacion.Text = String.Empty
        End If

    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim _Embarcaciones As New CysaBex.Reglas.Embarcaciones
            Dim _id As Int64
            ' The grid layout is prepared before Datos is assigned, so the result rows carry the
            ' columns that CargarEmbarcacion reads.
            Me._publicosCysaBex.PreparaGrillaEmbarcaciones(Me.bscCodigoEmbarcacion)

            If (IsNumeric(Me.bscCodigoEmbarcacion.Text)) Then
                _id = Int64.Parse(Me.bscCodigoEmbarcacion.Text)
            End If

            ' The search uses the raw typed text, so an empty or non-numeric entry is still passed
            ' to GetPorCodigo.
            Me.bscCodigoEmbarcacion.Datos = _Embarcaciones.GetPorCodigo(Me.bscCodigoEmbarcacion.Text)
        Catch ex As Exception
            ' Lookup failures are reported through the base ShowError, unlike selection failures,
            ' which use a plain information box.
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            ' A Nothing row means nothing was picked, so the current vessel and focus stay as they
            ' were.
            If Not e.FilaDevuelta Is Nothing Then

                Me.CargarEmbarcacion(e.FilaDevuelta)

                ' Focus moves to the query button, so a pick can be followed directly by running
                ' the report.
                Me.btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try

            Dim entidad As New CysaBex.Reglas.Embarcaciones

            ' This uses the same grid preparation as the code lookup, so both lookups return rows
            ' with identical column names.
            Me._publicosCysaBex.PreparaGrillaEmbarcaciones(Me.bscNombreEmbarcacion)
            ' Vessels are matched by the name text typed into this lookup.
            Me.bscNombreEmbarcacion.Datos = entidad.GetFiltradoPorNombre(Me.bscNombreEmbarcacion.Text)
        Catch ex As Exception
            Me.ShowError(ex)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then

                Me.CargarEmbarcacion(e.FilaDevuelta)

                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Both lookups call this, and the column names must match the grid that
    ''' PreparaGrillaEmbarcaciones prepares. Any exception here, such as a missing column, reaches
    ''' the caller's Try and is shown as a message.
    ''' </summary>
    Private Sub CargarEmbarcacion(ByVal dr As System.Windows.Forms.DataGridViewRow)
        ' The id is kept on the code lookup's Tag because CargarFiltrosParaConsulta reads the
        ' filter id from there.
        Me.bscCodigoEmbarcacion.Tag = dr.Cells("IdEmbarcacion").Value
        Me.bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        Me.bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString

        ' Locks the picked vessel. To choose another one, the checkbox must be unticked, which
        ' clears it, and ticked again.
        Me.bscCodigoEmbarcacion.Enabled = False
        Me.bscNombreEmbarcacion.Enabled = False
    End Sub
#End Region
End Class
