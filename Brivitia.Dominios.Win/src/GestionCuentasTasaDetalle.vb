' Declares, in one part of a partial form class built on BaseDetalle, the designer-managed text
' grid columns and checkbox as WithEvents fields, plus private fields holding a thread and a URL.
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Win
Imports Brivitia.Ayudantes

Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GestionCuentasTasaDetalle
    Inherits BaseDetalle

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these columns WithEvents lets methods in any part of the class handle their events
    ''' through Handles clauses, and Friend access lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents ppLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppLocalidad2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppIdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Accion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cuenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdTipoImpuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdMunicipio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDeuda As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Being WithEvents, this checkbox's events such as CheckedChanged can be wired with Handles
    ''' clauses instead of AddHandler.
    ''' </summary>
    Friend WithEvents chbPeriodosPagos As System.Windows.Forms.CheckBox

#Region "Declaraciones"

    'Tooltips

    Private _Teleprom As System.Threading.Thread
    ''' <summary>
    ''' As a String field, this holds Nothing until something assigns it, so code reading it must
    ''' allow for that.
    ''' </summary>
    Private _URL As String
#End Region

End Class
End Namespace
