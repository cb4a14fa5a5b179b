Public Class MotivosRetirosDetalle
    Inherits BaseDetalle

    Private _publicos As Publicos


    ''' <summary>
    ''' Constructor por defecto del detalle
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
        'Esta llamada es exigida por el Diseñador.
        InitializeComponent()
        'Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    ''' <summary>
    ''' Especializamos el constructor custom para que reciba la entidad sobre la que va a trabajar
    ''' </summary>
    ''' <param name="entidad">Entidad que queremos que edite o de da de alta el formulario</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal entidad As Entidades.MotivoRetiro)
        MyBase.New()
        'Esta llamada es exigida por el Diseñador.
        InitializeComponent()
        'Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' Assigned before MyBase.OnLoad so it is already in place while the base load runs.
        _tituloNuevo = "Nueva"
        MyBase.OnLoad(e)
        _publicos = New Publicos

        Me.BindearControles(_entidad)

        ' Runs after BindearControles, so the suggested code is written over whatever the binding
        ' put in the code box. Editing keeps the stored code.
        If StateForm = Brivitia.Win.StateForm.Insertar Then

            'Cargar el proximo codigo de motivo de retiro
            CargarProximoCodigo()
        End If

    End Sub

#Region "Metodos"

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        Return New Cliente.MotivosRetiros
    End Function

    Protected Overrides Function ValidarDetalle() As String
        Return MyBase.ValidarDetalle()
    End Function

    Protected Overrides Sub LimpiarControles()
        MyBase.LimpiarControles()
    End Sub

#End Region

#Region "Acciones de Controles"

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Para que no cierre el detalle cuando hay un error
        If (Not Me.HayError) Then
            Me.Close()
        End If

        ' When HayError is set, the dialog stays open and focus returns to the code field.
        txtIdMotivoRetiro.Focus()

    End Sub

#End Region

#Region "Metodos Privados"

    ''' <summary>
    '''Metodo utilizado para generar un codigo de Motivo de Retiro
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CargarProximoCodigo()
        ' The suggested code is one above the current highest, so a maximum of 12 proposes 13; the
        ' user can still change it before saving.
        Dim codigoMaximo As Integer = New Cliente.MotivosRetiros().GetCodigoMaximo()
        txtIdMotivoRetiro.Text = (codigoMaximo + 1).ToString
    End Sub

#End Region


End Class

Public Class MotivosRetirosABM
    Inherits BaseABM2

    ''' <summary>
    ''' Especializamos el constructor por defecto
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        BotonImprimir.Visible = False

    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As Win.BaseDetalle
        Dim detalle As BaseDetalle
        If estado = StateForm.Actualizar Then
            detalle = New MotivosRetirosDetalle(DirectCast(Me.GetEntidad(), Entidades.MotivoRetiro))
        Else
            ' Any state other than Actualizar opens the dialog on a blank entity.
            detalle = New MotivosRetirosDetalle(New Entidades.MotivoRetiro)
        End If
        Return detalle
    End Function

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        Return New Cliente.MotivosRetiros
    End Function

    Protected Overrides Function GetEntidad() As Entidades.Entidad
        MyBase.GetEntidad()
        Dim entidad As Entidades.MotivoRetiro
        entidad = New Entidades.MotivoRetiro()
        Dim fila As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' Requires an active row in the grid; only the code is read from it.
        fila = dgvDatos.ActiveRow
        entidad.IdMotivoRetiro = Int32.Parse(fila.Cells(Entidades.MotivoRetiro.Columnas.IdMotivoRetiro.ToString).Value.ToString)
        ' The entity is reloaded by code, so the dialog edits the stored record rather than the
        ' grid's copy.
        Return New Cliente.MotivosRetiros().GetUno(entidad.IdMotivoRetiro)
    End Function

    Protected Overrides Sub FormatearGrilla()
        ' Column keys come from the Columnas names and must match the bound columns.
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = dgvDatos.DisplayLayout.Bands(0)

        band.Columns(Entidades.MotivoRetiro.Columnas.IdMotivoRetiro.ToString).Header.Caption = "Código"
        band.Columns(Entidades.MotivoRetiro.Columnas.IdMotivoRetiro.ToString).Width = 50
        band.Columns(Entidades.MotivoRetiro.Columnas.IdMotivoRetiro.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(Entidades.MotivoRetiro.Columnas.NombreMotivoRetiro.ToString).Header.Caption = "Nombre"
        band.Columns(Entidades.MotivoRetiro.Columnas.NombreMotivoRetiro.ToString).Width = 200

    End Sub

End Class
