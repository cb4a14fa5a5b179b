Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformeRecaudacionYGestiones
    Inherits BaseForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance323 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdLocalidad")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreLocalidad")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalRecaudado")
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadBoletas", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carta1")
        Dim Appearance301 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LlamadaSaliente")
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LlamadaEntrante")
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Administrativa")
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PromesaPostal")
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PromesaOnLine")
        Dim Appearance250 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ControlCartas")
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DenunciaVenta")
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CorroborarPagos")
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BusquedaTelefono")
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EnvioEmail")
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalCarta1")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carta2")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalCarta2")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carta3")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn57 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalCarta3")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn58 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carta1B")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn59 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalCarta1B")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn60 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CartaLiqParcial")
        Dim Appearance303 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn61 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalCartaLiqParcial")
        Dim Appearance302 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GeneracionPromesaPostal")
        Dim Appearance300 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GeneracionPromesaOnline")
        Dim Appearance299 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn64 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalPromesaPostal")
        Dim Appearance297 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn65 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalPromesaOnline")
        Dim Appearance296 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformeRecaudacionYGestiones))
        Dim PaintElement9 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement10 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect4 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim PieChartAppearance5 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance()
        Dim Appearance324 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreLocalidad")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalRecaudado")
        Dim Appearance325 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadBoletas")
        Dim Appearance326 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdMunicipio")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalAbonado")
        Dim Appearance327 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SaldoAdeudado")
        Dim Appearance328 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NetoFacturacion")
        Dim Appearance329 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance330 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance331 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance332 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance333 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance334 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance335 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance336 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance337 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance338 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance339 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance340 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PaintElement11 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement12 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect5 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim PieChartAppearance6 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance()
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ugDatos = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.AppStylistRuntime1 = New Infragistics.Win.AppStyling.Runtime.AppStylistRuntime(Me.components)
        Me.btnBuscar = New Brivitia.Controles.Button()
        Me.UltraChart2 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.ugRecaudacion = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.grbPendientes = New System.Windows.Forms.GroupBox()
        Me.chbPreimpreso = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpFechaHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblGestion = New System.Windows.Forms.Label()
        Me.lblHasta = New System.Windows.Forms.Label()
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker()
        Me.lblDesde = New System.Windows.Forms.Label()
        Me.cmbLocalidades = New Brivitia.Controles.ComboBox()
        Me.stsPie = New System.Windows.Forms.StatusStrip()
        Me.tssPie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.tss3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.tss4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPreferencias = New System.Windows.Forms.ToolStripButton()
        Me.tss5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        CType(Me.ugDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraChart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugRecaudacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbPendientes.SuspendLayout()
        Me.stsPie.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'sfdExportar
        '
        '
        'UltraGridExcelExporter1
        '
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.DocumentName = "Informe"
        Me.UltraGridPrintDocument1.Footer.TextCenter = ""
        Me.UltraGridPrintDocument1.Grid = Me.ugDatos
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance40.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance40
        Me.UltraGridPrintDocument1.Header.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        Me.UltraGridPrintDocument1.Header.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.Header.TextCenter = ""
        Me.UltraGridPrintDocument1.Page.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.Page.Margins.Bottom = 2
        Me.UltraGridPrintDocument1.Page.Margins.Left = 2
        Me.UltraGridPrintDocument1.Page.Margins.Right = 2
        Me.UltraGridPrintDocument1.Page.Margins.Top = 2
        Me.UltraGridPrintDocument1.PageBody.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.PageBody.Margins.Bottom = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Left = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Right = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Top = 2
        '
        'ugDatos
        '
        Me.ugDatos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance323.BackColor = System.Drawing.SystemColors.Window
        Appearance323.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDatos.DisplayLayout.Appearance = Appearance323
        Me.ugDatos.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn18.Header.VisiblePosition = 0
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.Caption = "Localidad"
        UltraGridColumn19.Header.VisiblePosition = 1
        UltraGridColumn19.Hidden = True
        UltraGridColumn19.Width = 176
        Appearance135.TextHAlignAsString = "Right"
        UltraGridColumn20.CellAppearance = Appearance135
        UltraGridColumn20.Format = "N2"
        UltraGridColumn20.Header.Caption = "Total Recaudado"
        UltraGridColumn20.Header.VisiblePosition = 2
        UltraGridColumn20.Hidden = True
        UltraGridColumn20.Width = 78
        Appearance136.TextHAlignAsString = "Right"
        UltraGridColumn21.CellAppearance = Appearance136
        UltraGridColumn21.Format = ""
        UltraGridColumn21.Header.Caption = "Cantidad Boletas"
        UltraGridColumn21.Header.VisiblePosition = 3
        UltraGridColumn21.Hidden = True
        UltraGridColumn21.Width = 70
        Appearance301.TextHAlignAsString = "Right"
        UltraGridColumn22.CellAppearance = Appearance301
        UltraGridColumn22.Format = ""
        UltraGridColumn22.Header.Caption = "Envio Carta 1"
        UltraGridColumn22.Header.VisiblePosition = 4
        UltraGridColumn22.Width = 60
        Appearance144.TextHAlignAsString = "Right"
        UltraGridColumn46.CellAppearance = Appearance144
        UltraGridColumn46.Format = ""
        UltraGridColumn46.Header.Caption = "Llamadas Salientes"
        UltraGridColumn46.Header.VisiblePosition = 20
        UltraGridColumn46.Width = 70
        Appearance141.TextHAlignAsString = "Right"
        UltraGridColumn47.CellAppearance = Appearance141
        UltraGridColumn47.Format = ""
        UltraGridColumn47.Header.Caption = "Llamadas Entrantes"
        UltraGridColumn47.Header.VisiblePosition = 21
        UltraGridColumn47.Width = 70
        Appearance149.TextHAlignAsString = "Right"
        UltraGridColumn48.CellAppearance = Appearance149
        UltraGridColumn48.Format = ""
        UltraGridColumn48.Header.VisiblePosition = 22
        UltraGridColumn48.Width = 70
        Appearance182.TextHAlignAsString = "Right"
        UltraGridColumn23.CellAppearance = Appearance182
        UltraGridColumn23.Format = ""
        UltraGridColumn23.Header.Caption = "Envio Promesa Postal"
        UltraGridColumn23.Header.VisiblePosition = 12
        UltraGridColumn23.Width = 70
        Appearance250.TextHAlignAsString = "Right"
        UltraGridColumn25.CellAppearance = Appearance250
        UltraGridColumn25.Format = ""
        UltraGridColumn25.Header.Caption = "Envio Promesa On Line"
        UltraGridColumn25.Header.VisiblePosition = 14
        UltraGridColumn25.Width = 70
        Appearance137.TextHAlignAsString = "Right"
        UltraGridColumn24.CellAppearance = Appearance137
        UltraGridColumn24.Format = ""
        UltraGridColumn24.Header.Caption = "Control Cartas"
        UltraGridColumn24.Header.VisiblePosition = 23
        UltraGridColumn24.Width = 70
        Appearance139.TextHAlignAsString = "Right"
        UltraGridColumn49.CellAppearance = Appearance139
        UltraGridColumn49.Format = ""
        UltraGridColumn49.Header.Caption = "Denuncia Venta"
        UltraGridColumn49.Header.VisiblePosition = 24
        UltraGridColumn49.Hidden = True
        UltraGridColumn49.Width = 70
        Appearance138.TextHAlignAsString = "Right"
        UltraGridColumn50.CellAppearance = Appearance138
        UltraGridColumn50.Format = ""
        UltraGridColumn50.Header.Caption = "Corroborar Pagos"
        UltraGridColumn50.Header.VisiblePosition = 25
        UltraGridColumn50.Width = 70
        Appearance142.TextHAlignAsString = "Right"
        UltraGridColumn51.CellAppearance = Appearance142
        UltraGridColumn51.Format = ""
        UltraGridColumn51.Header.Caption = "Busqueda Telefono"
        UltraGridColumn51.Header.VisiblePosition = 26
        UltraGridColumn51.Width = 70
        Appearance148.TextHAlignAsString = "Right"
        UltraGridColumn52.CellAppearance = Appearance148
        UltraGridColumn52.Format = ""
        UltraGridColumn52.Header.Caption = "Envio de Email"
        UltraGridColumn52.Header.VisiblePosition = 27
        UltraGridColumn52.Width = 70
        Appearance17.TextHAlignAsString = "Right"
        UltraGridColumn53.CellAppearance = Appearance17
        UltraGridColumn53.Format = "N2"
        UltraGridColumn53.Header.Caption = "Total Carta 1"
        UltraGridColumn53.Header.VisiblePosition = 5
        UltraGridColumn53.Width = 80
        Appearance18.TextHAlignAsString = "Right"
        UltraGridColumn54.CellAppearance = Appearance18
        UltraGridColumn54.Format = ""
        UltraGridColumn54.Header.Caption = "Envio Carta 2"
        UltraGridColumn54.Header.VisiblePosition = 6
        UltraGridColumn54.Width = 60
        Appearance19.TextHAlignAsString = "Right"
        UltraGridColumn55.CellAppearance = Appearance19
        UltraGridColumn55.Format = "N2"
        UltraGridColumn55.Header.Caption = "Total Carta 2"
        UltraGridColumn55.Header.VisiblePosition = 7
        UltraGridColumn55.Width = 80
        Appearance20.TextHAlignAsString = "Right"
        UltraGridColumn56.CellAppearance = Appearance20
        UltraGridColumn56.Format = ""
        UltraGridColumn56.Header.Caption = "Envio Carta 3"
        UltraGridColumn56.Header.VisiblePosition = 8
        UltraGridColumn56.Width = 60
        Appearance22.TextHAlignAsString = "Right"
        UltraGridColumn57.CellAppearance = Appearance22
        UltraGridColumn57.Format = "N2"
        UltraGridColumn57.Header.Caption = "Total Carta 3"
        UltraGridColumn57.Header.VisiblePosition = 9
        UltraGridColumn57.Width = 80
        Appearance23.TextHAlignAsString = "Right"
        UltraGridColumn58.CellAppearance = Appearance23
        UltraGridColumn58.Format = ""
        UltraGridColumn58.Header.Caption = "Envio Carta 1B"
        UltraGridColumn58.Header.VisiblePosition = 10
        UltraGridColumn58.Width = 60
        Appearance21.TextHAlignAsString = "Right"
        UltraGridColumn59.CellAppearance = Appearance21
        UltraGridColumn59.Format = "N2"
        UltraGridColumn59.Header.Caption = "Total Carta 1B"
        UltraGridColumn59.Header.VisiblePosition = 11
        UltraGridColumn59.Width = 79
        Appearance303.TextHAlignAsString = "Right"
        UltraGridColumn60.CellAppearance = Appearance303
        UltraGridColumn60.Format = ""
        UltraGridColumn60.Header.Caption = "Carta Liq. Parcial"
        UltraGridColumn60.Header.VisiblePosition = 16
        UltraGridColumn60.Hidden = True
        UltraGridColumn60.Width = 70
        Appearance302.TextHAlignAsString = "Right"
        UltraGridColumn61.CellAppearance = Appearance302
        UltraGridColumn61.Format = "N2"
        UltraGridColumn61.Header.Caption = "Total Carta Liq. Parcial"
        UltraGridColumn61.Header.VisiblePosition = 17
        UltraGridColumn61.Hidden = True
        UltraGridColumn61.Width = 88
        Appearance300.TextHAlignAsString = "Right"
        UltraGridColumn62.CellAppearance = Appearance300
        UltraGridColumn62.Format = ""
        UltraGridColumn62.Header.Caption = "Generacion Promesa Postal"
        UltraGridColumn62.Header.VisiblePosition = 18
        UltraGridColumn62.Width = 73
        Appearance299.TextHAlignAsString = "Right"
        UltraGridColumn63.CellAppearance = Appearance299
        UltraGridColumn63.Format = ""
        UltraGridColumn63.Header.Caption = "Generacion Promesa Online"
        UltraGridColumn63.Header.VisiblePosition = 19
        UltraGridColumn63.Width = 73
        Appearance297.TextHAlignAsString = "Right"
        UltraGridColumn64.CellAppearance = Appearance297
        UltraGridColumn64.Format = "N2"
        UltraGridColumn64.Header.Caption = "Total Promesa Postal"
        UltraGridColumn64.Header.VisiblePosition = 13
        UltraGridColumn64.Width = 80
        Appearance296.TextHAlignAsString = "Right"
        UltraGridColumn65.CellAppearance = Appearance296
        UltraGridColumn65.Format = "N2"
        UltraGridColumn65.Header.Caption = "Total Promesa Online"
        UltraGridColumn65.Header.VisiblePosition = 15
        UltraGridColumn65.Width = 80
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn23, UltraGridColumn25, UltraGridColumn24, UltraGridColumn49, UltraGridColumn50, UltraGridColumn51, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn57, UltraGridColumn58, UltraGridColumn59, UltraGridColumn60, UltraGridColumn61, UltraGridColumn62, UltraGridColumn63, UltraGridColumn64, UltraGridColumn65})
        Me.ugDatos.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.ugDatos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDatos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance154.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance154.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance154.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance154.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDatos.DisplayLayout.GroupByBox.Appearance = Appearance154
        Appearance222.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDatos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance222
        Me.ugDatos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDatos.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar."
        Appearance155.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance155.BackColor2 = System.Drawing.SystemColors.Control
        Appearance155.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance155.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDatos.DisplayLayout.GroupByBox.PromptAppearance = Appearance155
        Me.ugDatos.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDatos.DisplayLayout.MaxRowScrollRegions = 1
        Appearance156.BackColor = System.Drawing.SystemColors.Window
        Appearance156.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDatos.DisplayLayout.Override.ActiveCellAppearance = Appearance156
        Appearance146.BackColor = System.Drawing.SystemColors.Highlight
        Appearance146.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDatos.DisplayLayout.Override.ActiveRowAppearance = Appearance146
        Me.ugDatos.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDatos.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDatos.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance140.BackColor = System.Drawing.SystemColors.Window
        Me.ugDatos.DisplayLayout.Override.CardAreaAppearance = Appearance140
        Appearance221.BorderColor = System.Drawing.Color.Silver
        Appearance221.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDatos.DisplayLayout.Override.CellAppearance = Appearance221
        Me.ugDatos.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDatos.DisplayLayout.Override.CellPadding = 0
        Appearance143.BackColor = System.Drawing.SystemColors.Control
        Appearance143.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance143.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance143.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance143.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDatos.DisplayLayout.Override.GroupByRowAppearance = Appearance143
        Appearance145.TextHAlignAsString = "Left"
        Me.ugDatos.DisplayLayout.Override.HeaderAppearance = Appearance145
        Me.ugDatos.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDatos.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance190.BackColor = System.Drawing.SystemColors.Window
        Appearance190.BorderColor = System.Drawing.Color.Silver
        Me.ugDatos.DisplayLayout.Override.RowAppearance = Appearance190
        Me.ugDatos.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDatos.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDatos.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugDatos.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance147.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDatos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance147
        Me.ugDatos.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDatos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDatos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDatos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDatos.Location = New System.Drawing.Point(4, 121)
        Me.ugDatos.Name = "ugDatos"
        Me.ugDatos.Size = New System.Drawing.Size(537, 239)
        Me.ugDatos.TabIndex = 1
        Me.ugDatos.Text = "UltraGrid1"
        '
        'AppStylistRuntime1
        '
        '
        'btnBuscar
        '
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar.Location = New System.Drawing.Point(381, 19)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(100, 45)
        Me.btnBuscar.TabIndex = 13
        Me.btnBuscar.Text = "&Buscar"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscar.UseVisualStyleBackColor = True
        '
        'UltraChart2
        '
        Me.UltraChart2.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.UltraChart2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.UltraChart2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraChart2.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement9.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement9.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart2.Axis.PE = PaintElement9
        Me.UltraChart2.Axis.X.Extent = 50
        Me.UltraChart2.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart2.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X.LineThickness = 1
        Me.UltraChart2.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X.MinorGridLines.Visible = False
        PaintElement10.Fill = System.Drawing.Color.BurlyWood
        Me.UltraChart2.Axis.X.StripLines.PE = PaintElement10
        Me.UltraChart2.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.X.Visible = True
        Me.UltraChart2.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.X2.Labels.ItemFormatString = ""
        Me.UltraChart2.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X2.Labels.Visible = False
        Me.UltraChart2.Axis.X2.LineThickness = 1
        Me.UltraChart2.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.X2.Visible = False
        Me.UltraChart2.Axis.Y.Extent = 58
        Me.UltraChart2.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart2.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y.LineThickness = 1
        Me.UltraChart2.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Y.TickmarkInterval = 50.0R
        Me.UltraChart2.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Y.Visible = True
        Me.UltraChart2.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Y2.Labels.ItemFormatString = ""
        Me.UltraChart2.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y2.Labels.Visible = False
        Me.UltraChart2.Axis.Y2.LineThickness = 1
        Me.UltraChart2.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Y2.TickmarkInterval = 50.0R
        Me.UltraChart2.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Y2.Visible = False
        Me.UltraChart2.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart2.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z.Labels.Visible = False
        Me.UltraChart2.Axis.Z.LineThickness = 1
        Me.UltraChart2.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Z.Visible = False
        Me.UltraChart2.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart2.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z2.Labels.Visible = False
        Me.UltraChart2.Axis.Z2.LineThickness = 1
        Me.UltraChart2.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Z2.Visible = False
        Me.UltraChart2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart2.Border.Color = System.Drawing.Color.Silver
        Me.UltraChart2.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UltraChart2.ColorModel.ColorBegin = System.Drawing.SystemColors.ActiveBorder
        Me.UltraChart2.ColorModel.ColorEnd = System.Drawing.Color.LightSkyBlue
        Me.UltraChart2.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UltraChart2.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Decreasing
        Me.UltraChart2.Data.SwapRowsAndColumns = True
        Me.UltraChart2.Effects.Effects.Add(GradientEffect4)
        Me.UltraChart2.Legend.BackgroundColor = System.Drawing.Color.White
        Me.UltraChart2.Legend.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.UltraChart2.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.AllDataPlusSeriesLabels
        Me.UltraChart2.Legend.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.UltraChart2.Legend.Margins.Bottom = 20
        Me.UltraChart2.Legend.Margins.Left = 0
        Me.UltraChart2.Legend.Margins.Right = 10
        Me.UltraChart2.Legend.Margins.Top = 150
        Me.UltraChart2.Legend.SpanPercentage = 39
        Me.UltraChart2.Legend.Visible = True
        Me.UltraChart2.Location = New System.Drawing.Point(547, 365)
        Me.UltraChart2.Name = "UltraChart2"
        PieChartAppearance5.Labels.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        PieChartAppearance5.Labels.FormatString = "<DATA_VALUE:C2> ( <PERCENT_VALUE:#>% )"
        PieChartAppearance5.Labels.LeaderLinesVisible = False
        PieChartAppearance5.StartAngle = 10
        Me.UltraChart2.PieChart = PieChartAppearance5
        Me.UltraChart2.Size = New System.Drawing.Size(425, 239)
        Me.UltraChart2.TabIndex = 50
        Me.UltraChart2.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        Me.UltraChart2.Visible = False
        '
        'ugRecaudacion
        '
        Me.ugRecaudacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ugRecaudacion.DataMember = Nothing
        Appearance324.BackColor = System.Drawing.SystemColors.Window
        Appearance324.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugRecaudacion.DisplayLayout.Appearance = Appearance324
        UltraGridColumn26.Header.Caption = "Localidad"
        UltraGridColumn26.Header.VisiblePosition = 0
        UltraGridColumn26.Hidden = True
        UltraGridColumn26.Width = 176
        Appearance325.TextHAlignAsString = "Right"
        UltraGridColumn27.CellAppearance = Appearance325
        UltraGridColumn27.Format = "C2"
        UltraGridColumn27.Header.Caption = "Total Recaudado"
        UltraGridColumn27.Header.VisiblePosition = 1
        UltraGridColumn27.Width = 137
        Appearance326.TextHAlignAsString = "Right"
        UltraGridColumn42.CellAppearance = Appearance326
        UltraGridColumn42.Format = ""
        UltraGridColumn42.Header.Caption = "Cantidad Boletas"
        UltraGridColumn42.Header.VisiblePosition = 2
        UltraGridColumn42.Width = 97
        UltraGridColumn41.Header.VisiblePosition = 5
        UltraGridColumn41.Hidden = True
        Appearance327.TextHAlignAsString = "Right"
        UltraGridColumn43.CellAppearance = Appearance327
        UltraGridColumn43.Format = "C2"
        UltraGridColumn43.Header.Caption = "Total Abonado"
        UltraGridColumn43.Header.VisiblePosition = 6
        UltraGridColumn43.VertScrollBar = True
        UltraGridColumn43.Width = 100
        Appearance328.TextHAlignAsString = "Right"
        UltraGridColumn44.CellAppearance = Appearance328
        UltraGridColumn44.Format = "C2"
        UltraGridColumn44.Header.Caption = "Saldo Adeudado"
        UltraGridColumn44.Header.VisiblePosition = 4
        UltraGridColumn44.Width = 100
        Appearance329.TextHAlignAsString = "Right"
        UltraGridColumn45.CellAppearance = Appearance329
        UltraGridColumn45.Format = "C2"
        UltraGridColumn45.Header.Caption = "Neto Facturación"
        UltraGridColumn45.Header.VisiblePosition = 3
        UltraGridColumn45.Width = 100
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn26, UltraGridColumn27, UltraGridColumn42, UltraGridColumn41, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45})
        Me.ugRecaudacion.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.ugRecaudacion.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugRecaudacion.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance330.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance330.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance330.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance330.BorderColor = System.Drawing.SystemColors.Window
        Me.ugRecaudacion.DisplayLayout.GroupByBox.Appearance = Appearance330
        Appearance331.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugRecaudacion.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance331
        Me.ugRecaudacion.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugRecaudacion.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar."
        Appearance332.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance332.BackColor2 = System.Drawing.SystemColors.Control
        Appearance332.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance332.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugRecaudacion.DisplayLayout.GroupByBox.PromptAppearance = Appearance332
        Me.ugRecaudacion.DisplayLayout.MaxColScrollRegions = 1
        Me.ugRecaudacion.DisplayLayout.MaxRowScrollRegions = 1
        Appearance333.BackColor = System.Drawing.SystemColors.Window
        Appearance333.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugRecaudacion.DisplayLayout.Override.ActiveCellAppearance = Appearance333
        Appearance334.BackColor = System.Drawing.SystemColors.Highlight
        Appearance334.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugRecaudacion.DisplayLayout.Override.ActiveRowAppearance = Appearance334
        Me.ugRecaudacion.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugRecaudacion.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugRecaudacion.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance335.BackColor = System.Drawing.SystemColors.Window
        Me.ugRecaudacion.DisplayLayout.Override.CardAreaAppearance = Appearance335
        Appearance336.BorderColor = System.Drawing.Color.Silver
        Appearance336.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugRecaudacion.DisplayLayout.Override.CellAppearance = Appearance336
        Me.ugRecaudacion.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugRecaudacion.DisplayLayout.Override.CellPadding = 0
        Appearance337.BackColor = System.Drawing.SystemColors.Control
        Appearance337.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance337.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance337.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance337.BorderColor = System.Drawing.SystemColors.Window
        Me.ugRecaudacion.DisplayLayout.Override.GroupByRowAppearance = Appearance337
        Appearance338.TextHAlignAsString = "Left"
        Me.ugRecaudacion.DisplayLayout.Override.HeaderAppearance = Appearance338
        Me.ugRecaudacion.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugRecaudacion.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance339.BackColor = System.Drawing.SystemColors.Window
        Appearance339.BorderColor = System.Drawing.Color.Silver
        Me.ugRecaudacion.DisplayLayout.Override.RowAppearance = Appearance339
        Me.ugRecaudacion.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugRecaudacion.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugRecaudacion.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugRecaudacion.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance340.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugRecaudacion.DisplayLayout.Override.TemplateAddRowAppearance = Appearance340
        Me.ugRecaudacion.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugRecaudacion.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugRecaudacion.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugRecaudacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugRecaudacion.Location = New System.Drawing.Point(4, 366)
        Me.ugRecaudacion.Name = "ugRecaudacion"
        Me.ugRecaudacion.Size = New System.Drawing.Size(537, 233)
        Me.ugRecaudacion.TabIndex = 49
        Me.ugRecaudacion.Text = "UltraGrid1"
        '
        'UltraChart1
        '
        Me.UltraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.UltraChart1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.UltraChart1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement11.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement11.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart1.Axis.PE = PaintElement11
        Me.UltraChart1.Axis.X.Extent = 50
        Me.UltraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.LineThickness = 1
        Me.UltraChart1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MinorGridLines.Visible = False
        PaintElement12.Fill = System.Drawing.Color.BurlyWood
        Me.UltraChart1.Axis.X.StripLines.PE = PaintElement12
        Me.UltraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X.Visible = True
        Me.UltraChart1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.Visible = False
        Me.UltraChart1.Axis.X2.LineThickness = 1
        Me.UltraChart1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X2.Visible = False
        Me.UltraChart1.Axis.Y.Extent = 58
        Me.UltraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.LineThickness = 1
        Me.UltraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y.TickmarkInterval = 50.0R
        Me.UltraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y.Visible = True
        Me.UltraChart1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.Visible = False
        Me.UltraChart1.Axis.Y2.LineThickness = 1
        Me.UltraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y2.TickmarkInterval = 50.0R
        Me.UltraChart1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y2.Visible = False
        Me.UltraChart1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.Visible = False
        Me.UltraChart1.Axis.Z.LineThickness = 1
        Me.UltraChart1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z.Visible = False
        Me.UltraChart1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.Visible = False
        Me.UltraChart1.Axis.Z2.LineThickness = 1
        Me.UltraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z2.Visible = False
        Me.UltraChart1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart1.Border.Color = System.Drawing.Color.Silver
        Me.UltraChart1.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UltraChart1.ColorModel.ColorBegin = System.Drawing.SystemColors.ActiveBorder
        Me.UltraChart1.ColorModel.ColorEnd = System.Drawing.Color.LightSkyBlue
        Me.UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UltraChart1.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Decreasing
        Me.UltraChart1.Data.SwapRowsAndColumns = True
        Me.UltraChart1.Effects.Effects.Add(GradientEffect5)
        Me.UltraChart1.Legend.BackgroundColor = System.Drawing.Color.White
        Me.UltraChart1.Legend.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.UltraChart1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.AllDataPlusSeriesLabels
        Me.UltraChart1.Legend.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.UltraChart1.Legend.Margins.Bottom = 20
        Me.UltraChart1.Legend.Margins.Left = 0
        Me.UltraChart1.Legend.Margins.Right = 10
        Me.UltraChart1.Legend.Margins.Top = 150
        Me.UltraChart1.Legend.SpanPercentage = 39
        Me.UltraChart1.Legend.Visible = True
        Me.UltraChart1.Location = New System.Drawing.Point(547, 121)
        Me.UltraChart1.Name = "UltraChart1"
        PieChartAppearance6.Labels.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        PieChartAppearance6.Labels.FormatString = "<DATA_VALUE:C2> ( <PERCENT_VALUE:#>% )"
        PieChartAppearance6.Labels.LeaderLinesVisible = False
        PieChartAppearance6.StartAngle = 10
        Me.UltraChart1.PieChart = PieChartAppearance6
        Me.UltraChart1.Size = New System.Drawing.Size(425, 239)
        Me.UltraChart1.TabIndex = 47
        Me.UltraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        Me.UltraChart1.Visible = False
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.chbPreimpreso)
        Me.grbPendientes.Controls.Add(Me.Label1)
        Me.grbPendientes.Controls.Add(Me.dtpFechaHasta)
        Me.grbPendientes.Controls.Add(Me.lblGestion)
        Me.grbPendientes.Controls.Add(Me.lblHasta)
        Me.grbPendientes.Controls.Add(Me.dtpFechaDesde)
        Me.grbPendientes.Controls.Add(Me.lblDesde)
        Me.grbPendientes.Controls.Add(Me.cmbLocalidades)
        Me.grbPendientes.Controls.Add(Me.btnBuscar)
        Me.grbPendientes.Location = New System.Drawing.Point(4, 33)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(972, 79)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'chbPreimpreso
        '
        Me.chbPreimpreso.AutoSize = True
        Me.chbPreimpreso.Location = New System.Drawing.Point(252, 51)
        Me.chbPreimpreso.Name = "chbPreimpreso"
        Me.chbPreimpreso.Size = New System.Drawing.Size(78, 17)
        Me.chbPreimpreso.TabIndex = 64
        Me.chbPreimpreso.Text = "Preimpreso"
        Me.chbPreimpreso.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Municipio"
        '
        'dtpFechaHasta
        '
        Me.dtpFechaHasta.BindearPropiedadControl = "Value"
        Me.dtpFechaHasta.BindearPropiedadEntidad = "FechaRealizado"
        Me.dtpFechaHasta.CustomFormat = "MM/yyyy"
        Me.dtpFechaHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHasta.IsPK = True
        Me.dtpFechaHasta.IsRequired = False
        Me.dtpFechaHasta.Key = ""
        Me.dtpFechaHasta.LabelAsoc = Nothing
        Me.dtpFechaHasta.Location = New System.Drawing.Point(252, 19)
        Me.dtpFechaHasta.Name = "dtpFechaHasta"
        Me.dtpFechaHasta.Size = New System.Drawing.Size(82, 20)
        Me.dtpFechaHasta.TabIndex = 6
        '
        'lblGestion
        '
        Me.lblGestion.AutoSize = True
        Me.lblGestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGestion.Location = New System.Drawing.Point(12, 23)
        Me.lblGestion.Name = "lblGestion"
        Me.lblGestion.Size = New System.Drawing.Size(43, 13)
        Me.lblGestion.TabIndex = 2
        Me.lblGestion.Text = "Gestion"
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHasta.Location = New System.Drawing.Point(214, 23)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 5
        Me.lblHasta.Text = "Hasta"
        '
        'dtpFechaDesde
        '
        Me.dtpFechaDesde.BindearPropiedadControl = "Value"
        Me.dtpFechaDesde.BindearPropiedadEntidad = "FechaRealizado"
        Me.dtpFechaDesde.CustomFormat = "MM/yyyy"
        Me.dtpFechaDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaDesde.IsPK = True
        Me.dtpFechaDesde.IsRequired = False
        Me.dtpFechaDesde.Key = ""
        Me.dtpFechaDesde.LabelAsoc = Nothing
        Me.dtpFechaDesde.Location = New System.Drawing.Point(104, 19)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(84, 20)
        Me.dtpFechaDesde.TabIndex = 4
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesde.Location = New System.Drawing.Point(63, 23)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 3
        Me.lblDesde.Text = "Desde"
        '
        'cmbLocalidades
        '
        Me.cmbLocalidades.BindearPropiedadControl = Nothing
        Me.cmbLocalidades.BindearPropiedadEntidad = Nothing
        Me.cmbLocalidades.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocalidades.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbLocalidades.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbLocalidades.FormattingEnabled = True
        Me.cmbLocalidades.IsPK = False
        Me.cmbLocalidades.IsRequired = False
        Me.cmbLocalidades.Key = Nothing
        Me.cmbLocalidades.LabelAsoc = Nothing
        Me.cmbLocalidades.Location = New System.Drawing.Point(66, 48)
        Me.cmbLocalidades.Name = "cmbLocalidades"
        Me.cmbLocalidades.Size = New System.Drawing.Size(133, 21)
        Me.cmbLocalidades.TabIndex = 8
        '
        'stsPie
        '
        Me.stsPie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssPie, Me.tssTotal})
        Me.stsPie.Location = New System.Drawing.Point(0, 607)
        Me.stsPie.Name = "stsPie"
        Me.stsPie.Size = New System.Drawing.Size(984, 22)
        Me.stsPie.TabIndex = 2
        Me.stsPie.Text = "StatusStrip1"
        '
        'tssPie
        '
        Me.tssPie.Name = "tssPie"
        Me.tssPie.Size = New System.Drawing.Size(0, 17)
        Me.tssPie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssTotal
        '
        Me.tssTotal.Name = "tssTotal"
        Me.tssTotal.Size = New System.Drawing.Size(0, 17)
        Me.tssTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbImprimir, Me.tss3, Me.tsddExportar, Me.tss4, Me.tsbPreferencias, Me.tss5, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(984, 29)
        Me.tstBarra.TabIndex = 3
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = CType(resources.GetObject("tsbRefrescar.Image"), System.Drawing.Image)
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'tss1
        '
        Me.tss1.Name = "tss1"
        Me.tss1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Image = CType(resources.GetObject("tsbImprimir.Image"), System.Drawing.Image)
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        '
        'tss3
        '
        Me.tss3.Name = "tss3"
        Me.tss3.Size = New System.Drawing.Size(6, 29)
        Me.tss3.Visible = False
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(64, 26)
        Me.tsddExportar.Text = "E&xportar"
        Me.tsddExportar.Visible = False
        '
        'tsmiAExcel
        '
        Me.tsmiAExcel.Image = CType(resources.GetObject("tsmiAExcel.Image"), System.Drawing.Image)
        Me.tsmiAExcel.Name = "tsmiAExcel"
        Me.tsmiAExcel.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAExcel.Text = "a Excel"
        '
        'tsmiAPDF
        '
        Me.tsmiAPDF.Image = CType(resources.GetObject("tsmiAPDF.Image"), System.Drawing.Image)
        Me.tsmiAPDF.Name = "tsmiAPDF"
        Me.tsmiAPDF.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAPDF.Text = "a PDF"
        '
        'tss4
        '
        Me.tss4.Name = "tss4"
        Me.tss4.Size = New System.Drawing.Size(6, 29)
        Me.tss4.Visible = False
        '
        'tsbPreferencias
        '
        Me.tsbPreferencias.Image = CType(resources.GetObject("tsbPreferencias.Image"), System.Drawing.Image)
        Me.tsbPreferencias.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreferencias.Name = "tsbPreferencias"
        Me.tsbPreferencias.Size = New System.Drawing.Size(97, 26)
        Me.tsbPreferencias.Text = "&Preferencias"
        Me.tsbPreferencias.Visible = False
        '
        'tss5
        '
        Me.tss5.Name = "tss5"
        Me.tss5.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = CType(resources.GetObject("tsbSalir.Image"), System.Drawing.Image)
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'InformeRecaudacionYGestiones
        '
        Me.AcceptButton = Me.btnBuscar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 629)
        Me.Controls.Add(Me.UltraChart2)
        Me.Controls.Add(Me.ugRecaudacion)
        Me.Controls.Add(Me.UltraChart1)
        Me.Controls.Add(Me.ugDatos)
        Me.Controls.Add(Me.grbPendientes)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InformeRecaudacionYGestiones"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Recaudación y Gestiones"
        CType(Me.ugDatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraChart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugRecaudacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        Me.stsPie.ResumeLayout(False)
        Me.stsPie.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents stsPie As System.Windows.Forms.StatusStrip
    Friend WithEvents tssPie As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscar As Brivitia.Controles.Button
    Friend WithEvents lblDesde As System.Windows.Forms.Label
    Friend WithEvents tssTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dtpFechaDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents ugDatos As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tss4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPreferencias As System.Windows.Forms.ToolStripButton
    Private WithEvents tss5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents dtpFechaHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblHasta As System.Windows.Forms.Label
    Friend WithEvents cmbLocalidades As Brivitia.Controles.ComboBox
    Friend WithEvents lblGestion As System.Windows.Forms.Label
    Friend WithEvents tss3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents ugRecaudacion As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents UltraChart1 As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents UltraChart2 As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents AppStylistRuntime1 As Infragistics.Win.AppStyling.Runtime.AppStylistRuntime
    Friend WithEvents chbPreimpreso As System.Windows.Forms.CheckBox
End Class
End Namespace
