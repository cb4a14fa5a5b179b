Option Strict Off
Option Explicit On
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas

Public Class CondicionesIngresosBrutosDetalle
    Inherits Brivitia.CysaBex.Win.BaseDetalle
    Private _publicos As Publicos
    Private _cargandoPantalla As Boolean = True

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Public Sub New(ByVal entidad As CondicionIngBrutos)

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me._entidad = entidad

    End Sub

#Region "Metodos Generador"

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)

        _publicos = New Publicos

        ' Controles
        BindearControles(_entidad, _liSources)

        ' Only a new record gets the active default and a suggested code; an edited record keeps
        ' its bound values.
        If StateForm = Brivitia.Controles.State.StateFormType.Insert Then
            chbActivo.Checked = True
            CargarProximoCodigo()
        End If
        ' Stays True until binding and the insert defaults have run.
        _cargandoPantalla = False
    End Sub

    Protected Overrides Function GetReglas() As BaseCliente
        Return New Cliente.CondicionesIngresosBrutos
    End Function

#Region "Metodos abstractos y virtuales del B"
    Protected Overrides Sub LimpiarControles()
        MyBase.LimpiarControles()
    End Sub

#End Region

#End Region

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click
        If Not Me.HayError Then
            Me.Close()
        End If
        ' When HayError is True the form stays open and the code field gets focus.
        txtIdCondicionIngresosBrutos.Focus()
    End Sub

    ''' <summary>
    ''' Carga el próximo código + 1 como valor por defecto.
    ''' </summary>
    Private Sub CargarProximoCodigo()
        Dim cli As New Brivitia.CysaBex.Cliente.CondicionesIngresosBrutos
        ' The suggested code is the current maximum plus one, so a maximum of 41 gives 42.
        Dim codigo As Integer = cli.GetCodigoMaximo() + 1
        txtIdCondicionIngresosBrutos.Text = codigo.ToString
    End Sub

End Class
