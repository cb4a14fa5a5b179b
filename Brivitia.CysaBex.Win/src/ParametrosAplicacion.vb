' Partial form class, split with designer-generated code, whose fields hold its input controls,
' including a tab page with text boxes for a token and a base URL.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ParametrosAplicacion
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in the class bind to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents chbCtaCteCama As Controles.CheckBox
    Friend WithEvents lblRetiro As Controles.Label
    Friend WithEvents cmbRetiro As Controles.ComboBox
    Friend WithEvents tbpSincroOdoo As TabPage
    Friend WithEvents txtCysabexSincroOdooToken As Controles.TextBox
    Friend WithEvents lblCysabexSincroOdooToken As Controles.Label
    Friend WithEvents txtCysabexSincroOdooURLBase As Controles.TextBox
    Friend WithEvents lblCysabexSincroOdooURLBase As Controles.Label

    ''' <summary>
    ''' Unqualified Publicos and the fully qualified one can be distinct types, so each gets its own
    ''' field.
    ''' </summary>
    Private _publicos As Publicos
    Private _BrivitiaPublicos As Brivitia.Win.Publicos

End Class
