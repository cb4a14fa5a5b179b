' Edit form for one tariff record, built on BaseDetalle. On load it fills the court combo, selects
' its first entry and binds the entity to the controls. In Alta mode it then proposes the next
' tariff number. Accepting replaces blank amounts with "0" before the base save. The button closes
' the form only when HayError reports no error.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.Win
Imports Brivitia.SiCAP.Reglas

#If Not SICLUB Then
Namespace Brivitia.SiCAP.Win
#End If
Public Class ABMTarifasDetalle
    Inherits BaseDetalle

    Private _publicos As Publicos
#Region "Constructores"
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    Public Sub New(ByVal entidad As Entidades.Tarifa)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me._entidad = entidad
    End Sub
#End Region

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Me._publicos = New Publicos
        Me._publicos.CargaComboCancha(Me.cmbCancha)

        ' Reads SelectedItem straight after the fill, so this assumes the combo has at least one
        ' row; the first column of that row becomes the selected value.
        Me.cmbCancha.SelectedValue = (DirectCast(Me.cmbCancha.SelectedItem, DataRowView)).Row.ItemArray(0)

        Me.BindearControles(Me._entidad)

        ' Only new records get a proposed number; edited ones keep the bound id.
        If (Me.StateForm = StateForm.Alta) Then
            Me.CargarValoresIniciales()
        End If

        Me.cmbCancha.Focus()
    End Sub

#If SICLUB Then
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
#Else
    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
#End If
        Return New Reglas.Tarifas
    End Function


    Protected Overrides Sub Aceptar()
        ' Blank amount boxes are saved as zero rather than empty text, for both the regular and
        ' the visitor amount.
        If Me.txtmonto.Text = String.Empty Then
            Me.txtmonto.Text = "0"
        End If
        If Me.txtMontoVisitante.Text = String.Empty Then
            Me.txtMontoVisitante.Text = "0"
        End If
        MyBase.Aceptar()
    End Sub


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' When HayError is true the form stays open and focus goes back to the court combo.
        If Not Me.HayError Then
            Me.Close()
        End If

        Me.cmbCancha.Focus()
    End Sub

    Private Sub CargarValoresIniciales()
        Me.CargarProximoNumero()
    End Sub

    Private Sub CargarProximoNumero()
        Dim proximoNumero As Integer
        Dim reglas As New Reglas.Tarifas()

        ' The proposal is the current maximum plus one, so a highest id of 7 shows 8 in the
        ' read-out box.
        proximoNumero = reglas.GetIdMaximo() + 1

        Me.txtidTarifa.Text = proximoNumero.ToString()

    End Sub
End Class
#If Not SICLUB Then
End Namespace
#End If
