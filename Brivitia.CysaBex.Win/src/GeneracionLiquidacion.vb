' Declares the Windows Forms designer half of a screen that picks a period, queries it into a grid
' with an expand-all toggle, shows totals and share counts in text boxes across tabs, and offers
' print preview and export to Excel and PDF from a toolbar, with progress in a status strip. Every
' control is a field that is Nothing until InitializeComponent creates it, so the constructor must
' run that first. The components container collects designer-created components and is released in
' Dispose.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GeneracionLiquidacion
    Inherits Brivitia.CysaBex.Win.BaseForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only disposed on the explicit path (disposing True). On the finalizer path
        ' managed objects are skipped. The Nothing check covers a form whose designer never
        ' created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so BaseForm and Form still release their own
        ' resources. It comes after the container is disposed.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from code in the same assembly. WithEvents lets handlers
    ''' declared with Handles on these names attach when InitializeComponent assigns the field.
    ''' </summary>
    Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents toolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents dtpPeriodo As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblPeriodo As Brivitia.Controles.Label
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents grbFiltroVer As System.Windows.Forms.GroupBox
    Friend WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tss4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tss2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The print preview dialog, print document, PDF and Excel exporters and save dialog are
    ''' non-visual components held as fields beside the visible controls.
    ''' </summary>
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents tss5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtTotalAlquilerAnterior As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalAlquilerAnterior As Brivitia.Controles.Label
    Friend WithEvents txtTotalGastosOperativos As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalGastosOperativos As Brivitia.Controles.Label
    Friend WithEvents txtCantAccionesAlquileres As Brivitia.Controles.TextBox
    Friend WithEvents lblCantAccionesAlquileres As Brivitia.Controles.Label
    Friend WithEvents txtCantAcciones As Brivitia.Controles.TextBox
    Friend WithEvents lblCantAcciones As Brivitia.Controles.Label
    Friend WithEvents txtCantAccionesInversionistas As Brivitia.Controles.TextBox
    Friend WithEvents lblCantAccionesInversionistas As Brivitia.Controles.Label
    Friend WithEvents txtCantAccionesExpensas As Brivitia.Controles.TextBox
    Friend WithEvents lblCantAccionesExpensas As Brivitia.Controles.Label
    Friend WithEvents txtTotalAlquilerAnteriorCalculos As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalAlquilerAnteriorCalculos As Brivitia.Controles.Label
    Friend WithEvents txtPagoAdicionalPorAccion As Brivitia.Controles.TextBox
    Friend WithEvents lblPagoAdicionalPorAccion As Brivitia.Controles.Label
    Friend WithEvents rbLiquidado As System.Windows.Forms.RadioButton
    Friend WithEvents rbSinLiquidar As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblPagoAdicionalPorAccionOtras As Brivitia.Controles.Label
    Friend WithEvents txtPagoAdicionalPorAccionOtras As Brivitia.Controles.TextBox
    Friend WithEvents cmbTipo As Brivitia.Controles.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents chbTomaFoto As Brivitia.Controles.CheckBox

    ''' <summary>
    ''' Declared with Dim at class level, so it is private to the form. The constructor does not set
    ''' it, so it holds Nothing until something assigns it.
    ''' </summary>
    Dim _publicos As Publicos

    ''' <summary>
    ''' Visual Basic runs the BaseForm constructor before this body. InitializeComponent must come
    ''' before any use of a control field, since each is Nothing until then.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

End Class
