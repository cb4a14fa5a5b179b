Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InfExpensasAdicionales
    Inherits Brivitia.Win.BaseForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfExpensasAdicionales))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PeriodoLiquidacion")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdInmueble")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdExpensa")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ExpensasInmueble")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocPropietario")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocPropietario")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePropietario")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdAdicional")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreAdicional")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteAdicional")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Fecha")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdTipoComprobante")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("TipoComprobante")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Letra")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CentroEmisor")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NumeroComprobante")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("TipoDocCliente")
        Dim UltraDataColumn8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NroDocCliente")
        Dim UltraDataColumn9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreCliente")
        Dim UltraDataColumn10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreCategoriaFiscal")
        Dim UltraDataColumn11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("FormaDePago")
        Dim UltraDataColumn12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdProducto")
        Dim UltraDataColumn13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreProducto")
        Dim UltraDataColumn14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreMarca")
        Dim UltraDataColumn15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreRubro")
        Dim UltraDataColumn16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreSubRubro")
        Dim UltraDataColumn17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cantidad")
        Dim UltraDataColumn18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrecioLista")
        Dim UltraDataColumn19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Precio")
        Dim UltraDataColumn20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DescuentoRecargoPorc")
        Dim UltraDataColumn21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DescuentoRecargoPorc2")
        Dim UltraDataColumn22 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DescuentoRecargoPorcGral")
        Dim UltraDataColumn23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrecioNeto")
        Dim UltraDataColumn24 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("AlicuotaImpuesto")
        Dim UltraDataColumn25 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteImpuesto")
        Dim UltraDataColumn26 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteTotalNeto")
        Dim UltraDataColumn27 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Usuario")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.grbConsultar = New System.Windows.Forms.GroupBox()
        Me.txtIdExpensa = New Brivitia.Controles.TextBox()
        Me.chbIdExpensa = New Brivitia.Controles.CheckBox()
        Me.lblPeriodo = New Brivitia.Controles.Label()
        Me.txtIdInmueble = New Brivitia.Controles.TextBox()
        Me.chbPropietario = New Brivitia.Controles.CheckBox()
        Me.bscCodigo = New Brivitia.Controles.Buscador()
        Me.lblNroDocumento = New Brivitia.Controles.Label()
        Me.bscPropietario = New Brivitia.Controles.Buscador()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.chbIdInmueble = New Brivitia.Controles.CheckBox()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.chbAdicional = New Brivitia.Controles.CheckBox()
        Me.bscIdAdicional = New Brivitia.Controles.Buscador()
        Me.bscNombreAdicional = New Brivitia.Controles.Buscador()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.txtTotal = New Brivitia.Controles.TextBox()
        Me.lblTotal = New Brivitia.Controles.Label()
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.UltraDataSource2 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraDataSource3 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.grbConsultar.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsStado.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbConsultar
        '
        Me.grbConsultar.Controls.Add(Me.txtIdExpensa)
        Me.grbConsultar.Controls.Add(Me.chbIdExpensa)
        Me.grbConsultar.Controls.Add(Me.lblPeriodo)
        Me.grbConsultar.Controls.Add(Me.txtIdInmueble)
        Me.grbConsultar.Controls.Add(Me.chbPropietario)
        Me.grbConsultar.Controls.Add(Me.bscCodigo)
        Me.grbConsultar.Controls.Add(Me.bscPropietario)
        Me.grbConsultar.Controls.Add(Me.lblNroDocumento)
        Me.grbConsultar.Controls.Add(Me.lblNombre)
        Me.grbConsultar.Controls.Add(Me.chkExpandAll)
        Me.grbConsultar.Controls.Add(Me.chbIdInmueble)
        Me.grbConsultar.Controls.Add(Me.btnConsultar)
        Me.grbConsultar.Controls.Add(Me.chbAdicional)
        Me.grbConsultar.Controls.Add(Me.bscIdAdicional)
        Me.grbConsultar.Controls.Add(Me.bscNombreAdicional)
        Me.grbConsultar.Controls.Add(Me.dtpHasta)
        Me.grbConsultar.Controls.Add(Me.dtpDesde)
        Me.grbConsultar.Controls.Add(Me.lblHasta)
        Me.grbConsultar.Controls.Add(Me.lblDesde)
        Me.grbConsultar.Location = New System.Drawing.Point(12, 32)
        Me.grbConsultar.Name = "grbConsultar"
        Me.grbConsultar.Size = New System.Drawing.Size(841, 128)
        Me.grbConsultar.TabIndex = 0
        Me.grbConsultar.TabStop = False
        Me.grbConsultar.Text = "Consultar"
        '
        'txtIdExpensa
        '
        Me.txtIdExpensa.BackColor = System.Drawing.Color.White
        Me.txtIdExpensa.BindearPropiedadControl = Nothing
        Me.txtIdExpensa.BindearPropiedadEntidad = Nothing
        Me.txtIdExpensa.Enabled = False
        Me.txtIdExpensa.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdExpensa.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdExpensa.Formato = ""
        Me.txtIdExpensa.IsDecimal = False
        Me.txtIdExpensa.IsNumber = True
        Me.txtIdExpensa.IsPK = False
        Me.txtIdExpensa.IsRequired = False
        Me.txtIdExpensa.Key = ""
        Me.txtIdExpensa.LabelAsoc = Nothing
        Me.txtIdExpensa.Location = New System.Drawing.Point(613, 17)
        Me.txtIdExpensa.MaxLength = 10
        Me.txtIdExpensa.Name = "txtIdExpensa"
        Me.txtIdExpensa.Size = New System.Drawing.Size(87, 20)
        Me.txtIdExpensa.TabIndex = 8
        Me.txtIdExpensa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chbIdExpensa
        '
        Me.chbIdExpensa.AutoSize = True
        Me.chbIdExpensa.BindearPropiedadControl = Nothing
        Me.chbIdExpensa.BindearPropiedadEntidad = Nothing
        Me.chbIdExpensa.ForeColorFocus = System.Drawing.Color.Red
        Me.chbIdExpensa.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbIdExpensa.IsPK = False
        Me.chbIdExpensa.IsRequired = False
        Me.chbIdExpensa.Key = Nothing
        Me.chbIdExpensa.LabelAsoc = Nothing
        Me.chbIdExpensa.Location = New System.Drawing.Point(541, 19)
        Me.chbIdExpensa.Name = "chbIdExpensa"
        Me.chbIdExpensa.Size = New System.Drawing.Size(67, 17)
        Me.chbIdExpensa.TabIndex = 7
        Me.chbIdExpensa.Text = "Expensa"
        Me.chbIdExpensa.UseVisualStyleBackColor = True
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.Location = New System.Drawing.Point(12, 21)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(77, 13)
        Me.lblPeriodo.TabIndex = 0
        Me.lblPeriodo.Text = "Periodo Liquid."
        '
        'txtIdInmueble
        '
        Me.txtIdInmueble.BackColor = System.Drawing.Color.White
        Me.txtIdInmueble.BindearPropiedadControl = Nothing
        Me.txtIdInmueble.BindearPropiedadEntidad = Nothing
        Me.txtIdInmueble.Enabled = False
        Me.txtIdInmueble.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdInmueble.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdInmueble.Formato = ""
        Me.txtIdInmueble.IsDecimal = False
        Me.txtIdInmueble.IsNumber = True
        Me.txtIdInmueble.IsPK = False
        Me.txtIdInmueble.IsRequired = False
        Me.txtIdInmueble.Key = ""
        Me.txtIdInmueble.LabelAsoc = Nothing
        Me.txtIdInmueble.Location = New System.Drawing.Point(440, 17)
        Me.txtIdInmueble.MaxLength = 4
        Me.txtIdInmueble.Name = "txtIdInmueble"
        Me.txtIdInmueble.Size = New System.Drawing.Size(61, 20)
        Me.txtIdInmueble.TabIndex = 6
        Me.txtIdInmueble.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chbPropietario
        '
        Me.chbPropietario.AutoSize = True
        Me.chbPropietario.BindearPropiedadControl = Nothing
        Me.chbPropietario.BindearPropiedadEntidad = Nothing
        Me.chbPropietario.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPropietario.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPropietario.IsPK = False
        Me.chbPropietario.IsRequired = False
        Me.chbPropietario.Key = Nothing
        Me.chbPropietario.LabelAsoc = Nothing
        Me.chbPropietario.Location = New System.Drawing.Point(15, 92)
        Me.chbPropietario.Name = "chbPropietario"
        Me.chbPropietario.Size = New System.Drawing.Size(76, 17)
        Me.chbPropietario.TabIndex = 12
        Me.chbPropietario.Text = "Propietario"
        Me.chbPropietario.UseVisualStyleBackColor = True
        '
        'bscCodigo
        '
        Me.bscCodigo.AyudaAncho = 608
        Me.bscCodigo.BindearPropiedadControl = Nothing
        Me.bscCodigo.BindearPropiedadEntidad = Nothing
        Me.bscCodigo.ColumnasAlineacion = Nothing
        Me.bscCodigo.ColumnasAncho = Nothing
        Me.bscCodigo.ColumnasFormato = Nothing
        Me.bscCodigo.ColumnasOcultas = Nothing
        Me.bscCodigo.ColumnasTitulos = Nothing
        Me.bscCodigo.Datos = Nothing
        Me.bscCodigo.FilaDevuelta = Nothing
        Me.bscCodigo.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigo.IsDecimal = False
        Me.bscCodigo.IsNumber = True
        Me.bscCodigo.IsPK = False
        Me.bscCodigo.IsRequired = False
        Me.bscCodigo.Key = ""
        Me.bscCodigo.LabelAsoc = Me.lblNroDocumento
        Me.bscCodigo.Location = New System.Drawing.Point(98, 86)
        Me.bscCodigo.MaxLengh = "32767"
        Me.bscCodigo.Name = "bscCodigo"
        Me.bscCodigo.Permitido = False
        Me.bscCodigo.Selecciono = False
        Me.bscCodigo.Size = New System.Drawing.Size(131, 23)
        Me.bscCodigo.TabIndex = 16
        Me.bscCodigo.Titulo = Nothing
        '
        'lblNroDocumento
        '
        Me.lblNroDocumento.AutoSize = True
        Me.lblNroDocumento.Location = New System.Drawing.Point(96, 72)
        Me.lblNroDocumento.Name = "lblNroDocumento"
        Me.lblNroDocumento.Size = New System.Drawing.Size(40, 13)
        Me.lblNroDocumento.TabIndex = 15
        Me.lblNroDocumento.Text = "Código"
        '
        'bscPropietario
        '
        Me.bscPropietario.AutoSize = True
        Me.bscPropietario.AyudaAncho = 608
        Me.bscPropietario.BindearPropiedadControl = Nothing
        Me.bscPropietario.BindearPropiedadEntidad = Nothing
        Me.bscPropietario.ColumnasAlineacion = Nothing
        Me.bscPropietario.ColumnasAncho = Nothing
        Me.bscPropietario.ColumnasFormato = Nothing
        Me.bscPropietario.ColumnasOcultas = Nothing
        Me.bscPropietario.ColumnasTitulos = Nothing
        Me.bscPropietario.Datos = Nothing
        Me.bscPropietario.FilaDevuelta = Nothing
        Me.bscPropietario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscPropietario.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPropietario.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPropietario.IsDecimal = False
        Me.bscPropietario.IsNumber = False
        Me.bscPropietario.IsPK = False
        Me.bscPropietario.IsRequired = False
        Me.bscPropietario.Key = ""
        Me.bscPropietario.LabelAsoc = Me.lblNombre
        Me.bscPropietario.Location = New System.Drawing.Point(235, 86)
        Me.bscPropietario.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPropietario.MaxLengh = "32767"
        Me.bscPropietario.Name = "bscPropietario"
        Me.bscPropietario.Permitido = False
        Me.bscPropietario.Selecciono = False
        Me.bscPropietario.Size = New System.Drawing.Size(286, 23)
        Me.bscPropietario.TabIndex = 18
        Me.bscPropietario.Titulo = Nothing
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(234, 72)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 17
        Me.lblNombre.Text = "Nombre"
        '
        'chkExpandAll
        '
        Me.chkExpandAll.Enabled = False
        Me.chkExpandAll.Location = New System.Drawing.Point(718, 93)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(104, 15)
        Me.chkExpandAll.TabIndex = 20
        Me.chkExpandAll.Text = "Expandir Grupos"
        '
        'chbIdInmueble
        '
        Me.chbIdInmueble.AutoSize = True
        Me.chbIdInmueble.BindearPropiedadControl = Nothing
        Me.chbIdInmueble.BindearPropiedadEntidad = Nothing
        Me.chbIdInmueble.ForeColorFocus = System.Drawing.Color.Red
        Me.chbIdInmueble.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbIdInmueble.IsPK = False
        Me.chbIdInmueble.IsRequired = False
        Me.chbIdInmueble.Key = Nothing
        Me.chbIdInmueble.LabelAsoc = Nothing
        Me.chbIdInmueble.Location = New System.Drawing.Point(387, 19)
        Me.chbIdInmueble.Name = "chbIdInmueble"
        Me.chbIdInmueble.Size = New System.Drawing.Size(47, 17)
        Me.chbIdInmueble.TabIndex = 5
        Me.chbIdInmueble.Text = "Lote"
        Me.chbIdInmueble.UseVisualStyleBackColor = True
        '
        'btnConsultar
        '
        Me.btnConsultar.Image = CType(resources.GetObject("btnConsultar.Image"), System.Drawing.Image)
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(718, 17)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 19
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'chbAdicional
        '
        Me.chbAdicional.AutoSize = True
        Me.chbAdicional.BindearPropiedadControl = Nothing
        Me.chbAdicional.BindearPropiedadEntidad = Nothing
        Me.chbAdicional.ForeColorFocus = System.Drawing.Color.Red
        Me.chbAdicional.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbAdicional.IsPK = False
        Me.chbAdicional.IsRequired = False
        Me.chbAdicional.Key = Nothing
        Me.chbAdicional.LabelAsoc = Nothing
        Me.chbAdicional.Location = New System.Drawing.Point(12, 48)
        Me.chbAdicional.Name = "chbAdicional"
        Me.chbAdicional.Size = New System.Drawing.Size(69, 17)
        Me.chbAdicional.TabIndex = 9
        Me.chbAdicional.Text = "Adicional"
        Me.chbAdicional.UseVisualStyleBackColor = True
        '
        'bscIdAdicional
        '
        Me.bscIdAdicional.AyudaAncho = 608
        Me.bscIdAdicional.BindearPropiedadControl = Nothing
        Me.bscIdAdicional.BindearPropiedadEntidad = Nothing
        Me.bscIdAdicional.ColumnasAlineacion = Nothing
        Me.bscIdAdicional.ColumnasAncho = Nothing
        Me.bscIdAdicional.ColumnasFormato = Nothing
        Me.bscIdAdicional.ColumnasOcultas = Nothing
        Me.bscIdAdicional.ColumnasTitulos = Nothing
        Me.bscIdAdicional.Datos = Nothing
        Me.bscIdAdicional.FilaDevuelta = Nothing
        Me.bscIdAdicional.ForeColorFocus = System.Drawing.Color.Red
        Me.bscIdAdicional.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscIdAdicional.IsDecimal = False
        Me.bscIdAdicional.IsNumber = False
        Me.bscIdAdicional.IsPK = False
        Me.bscIdAdicional.IsRequired = False
        Me.bscIdAdicional.Key = ""
        Me.bscIdAdicional.LabelAsoc = Nothing
        Me.bscIdAdicional.Location = New System.Drawing.Point(94, 46)
        Me.bscIdAdicional.MaxLengh = "32767"
        Me.bscIdAdicional.Name = "bscIdAdicional"
        Me.bscIdAdicional.Permitido = False
        Me.bscIdAdicional.Selecciono = False
        Me.bscIdAdicional.Size = New System.Drawing.Size(97, 20)
        Me.bscIdAdicional.TabIndex = 10
        Me.bscIdAdicional.Titulo = Nothing
        '
        'bscNombreAdicional
        '
        Me.bscNombreAdicional.AyudaAncho = 608
        Me.bscNombreAdicional.BindearPropiedadControl = Nothing
        Me.bscNombreAdicional.BindearPropiedadEntidad = Nothing
        Me.bscNombreAdicional.ColumnasAlineacion = Nothing
        Me.bscNombreAdicional.ColumnasAncho = Nothing
        Me.bscNombreAdicional.ColumnasFormato = Nothing
        Me.bscNombreAdicional.ColumnasOcultas = Nothing
        Me.bscNombreAdicional.ColumnasTitulos = Nothing
        Me.bscNombreAdicional.Datos = Nothing
        Me.bscNombreAdicional.FilaDevuelta = Nothing
        Me.bscNombreAdicional.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreAdicional.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreAdicional.IsDecimal = False
        Me.bscNombreAdicional.IsNumber = False
        Me.bscNombreAdicional.IsPK = False
        Me.bscNombreAdicional.IsRequired = False
        Me.bscNombreAdicional.Key = ""
        Me.bscNombreAdicional.LabelAsoc = Nothing
        Me.bscNombreAdicional.Location = New System.Drawing.Point(198, 46)
        Me.bscNombreAdicional.MaxLengh = "32767"
        Me.bscNombreAdicional.Name = "bscNombreAdicional"
        Me.bscNombreAdicional.Permitido = False
        Me.bscNombreAdicional.Selecciono = False
        Me.bscNombreAdicional.Size = New System.Drawing.Size(302, 20)
        Me.bscNombreAdicional.TabIndex = 11
        Me.bscNombreAdicional.Titulo = Nothing
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = Nothing
        Me.dtpHasta.BindearPropiedadEntidad = Nothing
        Me.dtpHasta.CustomFormat = "MM/yyyy"
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(272, 17)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(72, 20)
        Me.dtpHasta.TabIndex = 4
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Location = New System.Drawing.Point(232, 21)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 3
        Me.lblHasta.Text = "Hasta"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = Nothing
        Me.dtpDesde.BindearPropiedadEntidad = Nothing
        Me.dtpDesde.CustomFormat = "MM/yyyy"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(138, 17)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(72, 20)
        Me.dtpDesde.TabIndex = 2
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.Location = New System.Drawing.Point(94, 21)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 1
        Me.lblDesde.Text = "Desde"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.toolStripSeparator3, Me.tsddExportar, Me.ToolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(865, 29)
        Me.tstBarra.TabIndex = 6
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Image = CType(resources.GetObject("tsbImprimir.Image"), System.Drawing.Image)
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.ToolTipText = "Imprimir"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(63, 26)
        Me.tsddExportar.Text = "Exportar"
        '
        'tsmiAExcel
        '
        Me.tsmiAExcel.Image = CType(resources.GetObject("tsmiAExcel.Image"), System.Drawing.Image)
        Me.tsmiAExcel.Name = "tsmiAExcel"
        Me.tsmiAExcel.Size = New System.Drawing.Size(109, 22)
        Me.tsmiAExcel.Text = "a Excel"
        '
        'tsmiAPDF
        '
        Me.tsmiAPDF.Image = CType(resources.GetObject("tsmiAPDF.Image"), System.Drawing.Image)
        Me.tsmiAPDF.Name = "tsmiAPDF"
        Me.tsmiAPDF.Size = New System.Drawing.Size(109, 22)
        Me.tsmiAPDF.Text = "a PDF"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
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
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance1
        Appearance10.TextHAlignAsString = "Center"
        UltraGridColumn1.CellAppearance = Appearance10
        UltraGridColumn1.Format = "0000/00"
        UltraGridColumn1.Header.Caption = "Periodo"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 60
        Appearance11.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance11
        UltraGridColumn6.Header.Caption = "Lote"
        UltraGridColumn6.Header.VisiblePosition = 1
        UltraGridColumn6.Width = 50
        Appearance12.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance12
        UltraGridColumn7.Header.Caption = "Nro. Expensa"
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn7.Width = 80
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance2
        UltraGridColumn2.Format = "##,##0.00"
        UltraGridColumn2.Header.Caption = "Imp. Expensa"
        UltraGridColumn2.Header.VisiblePosition = 3
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.Width = 80
        UltraGridColumn3.Header.Caption = "T.Doc."
        UltraGridColumn3.Header.VisiblePosition = 4
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.Width = 40
        Appearance13.TextHAlignAsString = "Right"
        UltraGridColumn4.CellAppearance = Appearance13
        UltraGridColumn4.Header.Caption = "Nro. Doc."
        UltraGridColumn4.Header.VisiblePosition = 5
        UltraGridColumn4.Width = 100
        UltraGridColumn5.Header.Caption = "Nombre Propietario"
        UltraGridColumn5.Header.VisiblePosition = 6
        UltraGridColumn5.Width = 250
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance14
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn8.Width = 50
        UltraGridColumn9.Header.Caption = "Nombre Adicional"
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Width = 200
        Appearance15.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance15
        UltraGridColumn17.Format = "##,##0.00"
        UltraGridColumn17.Header.Caption = "Importe"
        UltraGridColumn17.Header.VisiblePosition = 9
        UltraGridColumn17.Width = 80
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn6, UltraGridColumn7, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn8, UltraGridColumn9, UltraGridColumn17})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance9
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar."
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.ugDetalle.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugDetalle.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance6
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance7
        Appearance18.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance8
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(12, 143)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(841, 437)
        Me.ugDetalle.TabIndex = 1
        '
        'UltraDataSource1
        '
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6, UltraDataColumn7, UltraDataColumn8, UltraDataColumn9, UltraDataColumn10, UltraDataColumn11, UltraDataColumn12, UltraDataColumn13, UltraDataColumn14, UltraDataColumn15, UltraDataColumn16, UltraDataColumn17, UltraDataColumn18, UltraDataColumn19, UltraDataColumn20, UltraDataColumn21, UltraDataColumn22, UltraDataColumn23, UltraDataColumn24, UltraDataColumn25, UltraDataColumn26, UltraDataColumn27})
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.BindearPropiedadControl = Nothing
        Me.txtTotal.BindearPropiedadEntidad = Nothing
        Me.txtTotal.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotal.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotal.Formato = ""
        Me.txtTotal.IsDecimal = False
        Me.txtTotal.IsNumber = False
        Me.txtTotal.IsPK = False
        Me.txtTotal.IsRequired = False
        Me.txtTotal.Key = ""
        Me.txtTotal.LabelAsoc = Nothing
        Me.txtTotal.Location = New System.Drawing.Point(769, 581)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(70, 20)
        Me.txtTotal.TabIndex = 5
        Me.txtTotal.Text = "0.00"
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(730, 601)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(34, 13)
        Me.lblTotal.TabIndex = 2
        Me.lblTotal.Text = "Total:"
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.DocumentName = "Informe de Adicionales de Expensas"
        Me.UltraGridPrintDocument1.Footer.TextCenter = ""
        Me.UltraGridPrintDocument1.Grid = Me.ugDetalle
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance32.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance32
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
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 603)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(865, 22)
        Me.stsStado.TabIndex = 7
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(786, 17)
        Me.tssInfo.Spring = True
        '
        'tspBarra
        '
        Me.tspBarra.Name = "tspBarra"
        Me.tspBarra.Size = New System.Drawing.Size(100, 16)
        Me.tspBarra.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarra.Visible = False
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistros.Text = "0 Registros"
        '
        'InfExpensasAdicionales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(865, 625)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbConsultar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InfExpensasAdicionales"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Adicionales de Expensas"
        Me.grbConsultar.ResumeLayout(False)
        Me.grbConsultar.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbConsultar As System.Windows.Forms.GroupBox
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Friend WithEvents bscIdAdicional As Brivitia.Controles.Buscador
    Friend WithEvents bscNombreAdicional As Brivitia.Controles.Buscador
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbAdicional As Brivitia.Controles.CheckBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents chbIdInmueble As Brivitia.Controles.CheckBox
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents txtTotal As Brivitia.Controles.TextBox
    Friend WithEvents lblTotal As Brivitia.Controles.Label
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents chbPropietario As Brivitia.Controles.CheckBox
    Friend WithEvents bscCodigo As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocumento As Brivitia.Controles.Label
    Friend WithEvents bscPropietario As Brivitia.Controles.Buscador
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents txtIdInmueble As Brivitia.Controles.TextBox
    Friend WithEvents lblPeriodo As Brivitia.Controles.Label
    Friend WithEvents txtIdExpensa As Brivitia.Controles.TextBox
    Friend WithEvents chbIdExpensa As Brivitia.Controles.CheckBox
    Friend WithEvents UltraDataSource2 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource3 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel

End Class
End Namespace
