' Declares part of a details form derived from BaseDetalle: its disposal override, the control
' fields for bank account, cancellation, activity category and family group editing, and private
' fields holding two data tables and an original category value. The controls are declared
' WithEvents, so methods can bind to their events with Handles clauses and the bindings follow
' whenever a field is reassigned.
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Win
Imports Brivitia.SiClub.Reglas
Imports Brivitia.SiClub.Entidades
Imports System.ComponentModel
Imports Infragistics.Win
Imports Brivitia.Controles

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SociosDetalle
    Inherits Brivitia.Win.BaseDetalle

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on the explicit disposal path, where disposing is True; the
        ' Nothing check covers a form whose designer never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, whether or not components existed, so BaseDetalle
        ' always gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblNombreCuenta As Brivitia.Controles.Label
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents cmbClaseCuenta As Brivitia.Controles.ComboBox
    Friend WithEvents lblClaseDeCuenta As Brivitia.Controles.Label
    Friend WithEvents txtCBU As Brivitia.Controles.TextBox
    Friend WithEvents chbFechaBaja As Brivitia.Controles.CheckBox
    Friend WithEvents lblFechaBaja As Brivitia.Controles.Label
    Friend WithEvents cboMotivoBaja As Brivitia.Controles.ComboBox
    Friend WithEvents lblMotivoBaja As Brivitia.Controles.Label
    Friend WithEvents dtpFechaBaja As Brivitia.Controles.DateTimePicker
    Friend WithEvents lnkProfesion As Brivitia.Controles.LinkLabel
    Friend WithEvents Label4 As Brivitia.Controles.Label
    Friend WithEvents cboCategoriaActividad As Brivitia.Controles.ComboBox
    ''' <summary>
    ''' These six grid columns are typed as text columns regardless of content, so identifiers and
    ''' the amount column are shown as text cells.
    ''' </summary>
    Friend WithEvents IdCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdActividad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreActividad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdCategoriaActividad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreCategoriaActividad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImporteCategoriaActividad As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The tab page and its two panels group the family-group controls below, keeping them separate
    ''' from the rest of the form.
    ''' </summary>
    Friend WithEvents tbpFamiliar As System.Windows.Forms.TabPage
    Friend WithEvents pnlGrupoFamiliar As System.Windows.Forms.Panel
    Friend WithEvents pnlCargaGrupoFamiliar As System.Windows.Forms.Panel
    Friend WithEvents lblGrupoFamiliar As Brivitia.Controles.Label
    Friend WithEvents btnInsertarGrupoFamiliar As Brivitia.Controles.Button
    Friend WithEvents btnBorrarGrupoFamiliar As Brivitia.Controles.Button
    Friend WithEvents btnLimpiarGrupoFamiliar As Brivitia.Controles.Button
    Friend WithEvents Button1 As Brivitia.Controles.Button
    Friend WithEvents pnlTitular As System.Windows.Forms.Panel
    Friend WithEvents chbTitular As Brivitia.Controles.CheckBox
    ''' <summary>
    ''' Both titular fields use the same Buscador2 control type, one under a name-based field name
    ''' and one under a code-based field name.
    ''' </summary>
    Friend WithEvents bscNombreTitular As Brivitia.Controles.Buscador2
    Friend WithEvents bscCodigoTitular As Brivitia.Controles.Buscador2
    Friend WithEvents dgvGrupoFamiliar As Brivitia.Controles.DataGridView
    Friend WithEvents bscCodigoGrupoFamiliar As Brivitia.Controles.Buscador2
    Friend WithEvents bscNombreGrupoFamiliar As Brivitia.Controles.Buscador2
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbImprimirCredencial As System.Windows.Forms.ToolStripButton

#Region "Atributos"

    Private _publicos As Publicos

    ''' <summary>
    ''' Starts as Nothing until assigned, so any code reading it before that must handle a null
    ''' table.
    ''' </summary>
    Private _actividades As DataTable

    Private _grupoFamiliar As DataTable

    ''' <summary>
    ''' Integer fields start at zero, so this holds zero until a category value is stored.
    ''' </summary>
    Private _categoriaOriginal As Integer

#End Region

End Class
