''' <summary>
''' Edits one CondicionGanancia in a detail form. The entity is passed to the constructor, and
''' OnLoad binds the controls to it. In insert state, it marks the record active and proposes a code
''' one above the current maximum. Accept closes the form only when HayError is False.
''' </summary>
Public Class CondicionesGananciasDetalle
    Inherits BaseDetalle

    Private _publicos As Publicos
    ''' <summary>
    ''' Stays True until OnLoad has bound the controls and applied the insert defaults.
    ''' </summary>
    Private _cargandoPantalla As Boolean = True

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Entidades.CondicionGanancia)
        Me.InitializeComponent()
        Me._entidad = entidad
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me._publicos = New Publicos()
        'Bindeo las propiedades de los controles con la propiedad de la entidad
        Me.BindearControles(Me._entidad, Me._liSources)

        ' The defaults are set after binding, so the checkbox and code box start from these values
        ' rather than from the blank entity.
        If (Me.StateForm = StateForm.Insertar) Then
            Me.chbActivo.Checked = True
            CargarProximoCodigo()
        End If

        Me._cargandoPantalla = False

    End Sub

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        Return New Cliente.CondicionesGanancias
    End Function

    Protected Overrides Sub LimpiarControles()
        MyBase.LimpiarControles()

    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        If Not Me.HayError Then
            Me.Close()
        End If
        ' This runs whether or not Close was called. When there is an error, the form stays open
        ' with the cursor in the code box.
        Me.txtIdCondicionGanancias.Focus()
    End Sub

    Private Sub CargarProximoCodigo()
        ' If the current maximum is 41, the code box shows 42. The value is computed once on load
        ' and is only a proposal typed into the box.
        Dim prox As Integer = New Cliente.CondicionesGanancias().GetCodigoMaximo()
        prox = prox + 1
        Me.txtIdCondicionGanancias.Text = prox.ToString()
    End Sub


End Class
