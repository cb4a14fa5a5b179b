' Detail form for creating or editing a court record, built on BaseDetalle. On load it fills the
' court-type combo, binds the entity to the controls and, for a new record, proposes the next code
' and a 9:00 to 24:00 time range. Validation rules come from Reglas.Canchas through GetReglas.
Imports Brivitia.Controles
Imports Brivitia.SiCAP.Entidades

#If Not SICLUB Then
Namespace Brivitia.SiCAP.Win
#End If
Public Class ABMCanchasDetalle
    Inherits BaseDetalle

#Region "Private Variables"
    Private _publicos As Publicos
#End Region

#Region "Constructores"
    Public Sub New()
        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Entidades.Cancha)
        ' Llamada necesaria para el Diseñador de Windows Forms.

        InitializeComponent()
        _entidad = entidad
    End Sub
#End Region

#Region "Overriden Methods"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos
        _publicos.CargaComboTipoCancha(cmbTipoCancha)
        ' Sets SelectedValue to the first column of the currently selected row.
        cmbTipoCancha.SelectedValue = CType(cmbTipoCancha.SelectedItem, DataRowView).Row.ItemArray(0)
        BindearControles(_entidad)
#If SICLUB Then
        ' Which state counts as a new record depends on the build symbol.
        If Me.StateForm = StateForm.Insertar Then
#Else
        If Me.StateForm = StateForm.Load Then
#End If
            ' Defaults are written after binding, so they are what a new record shows.
            CargarValoresIniciales()
        End If
        txtNombreCancha.Focus()
    End Sub
#If SICLUB Then
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
#Else
    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
#End If
        Return New Reglas.Canchas
    End Function

#End Region

#Region "Events"

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' The form stays open while HayError is true, and focus returns to the name field.
        If (Not HayError) Then Me.Close()
        txtNombreCancha.Focus()
    End Sub
#End Region

#Region "Private Methods"
    Private Sub CargarValoresIniciales()
        CargarProximoNumero()
        cmbDesde.Text = "9:00"
        cmbHasta.Text = "24:00"
    End Sub

    ''' <summary>
    ''' Obtiene el próximo número
    ''' </summary>
    Private Sub CargarProximoNumero()
        Dim proximo As Int32
        ' The next code is the highest existing id plus one, so a maximum of 7 proposes 8.
        proximo = New Reglas.Canchas().GetIdMaximo + 1
        txtcodigoCancha.Text = proximo.ToString
    End Sub
#End Region

End Class
#If Not SICLUB Then
End Namespace
#End If
