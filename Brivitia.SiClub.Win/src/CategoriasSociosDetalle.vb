Imports Brivitia.Win
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades

Public Class CategoriasSociosDetalle

    Inherits BaseDetalle

#Region "Atributos"

    Private _publicos As Publicos

#End Region

#Region "Constructores"

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Public Sub New(ByVal entidad As CategoriaSocio)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _entidad = entidad

    End Sub

#End Region

#Region "Propiedades Sobrecargadas"

  Protected Overrides Function GetReglas() As Brivitia.Reglas.Base

    Return New SiClub.Reglas.CategoriasSocios

  End Function

#End Region

#Region "Eventos"

  Protected Overloads Overrides Sub OnLoad(ByVal e As System.EventArgs)
    MyBase.OnLoad(e)

    _publicos = New Publicos
    ' Inicializa combos
    _publicos.CargaComboCategoriasSocios(Me.cboCategoria)
    ' Bindea la entidad al formulario
    BindearControles(_entidad)
    If Me.StateForm = StateForm.Nuevo Then
      ' New entries leave before the check below, so the box keeps its designer default of
      ' checked.
      CargarProximoNumero()
      Exit Sub
    End If
    ' Existing entries are linked only when the stored id is above zero. Unchecking runs
    ' chbCategoria_CheckedChanged, which clears the combo and the id.
    Me.chbCategoria.Checked = CType(_entidad, CategoriaSocio).IdCategoriaMayorEdad > 0

  End Sub

  Private Sub chbCategoria_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbCategoria.CheckedChanged
    Me.cboCategoria.Enabled = Me.chbCategoria.Checked
    If Me.chbCategoria.Checked Then
      cboCategoria.IsRequired = True
    Else
      cboCategoria.IsRequired = False
      Me.cboCategoria.SelectedIndex = -1
      ' -1 marks "no adult category", since OnLoad treats only values above zero as linked.
      CType(_entidad, CategoriaSocio).IdCategoriaMayorEdad = -1
    End If
  End Sub

  Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
    If Not Me.HayError Then Me.Close()
    Me.txtIdCategoriaSocio.Focus()
  End Sub

#End Region

#Region "Validaciones"

  Protected Overrides Function ValidarDetalle() As String

    Dim idActual As Integer
    If Me.chbCategoria.Checked AndAlso Me.cboCategoria.SelectedIndex >= 0 AndAlso _
      Integer.TryParse(Me.txtIdCategoriaSocio.Text, idActual) AndAlso _
      idActual = Integer.Parse(Me.cboCategoria.SelectedValue.ToString) Then
      Me.cboCategoria.Focus()
      Return ("La Categoria de Mayor Edad no puede coincidir con la actual.")
    Else
      Return MyBase.ValidarDetalle()
    End If

  End Function

#End Region

#Region "Metodos Privados"

  Private Sub CargarProximoNumero()

    Dim cs As New Reglas.CategoriasSocios
    ' A highest code of 41 gives "42". The format adds no leading zeros.
    Me.txtIdCategoriaSocio.Text = (cs.GetCodigoMaximo() + 1).ToString("####0")

  End Sub

#End Region

End Class
