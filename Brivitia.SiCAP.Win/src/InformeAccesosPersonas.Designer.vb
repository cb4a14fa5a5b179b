Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformeAccesosPersonas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformeAccesosPersonas))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroIngresoEgreso")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaIngreso")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocPersona")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocPersona")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePersona")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CaminandoIngreso")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PatenteVehiculoIngreso")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocResponsable")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocResponsable")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePersona1")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Celular")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telefono")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaEgreso")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CaminandoEgreso")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PatenteVehiculoEgreso")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Comentarios")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AccesoPermitido")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LogIngreso")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Color")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaUltimoIngreso")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VencimientoSeguro")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreMarcaVehiculo")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreModeloVehiculo")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdUsuario")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdPorteriaIngreso")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePorteriaIngreso")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoAcceso")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreTipoAcceso")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadPersonas")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdAreaComun")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreAreaComun")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdPorteriaEgreso")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombrePorteriaEgreso")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carga")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroRemito")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocEntrevistante")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocEntrevistante")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocAutorizante")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocAutorizante")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kilos")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreProveedor")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Fecha")
        Dim UltraDataColumn8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdTipoComprobante")
        Dim UltraDataColumn9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("TipoComprobante")
        Dim UltraDataColumn10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Letra")
        Dim UltraDataColumn11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CentroEmisor")
        Dim UltraDataColumn12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NumeroComprobante")
        Dim UltraDataColumn13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("TipoDocCliente")
        Dim UltraDataColumn14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NroDocCliente")
        Dim UltraDataColumn15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreCliente")
        Dim UltraDataColumn16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreCategoriaFiscal")
        Dim UltraDataColumn17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("FormaDePago")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IdProducto")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreProducto")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreMarca")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreRubro")
        Dim UltraDataColumn18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("NombreSubRubro")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cantidad")
        Dim UltraDataColumn19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrecioLista")
        Dim UltraDataColumn20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Precio")
        Dim UltraDataColumn21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DescuentoRecargoPorc")
        Dim UltraDataColumn22 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DescuentoRecargoPorc2")
        Dim UltraDataColumn23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("DescuentoRecargoPorcGral")
        Dim UltraDataColumn24 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("PrecioNeto")
        Dim UltraDataColumn25 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("AlicuotaImpuesto")
        Dim UltraDataColumn26 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteImpuesto")
        Dim UltraDataColumn27 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ImporteTotalNeto")
        Dim UltraDataColumn28 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Usuario")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.bscNroDocPropietario = New Brivitia.Controles.Buscador()
        Me.bscPropietarioNombre = New Brivitia.Controles.Buscador()
        Me.chbCaminandoIngreso = New Brivitia.Controles.CheckBox()
        Me.bscNroDocPersona = New Brivitia.Controles.Buscador()
        Me.bscPersonaNombre = New Brivitia.Controles.Buscador()
        Me.cmbTipoDocPersona = New Brivitia.Controles.ComboBox()
        Me.cmbTipoAcceso = New Brivitia.Controles.ComboBox()
        Me.cmbPorteria = New Brivitia.Controles.ComboBox()
        Me.txtMarcaVehiculo = New Brivitia.Controles.TextBox()
        Me.lblMarcaVehiculo = New Brivitia.Controles.Label()
        Me.txtModeloVehiculo = New Brivitia.Controles.TextBox()
        Me.lblModeloVehiculo = New Brivitia.Controles.Label()
        Me.chbPatente = New Brivitia.Controles.CheckBox()
        Me.bscPatente = New Brivitia.Controles.Buscador()
        Me.chbPropietario = New Brivitia.Controles.CheckBox()
        Me.chbTipoAcceso = New Brivitia.Controles.CheckBox()
        Me.lblNroDocumento = New Brivitia.Controles.Label()
        Me.lblTipoDocumento = New Brivitia.Controles.Label()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.chbVisitante = New Brivitia.Controles.CheckBox()
        Me.chbPorteria = New Brivitia.Controles.CheckBox()
        Me.chkMesCompleto = New Brivitia.Controles.CheckBox()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPreferencias = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.grbFiltros.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.stsStado.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grbFiltros
        '
        Me.grbFiltros.Controls.Add(Me.Label1)
        Me.grbFiltros.Controls.Add(Me.bscNroDocPropietario)
        Me.grbFiltros.Controls.Add(Me.bscPropietarioNombre)
        Me.grbFiltros.Controls.Add(Me.chbCaminandoIngreso)
        Me.grbFiltros.Controls.Add(Me.bscNroDocPersona)
        Me.grbFiltros.Controls.Add(Me.bscPersonaNombre)
        Me.grbFiltros.Controls.Add(Me.cmbTipoDocPersona)
        Me.grbFiltros.Controls.Add(Me.cmbTipoAcceso)
        Me.grbFiltros.Controls.Add(Me.cmbPorteria)
        Me.grbFiltros.Controls.Add(Me.txtMarcaVehiculo)
        Me.grbFiltros.Controls.Add(Me.lblMarcaVehiculo)
        Me.grbFiltros.Controls.Add(Me.txtModeloVehiculo)
        Me.grbFiltros.Controls.Add(Me.lblModeloVehiculo)
        Me.grbFiltros.Controls.Add(Me.chbPatente)
        Me.grbFiltros.Controls.Add(Me.bscPatente)
        Me.grbFiltros.Controls.Add(Me.chbPropietario)
        Me.grbFiltros.Controls.Add(Me.chbTipoAcceso)
        Me.grbFiltros.Controls.Add(Me.lblNroDocumento)
        Me.grbFiltros.Controls.Add(Me.lblTipoDocumento)
        Me.grbFiltros.Controls.Add(Me.lblNombre)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Controls.Add(Me.chbVisitante)
        Me.grbFiltros.Controls.Add(Me.chbPorteria)
        Me.grbFiltros.Controls.Add(Me.chkMesCompleto)
        Me.grbFiltros.Controls.Add(Me.dtpHasta)
        Me.grbFiltros.Controls.Add(Me.dtpDesde)
        Me.grbFiltros.Controls.Add(Me.lblHasta)
        Me.grbFiltros.Controls.Add(Me.lblDesde)
        Me.grbFiltros.Location = New System.Drawing.Point(6, 33)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(971, 119)
        Me.grbFiltros.TabIndex = 11
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(86, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "Código"
        '
        'bscNroDocPropietario
        '
        Me.bscNroDocPropietario.AyudaAncho = 608
        Me.bscNroDocPropietario.BindearPropiedadControl = "Text"
        Me.bscNroDocPropietario.BindearPropiedadEntidad = "PersonaResponsable.NroDocPersona"
        Me.bscNroDocPropietario.ColumnasAlineacion = Nothing
        Me.bscNroDocPropietario.ColumnasAncho = Nothing
        Me.bscNroDocPropietario.ColumnasFormato = Nothing
        Me.bscNroDocPropietario.ColumnasOcultas = Nothing
        Me.bscNroDocPropietario.ColumnasTitulos = Nothing
        Me.bscNroDocPropietario.Datos = Nothing
        Me.bscNroDocPropietario.Enabled = False
        Me.bscNroDocPropietario.FilaDevuelta = Nothing
        Me.bscNroDocPropietario.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocPropietario.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocPropietario.IsDecimal = False
        Me.bscNroDocPropietario.IsNumber = True
        Me.bscNroDocPropietario.IsPK = False
        Me.bscNroDocPropietario.IsRequired = False
        Me.bscNroDocPropietario.Key = ""
        Me.bscNroDocPropietario.LabelAsoc = Nothing
        Me.bscNroDocPropietario.Location = New System.Drawing.Point(132, 92)
        Me.bscNroDocPropietario.MaxLengh = "32767"
        Me.bscNroDocPropietario.Name = "bscNroDocPropietario"
        Me.bscNroDocPropietario.Permitido = True
        Me.bscNroDocPropietario.Selecciono = False
        Me.bscNroDocPropietario.Size = New System.Drawing.Size(160, 20)
        Me.bscNroDocPropietario.TabIndex = 96
        Me.bscNroDocPropietario.Titulo = Nothing
        '
        'bscPropietarioNombre
        '
        Me.bscPropietarioNombre.AyudaAncho = 608
        Me.bscPropietarioNombre.BindearPropiedadControl = "text"
        Me.bscPropietarioNombre.BindearPropiedadEntidad = "PersonaResponsable.NombrePersona"
        Me.bscPropietarioNombre.ColumnasAlineacion = Nothing
        Me.bscPropietarioNombre.ColumnasAncho = Nothing
        Me.bscPropietarioNombre.ColumnasFormato = Nothing
        Me.bscPropietarioNombre.ColumnasOcultas = Nothing
        Me.bscPropietarioNombre.ColumnasTitulos = Nothing
        Me.bscPropietarioNombre.Datos = Nothing
        Me.bscPropietarioNombre.Enabled = False
        Me.bscPropietarioNombre.FilaDevuelta = Nothing
        Me.bscPropietarioNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscPropietarioNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPropietarioNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPropietarioNombre.IsDecimal = False
        Me.bscPropietarioNombre.IsNumber = False
        Me.bscPropietarioNombre.IsPK = False
        Me.bscPropietarioNombre.IsRequired = False
        Me.bscPropietarioNombre.Key = ""
        Me.bscPropietarioNombre.LabelAsoc = Nothing
        Me.bscPropietarioNombre.Location = New System.Drawing.Point(299, 92)
        Me.bscPropietarioNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPropietarioNombre.MaxLengh = "32767"
        Me.bscPropietarioNombre.Name = "bscPropietarioNombre"
        Me.bscPropietarioNombre.Permitido = True
        Me.bscPropietarioNombre.Selecciono = False
        Me.bscPropietarioNombre.Size = New System.Drawing.Size(280, 20)
        Me.bscPropietarioNombre.TabIndex = 97
        Me.bscPropietarioNombre.Titulo = Nothing
        '
        'chbCaminandoIngreso
        '
        Me.chbCaminandoIngreso.AutoSize = True
        Me.chbCaminandoIngreso.BindearPropiedadControl = ""
        Me.chbCaminandoIngreso.BindearPropiedadEntidad = ""
        Me.chbCaminandoIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCaminandoIngreso.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCaminandoIngreso.IsPK = False
        Me.chbCaminandoIngreso.IsRequired = False
        Me.chbCaminandoIngreso.Key = Nothing
        Me.chbCaminandoIngreso.LabelAsoc = Nothing
        Me.chbCaminandoIngreso.Location = New System.Drawing.Point(592, 45)
        Me.chbCaminandoIngreso.Name = "chbCaminandoIngreso"
        Me.chbCaminandoIngreso.Size = New System.Drawing.Size(79, 17)
        Me.chbCaminandoIngreso.TabIndex = 94
        Me.chbCaminandoIngreso.Tag = "  Me.cmbTipoDoc.Enabled = Me.chbProveedor.Checked"
        Me.chbCaminandoIngreso.Text = "Caminando"
        Me.chbCaminandoIngreso.UseVisualStyleBackColor = True
        '
        'bscNroDocPersona
        '
        Me.bscNroDocPersona.AyudaAncho = 608
        Me.bscNroDocPersona.BindearPropiedadControl = "Text"
        Me.bscNroDocPersona.BindearPropiedadEntidad = "NroDocPersona"
        Me.bscNroDocPersona.ColumnasAlineacion = Nothing
        Me.bscNroDocPersona.ColumnasAncho = Nothing
        Me.bscNroDocPersona.ColumnasFormato = Nothing
        Me.bscNroDocPersona.ColumnasOcultas = Nothing
        Me.bscNroDocPersona.ColumnasTitulos = Nothing
        Me.bscNroDocPersona.Datos = Nothing
        Me.bscNroDocPersona.Enabled = False
        Me.bscNroDocPersona.FilaDevuelta = Nothing
        Me.bscNroDocPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocPersona.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocPersona.IsDecimal = False
        Me.bscNroDocPersona.IsNumber = True
        Me.bscNroDocPersona.IsPK = False
        Me.bscNroDocPersona.IsRequired = False
        Me.bscNroDocPersona.Key = ""
        Me.bscNroDocPersona.LabelAsoc = Nothing
        Me.bscNroDocPersona.Location = New System.Drawing.Point(176, 65)
        Me.bscNroDocPersona.MaxLengh = "32767"
        Me.bscNroDocPersona.Name = "bscNroDocPersona"
        Me.bscNroDocPersona.Permitido = True
        Me.bscNroDocPersona.Selecciono = True
        Me.bscNroDocPersona.Size = New System.Drawing.Size(116, 20)
        Me.bscNroDocPersona.TabIndex = 80
        Me.bscNroDocPersona.Titulo = Nothing
        '
        'bscPersonaNombre
        '
        Me.bscPersonaNombre.AyudaAncho = 608
        Me.bscPersonaNombre.BindearPropiedadControl = "Text"
        Me.bscPersonaNombre.BindearPropiedadEntidad = "NombrePersona"
        Me.bscPersonaNombre.ColumnasAlineacion = Nothing
        Me.bscPersonaNombre.ColumnasAncho = Nothing
        Me.bscPersonaNombre.ColumnasFormato = Nothing
        Me.bscPersonaNombre.ColumnasOcultas = Nothing
        Me.bscPersonaNombre.ColumnasTitulos = Nothing
        Me.bscPersonaNombre.Datos = Nothing
        Me.bscPersonaNombre.Enabled = False
        Me.bscPersonaNombre.FilaDevuelta = Nothing
        Me.bscPersonaNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscPersonaNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPersonaNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPersonaNombre.IsDecimal = False
        Me.bscPersonaNombre.IsNumber = False
        Me.bscPersonaNombre.IsPK = False
        Me.bscPersonaNombre.IsRequired = False
        Me.bscPersonaNombre.Key = ""
        Me.bscPersonaNombre.LabelAsoc = Nothing
        Me.bscPersonaNombre.Location = New System.Drawing.Point(299, 65)
        Me.bscPersonaNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPersonaNombre.MaxLengh = "32767"
        Me.bscPersonaNombre.Name = "bscPersonaNombre"
        Me.bscPersonaNombre.Permitido = True
        Me.bscPersonaNombre.Selecciono = False
        Me.bscPersonaNombre.Size = New System.Drawing.Size(280, 20)
        Me.bscPersonaNombre.TabIndex = 81
        Me.bscPersonaNombre.Titulo = Nothing
        '
        'cmbTipoDocPersona
        '
        Me.cmbTipoDocPersona.BindearPropiedadControl = ""
        Me.cmbTipoDocPersona.BindearPropiedadEntidad = ""
        Me.cmbTipoDocPersona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocPersona.Enabled = False
        Me.cmbTipoDocPersona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocPersona.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocPersona.FormattingEnabled = True
        Me.cmbTipoDocPersona.IsPK = False
        Me.cmbTipoDocPersona.IsRequired = False
        Me.cmbTipoDocPersona.Key = Nothing
        Me.cmbTipoDocPersona.LabelAsoc = Nothing
        Me.cmbTipoDocPersona.Location = New System.Drawing.Point(89, 65)
        Me.cmbTipoDocPersona.Name = "cmbTipoDocPersona"
        Me.cmbTipoDocPersona.Size = New System.Drawing.Size(81, 21)
        Me.cmbTipoDocPersona.TabIndex = 79
        Me.cmbTipoDocPersona.TabStop = False
        '
        'cmbTipoAcceso
        '
        Me.cmbTipoAcceso.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoAcceso.BindearPropiedadEntidad = "IdTipoAcceso"
        Me.cmbTipoAcceso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoAcceso.Enabled = False
        Me.cmbTipoAcceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoAcceso.FormattingEnabled = True
        Me.cmbTipoAcceso.IsPK = True
        Me.cmbTipoAcceso.IsRequired = True
        Me.cmbTipoAcceso.Key = Nothing
        Me.cmbTipoAcceso.LabelAsoc = Nothing
        Me.cmbTipoAcceso.Location = New System.Drawing.Point(685, 92)
        Me.cmbTipoAcceso.Name = "cmbTipoAcceso"
        Me.cmbTipoAcceso.Size = New System.Drawing.Size(141, 21)
        Me.cmbTipoAcceso.TabIndex = 72
        '
        'cmbPorteria
        '
        Me.cmbPorteria.BindearPropiedadControl = "SelectedValue"
        Me.cmbPorteria.BindearPropiedadEntidad = "IdPorteriaIngreso"
        Me.cmbPorteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPorteria.Enabled = False
        Me.cmbPorteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPorteria.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPorteria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPorteria.FormattingEnabled = True
        Me.cmbPorteria.IsPK = False
        Me.cmbPorteria.IsRequired = True
        Me.cmbPorteria.Key = Nothing
        Me.cmbPorteria.LabelAsoc = Nothing
        Me.cmbPorteria.Location = New System.Drawing.Point(685, 65)
        Me.cmbPorteria.Name = "cmbPorteria"
        Me.cmbPorteria.Size = New System.Drawing.Size(141, 21)
        Me.cmbPorteria.TabIndex = 71
        '
        'txtMarcaVehiculo
        '
        Me.txtMarcaVehiculo.BindearPropiedadControl = "text"
        Me.txtMarcaVehiculo.BindearPropiedadEntidad = "NombreMarcaVehiculo"
        Me.txtMarcaVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarcaVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMarcaVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMarcaVehiculo.Formato = ""
        Me.txtMarcaVehiculo.IsDecimal = False
        Me.txtMarcaVehiculo.IsNumber = False
        Me.txtMarcaVehiculo.IsPK = False
        Me.txtMarcaVehiculo.IsRequired = False
        Me.txtMarcaVehiculo.Key = ""
        Me.txtMarcaVehiculo.LabelAsoc = Me.lblMarcaVehiculo
        Me.txtMarcaVehiculo.Location = New System.Drawing.Point(731, 17)
        Me.txtMarcaVehiculo.Name = "txtMarcaVehiculo"
        Me.txtMarcaVehiculo.ReadOnly = True
        Me.txtMarcaVehiculo.Size = New System.Drawing.Size(138, 20)
        Me.txtMarcaVehiculo.TabIndex = 68
        Me.txtMarcaVehiculo.TabStop = False
        '
        'lblMarcaVehiculo
        '
        Me.lblMarcaVehiculo.AutoSize = True
        Me.lblMarcaVehiculo.LabelAsoc = Nothing
        Me.lblMarcaVehiculo.Location = New System.Drawing.Point(687, 20)
        Me.lblMarcaVehiculo.Name = "lblMarcaVehiculo"
        Me.lblMarcaVehiculo.Size = New System.Drawing.Size(37, 13)
        Me.lblMarcaVehiculo.TabIndex = 67
        Me.lblMarcaVehiculo.Text = "Marca"
        '
        'txtModeloVehiculo
        '
        Me.txtModeloVehiculo.BindearPropiedadControl = "text"
        Me.txtModeloVehiculo.BindearPropiedadEntidad = "NombreModeloVehiculo"
        Me.txtModeloVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtModeloVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtModeloVehiculo.Formato = ""
        Me.txtModeloVehiculo.IsDecimal = False
        Me.txtModeloVehiculo.IsNumber = False
        Me.txtModeloVehiculo.IsPK = False
        Me.txtModeloVehiculo.IsRequired = False
        Me.txtModeloVehiculo.Key = ""
        Me.txtModeloVehiculo.LabelAsoc = Me.lblModeloVehiculo
        Me.txtModeloVehiculo.Location = New System.Drawing.Point(731, 40)
        Me.txtModeloVehiculo.Name = "txtModeloVehiculo"
        Me.txtModeloVehiculo.ReadOnly = True
        Me.txtModeloVehiculo.Size = New System.Drawing.Size(138, 20)
        Me.txtModeloVehiculo.TabIndex = 70
        Me.txtModeloVehiculo.TabStop = False
        '
        'lblModeloVehiculo
        '
        Me.lblModeloVehiculo.AutoSize = True
        Me.lblModeloVehiculo.LabelAsoc = Nothing
        Me.lblModeloVehiculo.Location = New System.Drawing.Point(687, 43)
        Me.lblModeloVehiculo.Name = "lblModeloVehiculo"
        Me.lblModeloVehiculo.Size = New System.Drawing.Size(42, 13)
        Me.lblModeloVehiculo.TabIndex = 69
        Me.lblModeloVehiculo.Text = "Modelo"
        '
        'chbPatente
        '
        Me.chbPatente.AutoSize = True
        Me.chbPatente.BindearPropiedadControl = Nothing
        Me.chbPatente.BindearPropiedadEntidad = Nothing
        Me.chbPatente.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPatente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPatente.IsPK = False
        Me.chbPatente.IsRequired = False
        Me.chbPatente.Key = Nothing
        Me.chbPatente.LabelAsoc = Nothing
        Me.chbPatente.Location = New System.Drawing.Point(468, 23)
        Me.chbPatente.Name = "chbPatente"
        Me.chbPatente.Size = New System.Drawing.Size(63, 17)
        Me.chbPatente.TabIndex = 66
        Me.chbPatente.Text = "Patente"
        Me.chbPatente.UseVisualStyleBackColor = True
        '
        'bscPatente
        '
        Me.bscPatente.AyudaAncho = 608
        Me.bscPatente.BindearPropiedadControl = "Text"
        Me.bscPatente.BindearPropiedadEntidad = "PatenteVehiculo"
        Me.bscPatente.ColumnasAlineacion = Nothing
        Me.bscPatente.ColumnasAncho = Nothing
        Me.bscPatente.ColumnasFormato = Nothing
        Me.bscPatente.ColumnasOcultas = Nothing
        Me.bscPatente.ColumnasTitulos = Nothing
        Me.bscPatente.Datos = Nothing
        Me.bscPatente.Enabled = False
        Me.bscPatente.FilaDevuelta = Nothing
        Me.bscPatente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPatente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPatente.IsDecimal = False
        Me.bscPatente.IsNumber = False
        Me.bscPatente.IsPK = False
        Me.bscPatente.IsRequired = False
        Me.bscPatente.Key = ""
        Me.bscPatente.LabelAsoc = Nothing
        Me.bscPatente.Location = New System.Drawing.Point(536, 21)
        Me.bscPatente.MaxLengh = "32767"
        Me.bscPatente.Name = "bscPatente"
        Me.bscPatente.Permitido = True
        Me.bscPatente.Selecciono = False
        Me.bscPatente.Size = New System.Drawing.Size(116, 20)
        Me.bscPatente.TabIndex = 65
        Me.bscPatente.Titulo = Nothing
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
        Me.chbPropietario.Location = New System.Drawing.Point(13, 94)
        Me.chbPropietario.Name = "chbPropietario"
        Me.chbPropietario.Size = New System.Drawing.Size(76, 17)
        Me.chbPropietario.TabIndex = 63
        Me.chbPropietario.Text = "Propietario"
        Me.chbPropietario.UseVisualStyleBackColor = True
        '
        'chbTipoAcceso
        '
        Me.chbTipoAcceso.AutoSize = True
        Me.chbTipoAcceso.BindearPropiedadControl = Nothing
        Me.chbTipoAcceso.BindearPropiedadEntidad = Nothing
        Me.chbTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTipoAcceso.IsPK = False
        Me.chbTipoAcceso.IsRequired = False
        Me.chbTipoAcceso.Key = Nothing
        Me.chbTipoAcceso.LabelAsoc = Nothing
        Me.chbTipoAcceso.Location = New System.Drawing.Point(592, 94)
        Me.chbTipoAcceso.Name = "chbTipoAcceso"
        Me.chbTipoAcceso.Size = New System.Drawing.Size(86, 17)
        Me.chbTipoAcceso.TabIndex = 56
        Me.chbTipoAcceso.Text = "Tipo Acceso"
        Me.chbTipoAcceso.UseVisualStyleBackColor = True
        '
        'lblNroDocumento
        '
        Me.lblNroDocumento.AutoSize = True
        Me.lblNroDocumento.LabelAsoc = Nothing
        Me.lblNroDocumento.Location = New System.Drawing.Point(177, 47)
        Me.lblNroDocumento.Name = "lblNroDocumento"
        Me.lblNroDocumento.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDocumento.TabIndex = 50
        Me.lblNroDocumento.Text = "Nro. Documento"
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.AutoSize = True
        Me.lblTipoDocumento.LabelAsoc = Nothing
        Me.lblTipoDocumento.Location = New System.Drawing.Point(84, 47)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(86, 13)
        Me.lblTipoDocumento.TabIndex = 49
        Me.lblTipoDocumento.Text = "Tipo Documento"
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.LabelAsoc = Nothing
        Me.lblNombre.Location = New System.Drawing.Point(306, 47)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 48
        Me.lblNombre.Text = "Nombre"
        '
        'btnConsultar
        '
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(860, 65)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 43
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'chbVisitante
        '
        Me.chbVisitante.AutoSize = True
        Me.chbVisitante.BindearPropiedadControl = Nothing
        Me.chbVisitante.BindearPropiedadEntidad = Nothing
        Me.chbVisitante.ForeColorFocus = System.Drawing.Color.Red
        Me.chbVisitante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbVisitante.IsPK = False
        Me.chbVisitante.IsRequired = False
        Me.chbVisitante.Key = Nothing
        Me.chbVisitante.LabelAsoc = Nothing
        Me.chbVisitante.Location = New System.Drawing.Point(13, 67)
        Me.chbVisitante.Name = "chbVisitante"
        Me.chbVisitante.Size = New System.Drawing.Size(65, 17)
        Me.chbVisitante.TabIndex = 42
        Me.chbVisitante.Text = "Persona"
        Me.chbVisitante.UseVisualStyleBackColor = True
        '
        'chbPorteria
        '
        Me.chbPorteria.AutoSize = True
        Me.chbPorteria.BindearPropiedadControl = Nothing
        Me.chbPorteria.BindearPropiedadEntidad = Nothing
        Me.chbPorteria.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPorteria.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPorteria.IsPK = False
        Me.chbPorteria.IsRequired = False
        Me.chbPorteria.Key = Nothing
        Me.chbPorteria.LabelAsoc = Nothing
        Me.chbPorteria.Location = New System.Drawing.Point(592, 67)
        Me.chbPorteria.Name = "chbPorteria"
        Me.chbPorteria.Size = New System.Drawing.Size(62, 17)
        Me.chbPorteria.TabIndex = 41
        Me.chbPorteria.Text = "Porteria"
        Me.chbPorteria.UseVisualStyleBackColor = True
        '
        'chkMesCompleto
        '
        Me.chkMesCompleto.AutoSize = True
        Me.chkMesCompleto.BindearPropiedadControl = Nothing
        Me.chkMesCompleto.BindearPropiedadEntidad = Nothing
        Me.chkMesCompleto.ForeColorFocus = System.Drawing.Color.Red
        Me.chkMesCompleto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkMesCompleto.IsPK = False
        Me.chkMesCompleto.IsRequired = False
        Me.chkMesCompleto.Key = Nothing
        Me.chkMesCompleto.LabelAsoc = Nothing
        Me.chkMesCompleto.Location = New System.Drawing.Point(13, 23)
        Me.chkMesCompleto.Name = "chkMesCompleto"
        Me.chkMesCompleto.Size = New System.Drawing.Size(93, 17)
        Me.chkMesCompleto.TabIndex = 35
        Me.chkMesCompleto.Text = "Mes Completo"
        Me.chkMesCompleto.UseVisualStyleBackColor = True
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = Nothing
        Me.dtpHasta.BindearPropiedadEntidad = Nothing
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(324, 22)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(125, 20)
        Me.dtpHasta.TabIndex = 37
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.LabelAsoc = Nothing
        Me.lblHasta.Location = New System.Drawing.Point(286, 25)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 39
        Me.lblHasta.Text = "Hasta"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = Nothing
        Me.dtpDesde.BindearPropiedadEntidad = Nothing
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(154, 21)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(125, 20)
        Me.dtpDesde.TabIndex = 36
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.LabelAsoc = Nothing
        Me.lblDesde.Location = New System.Drawing.Point(113, 24)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 38
        Me.lblDesde.Text = "Desde"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripSeparator3, Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.tsddExportar, Me.ToolStripSeparator4, Me.tsbPreferencias, Me.ToolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(984, 29)
        Me.tstBarra.TabIndex = 12
        Me.tstBarra.Text = "toolStrip1"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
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
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(64, 26)
        Me.tsddExportar.Text = "Exportar"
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 29)
        '
        'tsbPreferencias
        '
        Me.tsbPreferencias.Image = CType(resources.GetObject("tsbPreferencias.Image"), System.Drawing.Image)
        Me.tsbPreferencias.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreferencias.Name = "tsbPreferencias"
        Me.tsbPreferencias.Size = New System.Drawing.Size(97, 26)
        Me.tsbPreferencias.Text = "&Preferencias"
        Me.tsbPreferencias.ToolTipText = "Selector de Columnas"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 540)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(984, 22)
        Me.stsStado.TabIndex = 13
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(905, 17)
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
        'ugDetalle
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Format = "dd/MM/yyyy HH:mm"
        UltraGridColumn2.Header.Caption = "Fecha Ingreso"
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Width = 106
        UltraGridColumn3.Header.VisiblePosition = 4
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.Header.VisiblePosition = 5
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.Caption = "Persona"
        UltraGridColumn5.Header.VisiblePosition = 6
        UltraGridColumn5.Width = 195
        UltraGridColumn6.Header.Caption = "Caminando I"
        UltraGridColumn6.Header.VisiblePosition = 8
        UltraGridColumn6.Width = 74
        UltraGridColumn17.Header.Caption = "Patente I"
        UltraGridColumn17.Header.VisiblePosition = 9
        UltraGridColumn17.Width = 69
        UltraGridColumn7.Header.VisiblePosition = 10
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 11
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.Caption = "Propietario"
        UltraGridColumn9.Header.VisiblePosition = 12
        UltraGridColumn9.Width = 195
        UltraGridColumn10.Header.VisiblePosition = 13
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.Header.VisiblePosition = 14
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Format = "dd/MM/yyyy HH:mm"
        UltraGridColumn12.Header.Caption = "Fecha Egreso"
        UltraGridColumn12.Header.VisiblePosition = 3
        UltraGridColumn12.Width = 106
        UltraGridColumn13.Header.Caption = "Caminando E"
        UltraGridColumn13.Header.VisiblePosition = 15
        UltraGridColumn13.Width = 79
        UltraGridColumn18.Header.Caption = "Patente E"
        UltraGridColumn18.Header.VisiblePosition = 16
        UltraGridColumn18.Width = 72
        UltraGridColumn14.Header.VisiblePosition = 17
        UltraGridColumn14.Width = 168
        UltraGridColumn15.Header.VisiblePosition = 18
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.Header.VisiblePosition = 40
        UltraGridColumn16.Hidden = True
        UltraGridColumn19.Header.VisiblePosition = 19
        UltraGridColumn19.Hidden = True
        UltraGridColumn20.Header.VisiblePosition = 20
        UltraGridColumn20.Hidden = True
        UltraGridColumn21.Header.VisiblePosition = 21
        UltraGridColumn21.Hidden = True
        UltraGridColumn22.Header.VisiblePosition = 22
        UltraGridColumn22.Hidden = True
        UltraGridColumn23.Header.VisiblePosition = 23
        UltraGridColumn23.Hidden = True
        UltraGridColumn24.Header.Caption = "Usuario"
        UltraGridColumn24.Header.VisiblePosition = 24
        UltraGridColumn24.Width = 74
        UltraGridColumn25.Header.VisiblePosition = 25
        UltraGridColumn25.Hidden = True
        UltraGridColumn26.Header.Caption = "Porteria Ingreso"
        UltraGridColumn26.Header.VisiblePosition = 1
        UltraGridColumn26.Width = 91
        UltraGridColumn27.Header.VisiblePosition = 26
        UltraGridColumn27.Hidden = True
        UltraGridColumn28.Header.Caption = "Tipo Acceso"
        UltraGridColumn28.Header.VisiblePosition = 7
        UltraGridColumn28.Width = 86
        UltraGridColumn29.Header.VisiblePosition = 27
        UltraGridColumn29.Hidden = True
        UltraGridColumn30.Header.VisiblePosition = 28
        UltraGridColumn30.Hidden = True
        UltraGridColumn31.Header.VisiblePosition = 29
        UltraGridColumn31.Hidden = True
        UltraGridColumn32.Header.VisiblePosition = 30
        UltraGridColumn32.Hidden = True
        UltraGridColumn33.Header.Caption = "Porteria E"
        UltraGridColumn33.Header.VisiblePosition = 31
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.Header.VisiblePosition = 32
        UltraGridColumn34.Hidden = True
        UltraGridColumn35.Header.VisiblePosition = 33
        UltraGridColumn35.Hidden = True
        UltraGridColumn36.Header.VisiblePosition = 34
        UltraGridColumn36.Hidden = True
        UltraGridColumn37.Header.VisiblePosition = 35
        UltraGridColumn37.Hidden = True
        UltraGridColumn38.Header.VisiblePosition = 36
        UltraGridColumn38.Hidden = True
        UltraGridColumn39.Header.VisiblePosition = 37
        UltraGridColumn39.Hidden = True
        UltraGridColumn40.Header.VisiblePosition = 38
        UltraGridColumn40.Hidden = True
        UltraGridColumn41.Header.VisiblePosition = 39
        UltraGridColumn41.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn17, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn18, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance11
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Location = New System.Drawing.Point(6, 158)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(971, 376)
        Me.ugDetalle.TabIndex = 14
        Me.ugDetalle.Text = "UltraGrid1"
        '
        'UltraDataSource1
        '
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn6, UltraDataColumn8, UltraDataColumn9, UltraDataColumn10, UltraDataColumn11, UltraDataColumn12, UltraDataColumn13, UltraDataColumn14, UltraDataColumn15, UltraDataColumn16, UltraDataColumn17, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn18, UltraDataColumn7, UltraDataColumn19, UltraDataColumn20, UltraDataColumn21, UltraDataColumn22, UltraDataColumn23, UltraDataColumn24, UltraDataColumn25, UltraDataColumn26, UltraDataColumn27, UltraDataColumn28})
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.DocumentName = "Informe"
        Me.UltraGridPrintDocument1.Footer.TextCenter = ""
        Me.UltraGridPrintDocument1.Grid = Me.ugDetalle
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance19.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance19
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
        Me.UltraPrintPreviewDialog1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'InformeAccesosPersonas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 562)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbFiltros)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InformeAccesosPersonas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Accesos por Personas"
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbPorteria As Brivitia.Controles.CheckBox
    Friend WithEvents chkMesCompleto As Brivitia.Controles.CheckBox
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Friend WithEvents chbVisitante As Brivitia.Controles.CheckBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents lblNroDocumento As Brivitia.Controles.Label
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents lblTipoDocumento As Brivitia.Controles.Label
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chbTipoAcceso As Brivitia.Controles.CheckBox
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bscPatente As Brivitia.Controles.Buscador
    Friend WithEvents chbPatente As Brivitia.Controles.CheckBox
    Friend WithEvents txtMarcaVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtModeloVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblModeloVehiculo As Brivitia.Controles.Label
    Friend WithEvents cmbPorteria As Brivitia.Controles.ComboBox
    Friend WithEvents cmbTipoAcceso As Brivitia.Controles.ComboBox
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsbPreferencias As System.Windows.Forms.ToolStripButton
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chbPropietario As Brivitia.Controles.CheckBox
    Friend WithEvents bscNroDocPersona As Brivitia.Controles.Buscador
    Friend WithEvents bscPersonaNombre As Brivitia.Controles.Buscador
    Friend WithEvents cmbTipoDocPersona As Brivitia.Controles.ComboBox
    Friend WithEvents chbCaminandoIngreso As Brivitia.Controles.CheckBox
    Friend WithEvents bscNroDocPropietario As Brivitia.Controles.Buscador
    Friend WithEvents bscPropietarioNombre As Brivitia.Controles.Buscador
    Friend WithEvents Label1 As Brivitia.Controles.Label

End Class
End Namespace
