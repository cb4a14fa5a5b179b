' An edit form for a single vehicle model. On load it fills the brand combo and registers the
' model's brand as a binding source under "MarcaVehiculo". It then binds the controls to the
' entity. In the Insertar state it also proposes the next model number. A link opens a modal brand
' form so a new brand can be added and then picked from the reloaded combo.
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Public Class ModelosVehiculosDetalle
    Inherits BaseDetalle

    ''' <summary>
    ''' This is created in OnLoad, and the brand link handler uses it, so it is only ready after the
    ''' form has loaded.
    ''' </summary>
    Private _publicos As Publicos

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As ModeloVehiculo)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me._entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos()
        _publicos.CargaComboMarcasVehiculos(Me.cmbMarcaVehiculo)
        cmbMarcaVehiculo.SelectedIndex = -1

        ' The cast expects _entidad to hold a ModeloVehiculo, as the constructor that takes one
        ' sets it.
        _liSources.Add("MarcaVehiculo", CType(_entidad, ModeloVehiculo).MarcaVehiculo)

        ' The combo is filled before binding, so its items already exist when the controls are
        ' bound.
        Me.BindearControles(_entidad, _liSources)

        If Me.StateForm = StateForm.Insertar Then
            Me.CargarValoresIniciales()
            txtIdModeloVehiculo.Focus()
        End If
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.ModelosVehiculos()
    End Function

    Private Sub lnkMarcaVehiculo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkMarcaVehiculo.LinkClicked
        Try
            Dim frm As BaseDetalle
            frm = New MarcasVehiculosDetalle(New MarcaVehiculo())
            frm.StateForm = StateForm.Insertar
            frm.ShowDialog()
            frm.Dispose()

            ' The combo is reloaded so a brand added in the dialog shows up, and the selection is
            ' then cleared.
            _publicos.CargaComboMarcasVehiculos(Me.cmbMarcaVehiculo)
            cmbMarcaVehiculo.SelectedIndex = -1
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' The form closes only when HayError is False.
        If Not Me.HayError Then Me.Close()
        Me.txtIdModeloVehiculo.Focus()
    End Sub

#Region "Metodos"
    Private Sub CargarValoresIniciales()
        CargarProximoNumero()
        Me.cmbMarcaVehiculo.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' The proposed number is the current maximum plus one. For example, if GetIdMaximo returns 12,
    ''' the box shows "13".
    ''' </summary>
    Private Sub CargarProximoNumero()
        Dim reglas As New ModelosVehiculos
        Dim proximoNumero As Integer = reglas.GetIdMaximo() + 1
        Me.txtIdModeloVehiculo.Text = proximoNumero.ToString()
    End Sub

#End Region

End Class
End Namespace
