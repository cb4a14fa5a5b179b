Option Strict On
Option Explicit On

Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Win
Imports Brivitia.Controles
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Reglas
Imports System.Drawing.Printing
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.Win.Extensiones

Partial Public Class EmbarcacionesDetalle
    Inherits BaseDetalle

#Region "Declaraciones"
    Private _cargandoPantalla As Boolean = True
    Private _numeracion As Integer = 0
    ''' <summary>
    ''' The field initializer reads this setting once per form instance, so later changes to it
    ''' do not affect an open form.
    ''' </summary>
    Private _altaRecepcion1Paso As Boolean = Reglas.Publicos.AltaRecepcionUnPaso
    Private _Total As Decimal = 0
#End Region

#Region "Pomiedades"
    Private ReadOnly Property EntidadEmbarcacion() As Embarcacion
        Get
            ' CType throws InvalidCastException if the entity is not an Embarcacion, and
            ' returns Nothing when no entity is set.
            Return CType(_entidad, Embarcacion)
        End Get
    End Property

    Private ReadOnly Property EntidadEmbarcacionConVencimiento() As IEmbarcacionConVencimientos
        Get
            ' The entity must also implement IEmbarcacionConVencimientos, or this cast throws.
            Return CType(_entidad, IEmbarcacionConVencimientos)
        End Get
    End Property
#End Region

#Region "Constructores"
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _cuentaCaracteres = lblCuentaCaracteres.Text
    End Sub

    Public Sub New(ByVal entidad As Embarcacion)
        ' Chains to the parameterless constructor so the controls exist and the template is
        ' captured before the entity is stored.
        Me.New()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _entidad = entidad
    End Sub
#End Region

#Region "Sobrescritos"


    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' The base load runs first, then CargarDatosPantalla, then the counters are refreshed, so
        ' they reflect the text the fields hold at that point.
        MyBase.OnLoad(e)
        Me.TryCatched(AddressOf CargarDatosPantalla)
        Me.MuestraCantidadCaracteres()
    End Sub

    Private Sub MuestraCantidadCaracteres()
        ' The template takes {0} for the current length and {1} for MaxLength. For example,
        ' "{0}/{1}" with 12 characters and a limit of 250 shows "12/250".
        lblCuentaCaracteres.Text = String.Format(_cuentaCaracteres, txtObservacion.Text.Length, txtObservacion.MaxLength)
        ' The second counter uses the same template as the first, so changing the first
        ' label's design text changes both counters.
        Me.lblCuentaCaracteresBotado.Text = String.Format(_cuentaCaracteres, Me.txtObservacionesTurno.Text.Length, Me.txtObservacionesTurno.MaxLength)
    End Sub

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        ' Each call returns a new client instance.
        Return New Cliente.Embarcaciones
    End Function


#End Region

#Region "Controles"
#End Region

End Class
