' Holds the designer-side part of a main window form. It declares status bar labels and a progress
' bar, plus Infragistics toolbar dock areas and a toolbars manager. It also declares a shared
' entity, a users rules object, a set of field-name constants and references to ribbon tools.
' Dispose releases the designer's component container before the base form's disposal runs.
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports Brivitia.Reglas
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BasePrincipal2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is still disposed even if disposing the
        ' components throws.
        Try
            ' When disposing is False, the call comes from finalization, so other managed objects
            ' are not touched; the container is Nothing when the designer registered no
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new object to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssUsuario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssEmpresa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssSucursal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tspProgreso As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea10 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea11 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea9 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents utmMenu As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraToolbarsDockArea7 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea8 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea5 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea6 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    ''' <summary>
    ''' Shared and Public, so one value is seen by every instance of this form, and replacing it
    ''' affects all of them.
    ''' </summary>
    Public Shared enti As Entidad

    Private _usuarios As Brivitia.Reglas.Usuarios

    ''' <summary>
    ''' A Const without a modifier in a class is Private, so these names are visible only inside
    ''' BasePrincipal2.
    ''' </summary>
    Const usrId As String = "Id"
    Const usrNombre As String = "Nombre"
    Const usrEsMenu As String = "EsMenu"
    Const usrDescripcion As String = "Descripcion"
    Const usrEnabled As String = "Enabled"
    Const usrVisible As String = "Visible"
    Const usrEsBoton As String = "EsBoton"
    Const usrArchivo As String = "Archivo"
    Const usrPantalla As String = "Pantalla"


    ''' <summary>
    ''' These are instance fields, so the tool references they hold persist between method calls on
    ''' the same form.
    ''' </summary>
    Private mnuMenuT As Infragistics.Win.UltraWinToolbars.ButtonTool
    Private ribGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup
    Private rTab As Infragistics.Win.UltraWinToolbars.RibbonTab
    Private rGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup
End Class
