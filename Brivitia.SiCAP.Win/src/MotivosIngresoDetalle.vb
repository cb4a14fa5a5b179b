' Edit form for one MotivoIngreso. On load the given entity is bound to the controls, and when
' inserting, the id box is pre-filled with the next number. Accept closes the form only when
' HayError is false.
Namespace Brivitia.SiCAP.Win
Public Class MotivosIngresoDetalle

#Region "Atributos"

    Private _publicos As Publicos

#End Region

#Region "Constructores"

    Public Sub New()
        InitializeComponent()

    End Sub

    Public Sub New(ByVal entidad As Entidades.MotivoIngreso)
        InitializeComponent()
        ' Kept until OnLoad, which binds it to the controls.
        _entidad = entidad
    End Sub

#End Region

#Region "Métodos"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        _publicos = New Publicos
        BindearControles(_entidad)

        If StateForm = StateForm.Insertar Then
            CargarValoresIniciales()
            txtIdMotivoIngreso.Focus()
        End If
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.MotivosIngreso
    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Me.HayError = False Then Me.Close()
        ' Runs whether or not the form closed; with errors left, it returns the user to the id
        ' box.
        Me.txtIdMotivoIngreso.Focus()
    End Sub
    Private Sub CargarValoresIniciales()
        CargarProximoNumero()
    End Sub

    ''' <summary>
    ''' Next number is the highest stored id plus one, for example a maximum of 12 gives 13.
    ''' </summary>
    Private Sub CargarProximoNumero()
        Dim motivosRN As Reglas.MotivosIngreso
        motivosRN = New Reglas.MotivosIngreso
        Dim idmaximo As Integer = motivosRN.GetIdMaximo + 1
        txtIdMotivoIngreso.Text = idmaximo.ToString
    End Sub

#End Region
End Class
End Namespace
