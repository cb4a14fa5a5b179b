Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformeHoras
    Inherits Brivitia.SiCAP.Win.BaseForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformeHoras))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPreferencias = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.chkMesCompleto = New Brivitia.Controles.CheckBox()
        Me.cmbTipoAcceso = New Brivitia.Controles.ComboBox()
        Me.chbTipoAcceso = New Brivitia.Controles.CheckBox()
        Me.chbPersona = New Brivitia.Controles.CheckBox()
        Me.bscPersonaNombre = New Brivitia.Controles.Buscador()
        Me.lblTipoDocPropietario = New Brivitia.Controles.Label()
        Me.cmbTipoDocPersona = New Brivitia.Controles.ComboBox()
        Me.lblNroDocPropietario = New Brivitia.Controles.Label()
        Me.bscNroDocPersona = New Brivitia.Controles.Buscador()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.chbProveedor = New Brivitia.Controles.CheckBox()
        Me.bscCodigo = New Brivitia.Controles.Buscador()
        Me.lblNroDocumento = New Brivitia.Controles.Label()
        Me.bscProveedor = New Brivitia.Controles.Buscador()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocumento = New Brivitia.Controles.Label()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.UltraGridPrintDocument2 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.c = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.stsStado.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 544)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(752, 22)
        Me.stsStado.TabIndex = 37
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(673, 17)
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
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.ToolStripSeparator2, Me.tsddExportar, Me.ToolStripSeparator6, Me.tsbPreferencias, Me.ToolStripSeparator3, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(752, 29)
        Me.tstBarra.TabIndex = 38
        Me.tstBarra.Text = "toolStrip1"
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
        Me.tsbImprimir.Image = My.Resources.Resources.printer_32
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.ToolTipText = "Imprimir"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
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
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 29)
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 29)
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
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = "Value"
        Me.dtpHasta.BindearPropiedadEntidad = "FechaHasta"
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(307, 16)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(125, 20)
        Me.dtpHasta.TabIndex = 80
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.LabelAsoc = Nothing
        Me.lblDesde.Location = New System.Drawing.Point(130, 20)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(15, 13)
        Me.lblDesde.TabIndex = 77
        Me.lblDesde.Text = "D"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = "Value"
        Me.dtpDesde.BindearPropiedadEntidad = "FechaDesde"
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(150, 16)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(125, 20)
        Me.dtpDesde.TabIndex = 79
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.LabelAsoc = Nothing
        Me.lblHasta.Location = New System.Drawing.Point(286, 20)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(15, 13)
        Me.lblHasta.TabIndex = 78
        Me.lblHasta.Text = "H"
        '
        'grbFiltros
        '
        Me.grbFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbFiltros.Controls.Add(Me.chkMesCompleto)
        Me.grbFiltros.Controls.Add(Me.cmbTipoAcceso)
        Me.grbFiltros.Controls.Add(Me.chbTipoAcceso)
        Me.grbFiltros.Controls.Add(Me.chbPersona)
        Me.grbFiltros.Controls.Add(Me.bscPersonaNombre)
        Me.grbFiltros.Controls.Add(Me.lblTipoDocPropietario)
        Me.grbFiltros.Controls.Add(Me.cmbTipoDocPersona)
        Me.grbFiltros.Controls.Add(Me.lblNroDocPropietario)
        Me.grbFiltros.Controls.Add(Me.bscNroDocPersona)
        Me.grbFiltros.Controls.Add(Me.Label1)
        Me.grbFiltros.Controls.Add(Me.chbProveedor)
        Me.grbFiltros.Controls.Add(Me.bscCodigo)
        Me.grbFiltros.Controls.Add(Me.bscProveedor)
        Me.grbFiltros.Controls.Add(Me.lblNroDocumento)
        Me.grbFiltros.Controls.Add(Me.cmbTipoDoc)
        Me.grbFiltros.Controls.Add(Me.lblTipoDocumento)
        Me.grbFiltros.Controls.Add(Me.lblNombre)
        Me.grbFiltros.Controls.Add(Me.chkExpandAll)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Controls.Add(Me.dtpHasta)
        Me.grbFiltros.Controls.Add(Me.lblDesde)
        Me.grbFiltros.Controls.Add(Me.dtpDesde)
        Me.grbFiltros.Controls.Add(Me.lblHasta)
        Me.grbFiltros.Location = New System.Drawing.Point(12, 32)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(730, 129)
        Me.grbFiltros.TabIndex = 81
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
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
        Me.chkMesCompleto.Location = New System.Drawing.Point(24, 18)
        Me.chkMesCompleto.Name = "chkMesCompleto"
        Me.chkMesCompleto.Size = New System.Drawing.Size(93, 17)
        Me.chkMesCompleto.TabIndex = 120
        Me.chkMesCompleto.Text = "Mes Completo"
        Me.chkMesCompleto.UseVisualStyleBackColor = True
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
        Me.cmbTipoAcceso.Location = New System.Drawing.Point(555, 16)
        Me.cmbTipoAcceso.Name = "cmbTipoAcceso"
        Me.cmbTipoAcceso.Size = New System.Drawing.Size(141, 21)
        Me.cmbTipoAcceso.TabIndex = 119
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
        Me.chbTipoAcceso.Location = New System.Drawing.Point(462, 18)
        Me.chbTipoAcceso.Name = "chbTipoAcceso"
        Me.chbTipoAcceso.Size = New System.Drawing.Size(86, 17)
        Me.chbTipoAcceso.TabIndex = 118
        Me.chbTipoAcceso.Text = "Tipo Acceso"
        Me.chbTipoAcceso.UseVisualStyleBackColor = True
        '
        'chbPersona
        '
        Me.chbPersona.AutoSize = True
        Me.chbPersona.BindearPropiedadControl = Nothing
        Me.chbPersona.BindearPropiedadEntidad = Nothing
        Me.chbPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPersona.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPersona.IsPK = False
        Me.chbPersona.IsRequired = False
        Me.chbPersona.Key = Nothing
        Me.chbPersona.LabelAsoc = Nothing
        Me.chbPersona.Location = New System.Drawing.Point(24, 101)
        Me.chbPersona.Name = "chbPersona"
        Me.chbPersona.Size = New System.Drawing.Size(65, 17)
        Me.chbPersona.TabIndex = 117
        Me.chbPersona.Text = "Persona"
        Me.chbPersona.UseVisualStyleBackColor = True
        '
        'bscPersonaNombre
        '
        Me.bscPersonaNombre.AyudaAncho = 608
        Me.bscPersonaNombre.BindearPropiedadControl = ""
        Me.bscPersonaNombre.BindearPropiedadEntidad = ""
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
        Me.bscPersonaNombre.IsPK = True
        Me.bscPersonaNombre.IsRequired = False
        Me.bscPersonaNombre.Key = ""
        Me.bscPersonaNombre.LabelAsoc = Nothing
        Me.bscPersonaNombre.Location = New System.Drawing.Point(292, 100)
        Me.bscPersonaNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPersonaNombre.MaxLengh = "32767"
        Me.bscPersonaNombre.Name = "bscPersonaNombre"
        Me.bscPersonaNombre.Permitido = True
        Me.bscPersonaNombre.Selecciono = False
        Me.bscPersonaNombre.Size = New System.Drawing.Size(286, 20)
        Me.bscPersonaNombre.TabIndex = 115
        Me.bscPersonaNombre.Titulo = Nothing
        '
        'lblTipoDocPropietario
        '
        Me.lblTipoDocPropietario.AutoSize = True
        Me.lblTipoDocPropietario.LabelAsoc = Nothing
        Me.lblTipoDocPropietario.Location = New System.Drawing.Point(100, 85)
        Me.lblTipoDocPropietario.Name = "lblTipoDocPropietario"
        Me.lblTipoDocPropietario.Size = New System.Drawing.Size(51, 13)
        Me.lblTipoDocPropietario.TabIndex = 111
        Me.lblTipoDocPropietario.Text = "Tip. Doc."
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
        Me.cmbTipoDocPersona.IsPK = True
        Me.cmbTipoDocPersona.IsRequired = False
        Me.cmbTipoDocPersona.Key = Nothing
        Me.cmbTipoDocPersona.LabelAsoc = Me.lblTipoDocPropietario
        Me.cmbTipoDocPersona.Location = New System.Drawing.Point(103, 99)
        Me.cmbTipoDocPersona.Name = "cmbTipoDocPersona"
        Me.cmbTipoDocPersona.Size = New System.Drawing.Size(55, 21)
        Me.cmbTipoDocPersona.TabIndex = 112
        Me.cmbTipoDocPersona.TabStop = False
        '
        'lblNroDocPropietario
        '
        Me.lblNroDocPropietario.AutoSize = True
        Me.lblNroDocPropietario.LabelAsoc = Nothing
        Me.lblNroDocPropietario.Location = New System.Drawing.Point(157, 85)
        Me.lblNroDocPropietario.Name = "lblNroDocPropietario"
        Me.lblNroDocPropietario.Size = New System.Drawing.Size(53, 13)
        Me.lblNroDocPropietario.TabIndex = 113
        Me.lblNroDocPropietario.Text = "Nro. Doc."
        '
        'bscNroDocPersona
        '
        Me.bscNroDocPersona.AyudaAncho = 608
        Me.bscNroDocPersona.BindearPropiedadControl = ""
        Me.bscNroDocPersona.BindearPropiedadEntidad = ""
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
        Me.bscNroDocPersona.IsPK = True
        Me.bscNroDocPersona.IsRequired = False
        Me.bscNroDocPersona.Key = ""
        Me.bscNroDocPersona.LabelAsoc = Me.lblNroDocPropietario
        Me.bscNroDocPersona.Location = New System.Drawing.Point(160, 99)
        Me.bscNroDocPersona.MaxLengh = "32767"
        Me.bscNroDocPersona.Name = "bscNroDocPersona"
        Me.bscNroDocPersona.Permitido = True
        Me.bscNroDocPersona.Selecciono = False
        Me.bscNroDocPersona.Size = New System.Drawing.Size(131, 20)
        Me.bscNroDocPersona.TabIndex = 114
        Me.bscNroDocPersona.Titulo = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(289, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Nombre"
        '
        'chbProveedor
        '
        Me.chbProveedor.AutoSize = True
        Me.chbProveedor.BindearPropiedadControl = Nothing
        Me.chbProveedor.BindearPropiedadEntidad = Nothing
        Me.chbProveedor.ForeColorFocus = System.Drawing.Color.Red
        Me.chbProveedor.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbProveedor.IsPK = False
        Me.chbProveedor.IsRequired = False
        Me.chbProveedor.Key = Nothing
        Me.chbProveedor.LabelAsoc = Nothing
        Me.chbProveedor.Location = New System.Drawing.Point(24, 62)
        Me.chbProveedor.Name = "chbProveedor"
        Me.chbProveedor.Size = New System.Drawing.Size(75, 17)
        Me.chbProveedor.TabIndex = 110
        Me.chbProveedor.Text = "Proveedor"
        Me.chbProveedor.UseVisualStyleBackColor = True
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
        Me.bscCodigo.Enabled = False
        Me.bscCodigo.FilaDevuelta = Nothing
        Me.bscCodigo.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigo.IsDecimal = False
        Me.bscCodigo.IsNumber = True
        Me.bscCodigo.IsPK = False
        Me.bscCodigo.IsRequired = False
        Me.bscCodigo.Key = ""
        Me.bscCodigo.LabelAsoc = Me.lblNroDocumento
        Me.bscCodigo.Location = New System.Drawing.Point(160, 61)
        Me.bscCodigo.MaxLengh = "32767"
        Me.bscCodigo.Name = "bscCodigo"
        Me.bscCodigo.Permitido = True
        Me.bscCodigo.Selecciono = False
        Me.bscCodigo.Size = New System.Drawing.Size(131, 23)
        Me.bscCodigo.TabIndex = 105
        Me.bscCodigo.Titulo = Nothing
        '
        'lblNroDocumento
        '
        Me.lblNroDocumento.AutoSize = True
        Me.lblNroDocumento.LabelAsoc = Nothing
        Me.lblNroDocumento.Location = New System.Drawing.Point(157, 45)
        Me.lblNroDocumento.Name = "lblNroDocumento"
        Me.lblNroDocumento.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDocumento.TabIndex = 109
        Me.lblNroDocumento.Text = "Nro. Documento"
        '
        'bscProveedor
        '
        Me.bscProveedor.AutoSize = True
        Me.bscProveedor.AyudaAncho = 608
        Me.bscProveedor.BindearPropiedadControl = Nothing
        Me.bscProveedor.BindearPropiedadEntidad = Nothing
        Me.bscProveedor.ColumnasAlineacion = Nothing
        Me.bscProveedor.ColumnasAncho = Nothing
        Me.bscProveedor.ColumnasFormato = Nothing
        Me.bscProveedor.ColumnasOcultas = Nothing
        Me.bscProveedor.ColumnasTitulos = Nothing
        Me.bscProveedor.Datos = Nothing
        Me.bscProveedor.Enabled = False
        Me.bscProveedor.FilaDevuelta = Nothing
        Me.bscProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscProveedor.ForeColorFocus = System.Drawing.Color.Red
        Me.bscProveedor.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscProveedor.IsDecimal = False
        Me.bscProveedor.IsNumber = False
        Me.bscProveedor.IsPK = False
        Me.bscProveedor.IsRequired = False
        Me.bscProveedor.Key = ""
        Me.bscProveedor.LabelAsoc = Me.lblNombre
        Me.bscProveedor.Location = New System.Drawing.Point(292, 62)
        Me.bscProveedor.Margin = New System.Windows.Forms.Padding(4)
        Me.bscProveedor.MaxLengh = "32767"
        Me.bscProveedor.Name = "bscProveedor"
        Me.bscProveedor.Permitido = True
        Me.bscProveedor.Selecciono = False
        Me.bscProveedor.Size = New System.Drawing.Size(286, 23)
        Me.bscProveedor.TabIndex = 106
        Me.bscProveedor.Titulo = Nothing
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.LabelAsoc = Nothing
        Me.lblNombre.Location = New System.Drawing.Point(292, 45)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 107
        Me.lblNombre.Text = "Nombre"
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = Nothing
        Me.cmbTipoDoc.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.Enabled = False
        Me.cmbTipoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = False
        Me.cmbTipoDoc.IsRequired = False
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Me.lblTipoDocumento
        Me.cmbTipoDoc.Location = New System.Drawing.Point(102, 61)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(56, 21)
        Me.cmbTipoDoc.TabIndex = 104
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.AutoSize = True
        Me.lblTipoDocumento.LabelAsoc = Nothing
        Me.lblTipoDocumento.Location = New System.Drawing.Point(99, 45)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDocumento.TabIndex = 108
        Me.lblTipoDocumento.Text = "Tipo Doc."
        '
        'chkExpandAll
        '
        Me.chkExpandAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkExpandAll.AutoSize = True
        Me.chkExpandAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExpandAll.Location = New System.Drawing.Point(607, 110)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(91, 17)
        Me.chkExpandAll.TabIndex = 103
        Me.chkExpandAll.Text = "Expandir Filas"
        '
        'btnConsultar
        '
        Me.btnConsultar.Image = My.Resources.Resources.view1
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(607, 59)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 81
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance1
        Me.ugDetalle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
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
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar"
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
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
        Me.ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance13
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance24.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance24
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance26
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance25
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(12, 160)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(729, 377)
        Me.ugDetalle.TabIndex = 82
        Me.ugDetalle.Text = "UltraGrid1"
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.DocumentName = "Informe"
        Me.UltraGridPrintDocument1.Footer.TextCenter = ""
        Me.UltraGridPrintDocument1.Grid = Me.ugDetalle
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance27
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
        'UltraGridPrintDocument2
        '
        Me.UltraGridPrintDocument2.DocumentName = "Informe"
        Me.UltraGridPrintDocument2.Footer.TextCenter = ""
        Me.UltraGridPrintDocument2.Grid = Me.ugDetalle
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGridPrintDocument2.Header.Appearance = Appearance28
        Me.UltraGridPrintDocument2.Header.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        Me.UltraGridPrintDocument2.Header.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument2.Header.TextCenter = ""
        Me.UltraGridPrintDocument2.Page.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument2.Page.Margins.Bottom = 2
        Me.UltraGridPrintDocument2.Page.Margins.Left = 2
        Me.UltraGridPrintDocument2.Page.Margins.Right = 2
        Me.UltraGridPrintDocument2.Page.Margins.Top = 2
        Me.UltraGridPrintDocument2.PageBody.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument2.PageBody.Margins.Bottom = 2
        Me.UltraGridPrintDocument2.PageBody.Margins.Left = 2
        Me.UltraGridPrintDocument2.PageBody.Margins.Right = 2
        Me.UltraGridPrintDocument2.PageBody.Margins.Top = 2
        '
        'c
        '
        Me.c.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.c.Document = Me.UltraGridPrintDocument1
        Me.c.Name = "UltraPrintPreviewDialog1"
        '
        'InformeHoras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 566)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.stsStado)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InformeHoras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Horas de Personas - Detallado"
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents UltraGridPrintDocument2 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents c As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents chbProveedor As Brivitia.Controles.CheckBox
    Friend WithEvents bscCodigo As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocumento As Brivitia.Controles.Label
    Friend WithEvents bscProveedor As Brivitia.Controles.Buscador
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocumento As Brivitia.Controles.Label
    Friend WithEvents chbPersona As Brivitia.Controles.CheckBox
    Friend WithEvents bscPersonaNombre As Brivitia.Controles.Buscador
    Friend WithEvents lblTipoDocPropietario As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDocPersona As Brivitia.Controles.ComboBox
    Friend WithEvents lblNroDocPropietario As Brivitia.Controles.Label
    Friend WithEvents bscNroDocPersona As Brivitia.Controles.Buscador
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents cmbTipoAcceso As Brivitia.Controles.ComboBox
    Friend WithEvents chbTipoAcceso As Brivitia.Controles.CheckBox
    Friend WithEvents chkMesCompleto As Brivitia.Controles.CheckBox
    Public WithEvents tsbPreferencias As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
End Class
End Namespace
