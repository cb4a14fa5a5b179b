' Declares the controls and private state of a vessel detail form that inherits BaseDetalle, and
' holds no logic of its own. The controls are Friend WithEvents fields, so any method of the class
' can bind to their events with a Handles clause, and code in the same assembly can reach them.
' Each field stays Nothing until something assigns it, so any use before then raises a
' NullReferenceException.
Imports Brivitia.CysaBex
Imports Brivitia.Controles
Imports Brivitia.CysaBex.Win.Publicos
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.Ayudantes
Imports Infragistics.Win.UltraWinChart
Imports System.ComponentModel

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EmbarcacionesDetalle
    Inherits BaseDetalle

#Region "Atributos"
    ''' <summary>
    ''' This container is for components that are not controls. It stays Nothing until assigned, so
    ''' any disposal of it must check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblSuperficie As Controles.Label
    Friend WithEvents txtSuperficie As Controles.TextBox
    Friend WithEvents lblVolumen As Controles.Label
    Friend WithEvents txtVolumen As Controles.TextBox
    Friend WithEvents lblFechaVtoElemSeguridad As Controles.Label
    Friend WithEvents dtpFechaVtoElemSeguridad As Controles.DateTimePicker
    Friend WithEvents txtDatosSeguro As Controles.TextBox
    Friend WithEvents lblDatosSeguro As Controles.Label
    Friend WithEvents lblFechaMatTramite As Controles.Label
    Friend WithEvents dtpFechaMatTramite As Controles.DateTimePicker
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbImprimirCredencial As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbBotadoRestringidoPrefectura As Controles.CheckBox
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsbDescargar As ToolStripButton
    ''' <summary>
    ''' This dialog only returns a folder path when the user confirms it. Code that reads the
    ''' selected path should check the DialogResult first.
    ''' </summary>
    Friend WithEvents fbdDescargar As FolderBrowserDialog
    Friend WithEvents lblCuentaCaracteres As Controles.Label
    Friend WithEvents lblFechaVtoPoliza As Controles.Label
    Friend WithEvents dtpFechaVtoPoliza As Controles.DateTimePicker
    'Datos del Seguro----------------------
    Friend WithEvents tbpVencimientos As System.Windows.Forms.TabPage
    ''' <summary>
    ''' This field is typed as the Infragistics UltraGrid rather than a Brivitia control, so its
    ''' handlers use the grid's own event arguments.
    ''' </summary>
    Friend WithEvents ugVencimientos As UltraGrid
    Friend WithEvents lblMontoAsegurado As Brivitia.Controles.Label
    Friend WithEvents txtMontoAsegurado As Brivitia.Controles.TextBox
    'Fin Datos del Seguro------------------
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents txtValorTotalDolares As Brivitia.Controles.TextBox
    Friend WithEvents cmbImporteAseguradoMoneda As Controles.ComboBox
    Friend WithEvents chkPeriodoContrato As Controles.CheckBox
    Friend WithEvents dtpPeriodoContratoHasta As Controles.DateTimePicker
    Friend WithEvents lblHasta As Controles.Label
    Friend WithEvents dtpPeriodoContratoDesde As Controles.DateTimePicker
    Friend WithEvents lblDesde As Controles.Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents chbBloqueaTurno As Controles.CheckBox
    Friend WithEvents chbTieneObservacionesTurno As Controles.CheckBox
    Friend WithEvents lblCuentaCaracteresBotado As Controles.Label
    Friend WithEvents txtObservacionesTurno As Controles.TextBox
    Friend WithEvents Label3 As Controles.Label
    Friend WithEvents lblMarcaEmbarcacion As Controles.Label
    Friend WithEvents lblModeloEmbarcacion As Controles.Label
    Friend WithEvents lblMatriculaEmbarcacion As Controles.Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmbCotizSeguroMoneda As Controles.ComboBox
    Friend WithEvents txtCotizTotal As Controles.TextBox
    Friend WithEvents lblCotizTotal As Controles.Label
    Friend WithEvents txtCotizOtros As Controles.TextBox
    Friend WithEvents LblCotizOtros As Controles.Label
    Friend WithEvents txtCotizMotor As Controles.TextBox
    Friend WithEvents lblCotizMotor As Controles.Label
    Friend WithEvents txtCotizCasco As Controles.TextBox
    Friend WithEvents lblCotizCasco As Controles.Label
    ''' <summary>
    ''' From here on the fields are Private and not WithEvents, so they hold form state rather than
    ''' raise events. Each stays Nothing until assigned.
    ''' </summary>
    Private _publicos As Publicos
    ''' <summary>
    ''' This field uses the full name because a different Publicos type is already used unqualified
    ''' on the line above.
    ''' </summary>
    Private _publicosSIGA As Brivitia.Win.Publicos
    Private _cuentaCaracteres As String
    ''' <summary>
    ''' The Item lookup on this dictionary throws KeyNotFoundException for a missing key, and keys
    ''' must be unique and non-null.
    ''' </summary>
    Private _titVencimientos As Dictionary(Of String, String)

#End Region

End Class
