Imports Brivitia.Reglas
Imports Brivitia.Controles

Namespace Brivitia.SiCAP.Win
Public Class TiposDocumentosControlDetalle

    Private _publicos As Publicos

#Region "Constructores"
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub
    Public Sub New(ByVal entidad As Entidades.TipoDocumentoControl)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        'Entidad asociada
        _entidad = entidad

    End Sub
#End Region

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        'Instancio la clase comun para usar sus procedimientos
        _publicos = New Publicos()

        'Vinculo los controles con entidad (Debe hacerce sobre OnLoad)
        BindearControles(_entidad)

        'Si esta en modo Insertar cargo los coontroles con valores iniciales
        If (Me.StateForm = StateForm.Insertar) Then

            CargarValoresIniciales()

            'Pongo foco en el primer control
            Me.txtIdTipoDocumentodControl.Focus()

        Else

            ' The radio buttons have no entity binding, so Tipo is shown by hand: "E" checks
            ' Empresa and any other value checks Persona.
            If DirectCast(_entidad, Entidades.TipoDocumentoControl).Tipo = "E" Then
                optEmpresa.Checked = True
            Else
                optPersona.Checked = True
            End If

        End If


    End Sub

    Protected Overrides Function GetReglas() As Reglas.Base

        Return New Reglas.TiposDocumentosControl()

    End Function

    Protected Overrides Sub Aceptar()

        ' Tipo is copied back before the base class saves, since no binding carries it: Empresa
        ' gives "E", Persona "P".
        DirectCast(_entidad, Entidades.TipoDocumentoControl).Tipo = IIf(optEmpresa.Checked, "E", "P").ToString()

        MyBase.Aceptar()


    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If Not Me.HayError Then

            Me.Close()

        End If

        Me.txtIdTipoDocumentodControl.Focus()

    End Sub

    Private Sub CargarValoresIniciales()

        CargarProximoNumero()

    End Sub

    Private Sub CargarProximoNumero()
        ' Aunque es horrible, funciona.

        Dim sig_numero As Integer

        ' The next number is the highest stored id plus one, e.g. 12 gives 13, and it is read once
        ' when the form opens.
        sig_numero = New Reglas.TiposDocumentosControl().GetIdMaximo + 1

        Me.txtIdTipoDocumentodControl.Text = sig_numero.ToString()

    End Sub

End Class
End Namespace
