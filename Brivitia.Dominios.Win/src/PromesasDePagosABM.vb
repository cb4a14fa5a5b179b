' Lists the payment promises of one record in a grid built on BaseABM2, and replaces plain
' deletion with "breaking" a promise for a chosen reason. The PromesaDePago passed to the
' constructor is context: its Dato.PatenteVehiculo filters the grid on load, and its Dato is
' copied onto every promise handed to the detail form. Breaking confirms with the user, reads a
' reason from the MotivoQuiebre dialog, calls PromesasDePagos.Borrar with it, may schedule an
' alert, then refreshes the grid. Without a context entity the screen only lists, and GetDetalle
' refuses to open a detail.
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Win
Imports System.Reflection
Imports Brivitia.Dominios.Win

Namespace Brivitia.Dominios.Win
Public Class PromesasDePagosABM
    Inherits BaseABM2

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Stores the context promise in _entidad; GetDetalle throws without it, and GetEntidad casts
    ''' it to PromesaDePago to read Dato.
    ''' </summary>
    Public Sub New(ByVal entidad As PromesaDePago)

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _entidad = entidad
    End Sub

#Region "Load/Button Clicks"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' The inherited print and delete buttons are hidden, so breaking is reached only through
        ' the button added below.
        BotonImprimir.Visible = False
        tsbBorrar.Text = "Quebrar por Falta de Pago"
        tsbBorrar.Visible = False

        ' Agrego un boton "Quebrar..." al toolStrip
        Dim BotonQuebrar As New ToolStripButton("Quebrar", tsbBorrar.Image, AddressOf tsbSoloQuebrar_Click)
        ' ToolStripItemCollection.Insert throws ArgumentOutOfRangeException if the strip holds
        ' fewer than five items when this runs.
        tstBarra.Items.Insert(5, BotonQuebrar)

        ' With no context entity, new, edit and break are disabled and Exit Sub skips the plate
        ' filter, so the grid is left unfiltered.
        If _entidad Is Nothing Then
            'Not enabled ya que solo las compuerta
            tsbNuevo.Enabled = False
            tsbEditar.Enabled = False
            'El boton quebrar no tiene funcionalidad
            tsbBorrar.Enabled = False
            BotonQuebrar.Enabled = False
            Exit Sub
        End If

        ' Setting the search column and text, then clicking Filter, shows only promises whose
        ' plate matches the context vehicle; the CType throws InvalidCastException if _entidad is
        ' not a PromesaDePago.
        tstColumnas.Text = "Patente"
        tstBuscar.Text = CType(Me._entidad, PromesaDePago).Dato.PatenteVehiculo
        tsbFiltrar.PerformClick()

    End Sub

    ''' <summary>
    ''' Breaks the selected promise: confirm, load it, ask for a reason, record the break, add an
    ''' optional alert, refresh the grid.
    ''' </summary>
    Private Sub tsbSoloQuebrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' A selected row with no active cell gets its first cell activated, because GetEntidad
            ' reads the row through ActiveCell.
            If dgvDatos.ActiveCell Is Nothing AndAlso _
                Not Me.dgvDatos.ActiveRow Is Nothing Then
                dgvDatos.ActiveCell = Me.dgvDatos.ActiveRow.Cells(0)
            End If

            If Not Me.dgvDatos.ActiveCell Is Nothing Then
                If MessageBox.Show("¿Está seguro de Quebrar la Promesa?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                    Dim Reglas As New PromesasDePagos
                    ' The selected promise becomes the new context; GetEntidad copies Dato from
                    ' the previous context, so the plate stays the same.
                    Me._entidad = Me.GetEntidad()
                    ' Creo una instancia para que se me llene la grilla de motivos
                    Dim MotivoDeQuiebre As New MotivoQuiebre
                    ' A negative value means no reason was chosen and nothing is changed; zero and
                    ' above are treated as a valid reason id.
                    Dim NumMotivo As Integer = MotivoDeQuiebre.Response()
                    If NumMotivo >= 0 Then
                        ' Hubo respuesta
                        Me._entidad.Usuario = Usuario.Actual.Nombre
                        Reglas.Borrar(Me._entidad, NumMotivo)

                        ' Traigo el nombre del motivo de quiebre para ponerlo de detalle en la Alerta
                        Dim motivo As Entidades.MotivoQuiebre = New MotivosQuiebres().GetUno(NumMotivo)
                        ' Only reasons with a positive DiasAlerta create an alert; for example,
                        ' DiasAlerta = 3 dates the alert three days from now, using the reason's
                        ' name as its text and the promise's IdDato as its record.
                        If motivo.DiasAlerta > 0 Then
                            Dim FechaAlerta As DateTime = Now.AddDays(motivo.DiasAlerta)
                            Call New Reglas.Alertas().Crear(FechaAlerta, motivo.NombreMotivoQuiebre, False, CType(Me._entidad, PromesaDePago).IdDato, False, 9)
                        End If

                        ' Reloads the grid so the broken promise shows its new state.
                        Me.RefreshGrid()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Matches the SQL Server text for a foreign key conflict on delete and shows a
            ' friendlier message; any other error shows its own message.
            If ex.Message.Contains("The DELETE statement conflicted with the REFERENCE constraint") Then
                MessageBox.Show("No se puede eliminar porque esta siendo utilizado", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Try

    End Sub
#End Region


#Region "Overrides"
    ''' <summary>
    ''' Creates a new object of the same runtime type through its parameterless constructor, then
    ''' copies each writable public property by reflection; the clone holds the same values, so
    ''' reference-type values are shared rather than duplicated.
    ''' </summary>
    Public Shared Function Clone_Control(ByVal OriginalControl As Object) As Object
        Dim objNewControl As Object
        Dim objCurPropInfo As PropertyInfo
        Dim arrPropertyInfo() As PropertyInfo
        Dim objControlType As System.Type

        objControlType = OriginalControl.GetType
        arrPropertyInfo = objControlType.GetProperties
        objNewControl = objControlType.InvokeMember("", _
         BindingFlags.CreateInstance, _
         Nothing, _
         OriginalControl, _
         Nothing)

        For Each objCurPropInfo In arrPropertyInfo
            If objCurPropInfo.CanWrite Then
                objCurPropInfo.SetValue(objNewControl, _
                 objCurPropInfo.GetValue(OriginalControl, Nothing), _
                 Nothing)
            End If
        Next

        Return objNewControl

    End Function

    ''' <summary>
    ''' Compares each row's id text with idPromesa and returns the Estado text of the first match,
    ''' or Nothing when the grid is empty or no row matches.
    ''' </summary>
    Private Function getEstadoFromDgv(ByVal idPromesa As Long) As String
        Dim estado As String = Nothing
        If Me.dgvDatos.Rows.Count > 0 Then
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow

            For Each row In Me.dgvDatos.Rows
                If row.Cells(PromesaDePago.Columnas.IdPromesaDePago.ToString).Value.ToString = idPromesa.ToString Then
                    'Retorno el estado
                    estado = row.Cells(PromesaDePago.Columnas.Estado.ToString).Value.ToString
                    Return estado
                End If
            Next
        End If
        Return estado
    End Function

    ''' <summary>
    ''' Builds the detail form for the requested state: a new promise in Alta, otherwise the one in
    ''' the active row.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        If _entidad Is Nothing Then
            Throw New Exception("Edite las promesas de pagos desde cada titular.")
        End If

        ' A new promise is refused while any listed promise has the exact text "ACTIVA" as its
        ' state, keeping at most one active promise per record.
        If estado = StateForm.Alta Then
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each row In Me.dgvDatos.Rows
                If row.Cells(PromesaDePago.Columnas.Estado).Value.ToString = "ACTIVA" Then
                    Throw New Exception("Solo puede haber una promesa de pago activa.")
                End If
            Next
        End If

        ' A new promise gets the context's Dato, tying it to the same record and vehicle.
        If estado = StateForm.Alta Then
            Dim nueva As New PromesaDePago
            nueva.Dato = CType(Me._entidad, PromesaDePago).Dato
            Return New PromesasDePagosDetalle(nueva)
        End If

        Return New PromesasDePagosDetalle(GetEntidad())
    End Function

    Protected Overrides Function GetReglas() As Dominios.Reglas.Base
        Return New Reglas.PromesasDePagos
    End Function

    ''' <summary>
    ''' With rows present, reads the id from the active cell's row, so an active cell is required,
    ''' and reloads the full promise through GetUno; with an empty grid it returns a blank promise.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Dominios.Entidades.Entidad
        Dim ent As New PromesaDePago

        If Me.dgvDatos.Rows.Count > 0 Then
            MyBase.GetEntidad()

            'Traigo el objeto que se ingreso para pasarlo al detalle
            Dim act As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.dgvDatos.ActiveCell.Row
            ' Int32.Parse throws FormatException if the id cell's text is not a whole number.
            ent.IdPromesaDePago = Int32.Parse(act.Cells(PromesaDePago.Columnas.IdPromesaDePago.ToString).Value.ToString)
            ent = New Reglas.PromesasDePagos().GetUno(ent.IdPromesaDePago)

            act = Nothing
        End If

        ' Dato always comes from the context, overwriting whatever GetUno loaded.
        ent.Dato = CType(Me._entidad, PromesaDePago).Dato

        Return ent
    End Function

    ''' <summary>
    ''' Sets captions, widths and alignment for the promise columns; every column named here must
    ''' exist in band 0, or the indexer throws.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
        band = Me.dgvDatos.DisplayLayout.Bands(0)

        band.Columns(PromesaDePago.Columnas.IdPromesaDePago.ToString).Header.Caption = "Código"
        band.Columns(PromesaDePago.Columnas.IdPromesaDePago.ToString).Width = 80
        band.Columns(PromesaDePago.Columnas.IdPromesaDePago.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        band.Columns(PromesaDePago.Columnas.FechaCreacion.ToString).Header.Caption = "Creado"
        band.Columns(PromesaDePago.Columnas.FechaCreacion.ToString).Width = 80
        band.Columns(PromesaDePago.Columnas.FechaCreacion.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(PromesaDePago.Columnas.IdUsuario.ToString).Header.Caption = "Usuario"
        band.Columns(PromesaDePago.Columnas.IdUsuario.ToString).Width = 80


        ' IdDato stays in the data but is hidden, since every row belongs to the same record.
        band.Columns(PromesaDePago.Columnas.IdDato.ToString).Hidden = True

        band.Columns(PromesaDePago.Columnas.PatenteVehiculo.ToString).Header.Caption = "Patente"
        band.Columns(PromesaDePago.Columnas.PatenteVehiculo.ToString).Width = 80

        band.Columns(PromesaDePago.Columnas.Estado.ToString).Header.Caption = "Estado"
        band.Columns(PromesaDePago.Columnas.Estado.ToString).Width = 80

        band.Columns(PromesaDePago.Columnas.CantidadCuotas.ToString).Header.Caption = "Cuotas"
        band.Columns(PromesaDePago.Columnas.CantidadCuotas.ToString).Width = 60
        band.Columns(PromesaDePago.Columnas.CantidadCuotas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        band.Columns(PromesaDePago.Columnas.CantidadPeriodos.ToString).Header.Caption = "Periodos"
        band.Columns(PromesaDePago.Columnas.CantidadPeriodos.ToString).Width = 60
        band.Columns(PromesaDePago.Columnas.CantidadPeriodos.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        band.Columns(PromesaDePago.Columnas.FormaVencimiento.ToString).Header.Caption = "FormaVenc."
        band.Columns(PromesaDePago.Columnas.FormaVencimiento.ToString).Width = 40

        band.Columns(PromesaDePago.Columnas.importeTotal.ToString).Header.Caption = "Importe"
        band.Columns(PromesaDePago.Columnas.importeTotal.ToString).Width = 80
        band.Columns(PromesaDePago.Columnas.importeTotal.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' N2 shows two decimals with group separators, so 1234.5 displays as 1,234.50 under an
        ' en-US culture.
        band.Columns(PromesaDePago.Columnas.importeTotal.ToString).Format = "N2"

        band.Columns(PromesaDePago.Columnas.TipoPromesa.ToString).Header.Caption = "Tipo"
        band.Columns(PromesaDePago.Columnas.TipoPromesa.ToString).Width = 40
        band.Columns(PromesaDePago.Columnas.TipoPromesa.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(PromesaDePago.Columnas.PrimerVencimiento.ToString).Header.Caption = "P.Vencimiento"
        band.Columns(PromesaDePago.Columnas.PrimerVencimiento.ToString).Width = 80
        band.Columns(PromesaDePago.Columnas.PrimerVencimiento.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' The reason name comes from a MotivoQuiebre column, so the grid's data must include it
        ' alongside the promise columns.
        band.Columns(Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString).Header.Caption = "Motivo Quiebre"
        band.Columns(Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString).Width = 150

    End Sub
#End Region


End Class
End Namespace
