Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformeResumenGestiones
    Inherits Brivitia.Dominios.Win.BaseForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformeResumenGestiones))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdLocalidad")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreLocalidad", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalRecaudado")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantidadBoletas")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carta1")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LlamadaSaliente")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LlamadaEntrante")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Administrativa")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PromesaPostal")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PromesaOnLine")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2B As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ControlCartas")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DenunciaVenta")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CorroborarPagos")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BusquedaTelefono")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EnvioEmail")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalCarta1")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carta2")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalCarta2")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carta3")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalCarta3")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3b As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Carta1B")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalCarta1B")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CartaLiqParcial")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalCartaLiqParcial")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GeneracionPromesaPostal")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GeneracionPromesaOnline")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalPromesaPostal")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalPromesaOnline")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.stsPie = New System.Windows.Forms.StatusStrip()
        Me.tssPie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.grbPendientes = New System.Windows.Forms.GroupBox()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.dtpFechaHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblGestion = New System.Windows.Forms.Label()
        Me.lblHasta = New System.Windows.Forms.Label()
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker()
        Me.lblDesde = New System.Windows.Forms.Label()
        Me.chbLocalidades = New System.Windows.Forms.CheckBox()
        Me.cmbLocalidades = New Brivitia.Controles.ComboBox()
        Me.chbUsuarios = New System.Windows.Forms.CheckBox()
        Me.cmbUsuarios = New Brivitia.Controles.ComboBox()
        Me.btnBuscar = New Brivitia.Controles.Button()
        Me.ugDatos = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.tstBarra.SuspendLayout()
        Me.stsPie.SuspendLayout()
        Me.grbPendientes.SuspendLayout()
        CType(Me.ugDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbImprimir, Me.tss3, Me.tsddExportar, Me.tss4, Me.tsbPreferencias, Me.tss5, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(916, 29)
        Me.tstBarra.TabIndex = 3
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
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(63, 26)
        Me.tsddExportar.Text = "E&xportar"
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
        'tss4
        '
        Me.tss4.Name = "tss4"
        Me.tss4.Size = New System.Drawing.Size(6, 29)
        '
        'tsbPreferencias
        '
        Me.tsbPreferencias.Image = CType(resources.GetObject("tsbPreferencias.Image"), System.Drawing.Image)
        Me.tsbPreferencias.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPreferencias.Name = "tsbPreferencias"
        Me.tsbPreferencias.Size = New System.Drawing.Size(97, 26)
        Me.tsbPreferencias.Text = "&Preferencias"
        '
        'tss5
        '
        Me.tss5.Name = "tss5"
        Me.tss5.Size = New System.Drawing.Size(6, 29)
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
        'stsPie
        '
        Me.stsPie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssPie, Me.tssTotal})
        Me.stsPie.Location = New System.Drawing.Point(0, 502)
        Me.stsPie.Name = "stsPie"
        Me.stsPie.Size = New System.Drawing.Size(916, 22)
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
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.chkExpandAll)
        Me.grbPendientes.Controls.Add(Me.dtpFechaHasta)
        Me.grbPendientes.Controls.Add(Me.lblGestion)
        Me.grbPendientes.Controls.Add(Me.lblHasta)
        Me.grbPendientes.Controls.Add(Me.dtpFechaDesde)
        Me.grbPendientes.Controls.Add(Me.lblDesde)
        Me.grbPendientes.Controls.Add(Me.chbLocalidades)
        Me.grbPendientes.Controls.Add(Me.cmbLocalidades)
        Me.grbPendientes.Controls.Add(Me.chbUsuarios)
        Me.grbPendientes.Controls.Add(Me.cmbUsuarios)
        Me.grbPendientes.Controls.Add(Me.btnBuscar)
        Me.grbPendientes.Location = New System.Drawing.Point(4, 33)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(904, 79)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'chkExpandAll
        '
        Me.chkExpandAll.Location = New System.Drawing.Point(769, 58)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(104, 15)
        Me.chkExpandAll.TabIndex = 62
        Me.chkExpandAll.Text = "Expandir Grupos"
        '
        'dtpFechaHasta
        '
        Me.dtpFechaHasta.BindearPropiedadControl = "Value"
        Me.dtpFechaHasta.BindearPropiedadEntidad = "FechaRealizado"
        Me.dtpFechaHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHasta.IsPK = True
        Me.dtpFechaHasta.IsRequired = False
        Me.dtpFechaHasta.Key = ""
        Me.dtpFechaHasta.LabelAsoc = Nothing
        Me.dtpFechaHasta.Location = New System.Drawing.Point(250, 26)
        Me.dtpFechaHasta.Name = "dtpFechaHasta"
        Me.dtpFechaHasta.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaHasta.TabIndex = 6
        '
        'lblGestion
        '
        Me.lblGestion.AutoSize = True
        Me.lblGestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGestion.Location = New System.Drawing.Point(10, 30)
        Me.lblGestion.Name = "lblGestion"
        Me.lblGestion.Size = New System.Drawing.Size(43, 13)
        Me.lblGestion.TabIndex = 2
        Me.lblGestion.Text = "Gestion"
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHasta.Location = New System.Drawing.Point(212, 30)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 5
        Me.lblHasta.Text = "Hasta"
        '
        'dtpFechaDesde
        '
        Me.dtpFechaDesde.BindearPropiedadControl = "Value"
        Me.dtpFechaDesde.BindearPropiedadEntidad = "FechaRealizado"
        Me.dtpFechaDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaDesde.IsPK = True
        Me.dtpFechaDesde.IsRequired = False
        Me.dtpFechaDesde.Key = ""
        Me.dtpFechaDesde.LabelAsoc = Nothing
        Me.dtpFechaDesde.Location = New System.Drawing.Point(102, 26)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaDesde.TabIndex = 4
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesde.Location = New System.Drawing.Point(60, 30)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 3
        Me.lblDesde.Text = "Desde"
        '
        'chbLocalidades
        '
        Me.chbLocalidades.AutoSize = True
        Me.chbLocalidades.Location = New System.Drawing.Point(360, 30)
        Me.chbLocalidades.Name = "chbLocalidades"
        Me.chbLocalidades.Size = New System.Drawing.Size(71, 17)
        Me.chbLocalidades.TabIndex = 7
        Me.chbLocalidades.Text = "Municipio"
        Me.chbLocalidades.UseVisualStyleBackColor = True
        '
        'cmbLocalidades
        '
        Me.cmbLocalidades.BindearPropiedadControl = Nothing
        Me.cmbLocalidades.BindearPropiedadEntidad = Nothing
        Me.cmbLocalidades.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocalidades.Enabled = False
        Me.cmbLocalidades.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbLocalidades.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbLocalidades.FormattingEnabled = True
        Me.cmbLocalidades.IsPK = False
        Me.cmbLocalidades.IsRequired = False
        Me.cmbLocalidades.Key = Nothing
        Me.cmbLocalidades.LabelAsoc = Nothing
        Me.cmbLocalidades.Location = New System.Drawing.Point(438, 26)
        Me.cmbLocalidades.Name = "cmbLocalidades"
        Me.cmbLocalidades.Size = New System.Drawing.Size(117, 21)
        Me.cmbLocalidades.TabIndex = 8
        '
        'chbUsuarios
        '
        Me.chbUsuarios.AutoSize = True
        Me.chbUsuarios.Location = New System.Drawing.Point(569, 30)
        Me.chbUsuarios.Name = "chbUsuarios"
        Me.chbUsuarios.Size = New System.Drawing.Size(62, 17)
        Me.chbUsuarios.TabIndex = 11
        Me.chbUsuarios.Text = "Usuario"
        Me.chbUsuarios.UseVisualStyleBackColor = True
        '
        'cmbUsuarios
        '
        Me.cmbUsuarios.BindearPropiedadControl = Nothing
        Me.cmbUsuarios.BindearPropiedadEntidad = Nothing
        Me.cmbUsuarios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUsuarios.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbUsuarios.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbUsuarios.FormattingEnabled = True
        Me.cmbUsuarios.IsPK = False
        Me.cmbUsuarios.IsRequired = False
        Me.cmbUsuarios.Key = Nothing
        Me.cmbUsuarios.LabelAsoc = Nothing
        Me.cmbUsuarios.Location = New System.Drawing.Point(637, 26)
        Me.cmbUsuarios.Name = "cmbUsuarios"
        Me.cmbUsuarios.Size = New System.Drawing.Size(106, 21)
        Me.cmbUsuarios.TabIndex = 12
        '
        'btnBuscar
        '
        Me.btnBuscar.Image = My.Resources.Resources.view
        Me.btnBuscar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar.Location = New System.Drawing.Point(769, 12)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(100, 45)
        Me.btnBuscar.TabIndex = 13
        Me.btnBuscar.Text = "&Buscar"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscar.UseVisualStyleBackColor = True
        '
        'ugDatos
        '
        Me.ugDatos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDatos.DisplayLayout.Appearance = Appearance7
        Me.ugDatos.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn9.Header.VisiblePosition = 0
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.Caption = "Localidad"
        UltraGridColumn10.Header.VisiblePosition = 1
        UltraGridColumn10.Width = 176
        Appearance1.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance1
        UltraGridColumn1.Format = "N2"
        UltraGridColumn1.Header.Caption = "Total Recaudado"
        UltraGridColumn1.Header.VisiblePosition = 2
        UltraGridColumn1.Width = 78
        Appearance8.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance8
        UltraGridColumn2.Format = ""
        UltraGridColumn2.Header.Caption = "Cantidad Boletas"
        UltraGridColumn2.Header.VisiblePosition = 3
        UltraGridColumn2.Width = 70
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance2
        UltraGridColumn6.Format = ""
        UltraGridColumn6.Header.Caption = "Envio Carta 1"
        UltraGridColumn6.Header.VisiblePosition = 4
        UltraGridColumn6.Width = 60
        Appearance15.TextHAlignAsString = "Right"
        UltraGridColumn11.CellAppearance = Appearance15
        UltraGridColumn11.Format = ""
        UltraGridColumn11.Header.Caption = "Llamadas Salientes"
        UltraGridColumn11.Header.VisiblePosition = 20
        UltraGridColumn11.Width = 70
        Appearance16.TextHAlignAsString = "Right"
        UltraGridColumn12.CellAppearance = Appearance16
        UltraGridColumn12.Format = ""
        UltraGridColumn12.Header.Caption = "Llamadas Entrantes"
        UltraGridColumn12.Header.VisiblePosition = 21
        UltraGridColumn12.Width = 70
        Appearance22.TextHAlignAsString = "Right"
        UltraGridColumn13.CellAppearance = Appearance22
        UltraGridColumn13.Format = ""
        UltraGridColumn13.Header.VisiblePosition = 22
        UltraGridColumn13.Width = 70
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance3
        UltraGridColumn7.Format = ""
        UltraGridColumn7.Header.Caption = "Envio Promesa Postal"
        UltraGridColumn7.Header.VisiblePosition = 12
        UltraGridColumn7.Width = 70
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance4
        UltraGridColumn8.Format = ""
        UltraGridColumn8.Header.Caption = "Envio Promesa On Line"
        UltraGridColumn8.Header.VisiblePosition = 14
        UltraGridColumn8.Width = 70
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn2B.CellAppearance = Appearance6
        UltraGridColumn2B.Format = ""
        UltraGridColumn2B.Header.Caption = "Control Cartas"
        UltraGridColumn2B.Header.VisiblePosition = 23
        UltraGridColumn2B.Width = 70
        Appearance23.TextHAlignAsString = "Right"
        UltraGridColumn14.CellAppearance = Appearance23
        UltraGridColumn14.Format = ""
        UltraGridColumn14.Header.Caption = "Denuncia Venta"
        UltraGridColumn14.Header.VisiblePosition = 24
        UltraGridColumn14.Width = 70
        Appearance24.TextHAlignAsString = "Right"
        UltraGridColumn15.CellAppearance = Appearance24
        UltraGridColumn15.Format = ""
        UltraGridColumn15.Header.Caption = "Corroborar Pagos"
        UltraGridColumn15.Header.VisiblePosition = 25
        UltraGridColumn15.Width = 70
        Appearance25.TextHAlignAsString = "Right"
        UltraGridColumn16.CellAppearance = Appearance25
        UltraGridColumn16.Format = ""
        UltraGridColumn16.Header.Caption = "Busqueda Telefono"
        UltraGridColumn16.Header.VisiblePosition = 26
        UltraGridColumn16.Width = 70
        Appearance26.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance26
        UltraGridColumn17.Format = ""
        UltraGridColumn17.Header.Caption = "Envio de Email"
        UltraGridColumn17.Header.VisiblePosition = 27
        UltraGridColumn17.Width = 70
        Appearance9.TextHAlignAsString = "Right"
        UltraGridColumn18.CellAppearance = Appearance9
        UltraGridColumn18.Format = "N2"
        UltraGridColumn18.Header.Caption = "Total Carta 1"
        UltraGridColumn18.Header.VisiblePosition = 5
        UltraGridColumn18.Width = 80
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn3.CellAppearance = Appearance10
        UltraGridColumn3.Format = ""
        UltraGridColumn3.Header.Caption = "Envio Carta 2"
        UltraGridColumn3.Header.VisiblePosition = 6
        UltraGridColumn3.Width = 60
        Appearance11.TextHAlignAsString = "Right"
        UltraGridColumn4.CellAppearance = Appearance11
        UltraGridColumn4.Format = "N2"
        UltraGridColumn4.Header.Caption = "Total Carta 2"
        UltraGridColumn4.Header.VisiblePosition = 7
        UltraGridColumn4.Width = 80
        Appearance12.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance12
        UltraGridColumn5.Format = ""
        UltraGridColumn5.Header.Caption = "Envio Carta 3"
        UltraGridColumn5.Header.VisiblePosition = 8
        UltraGridColumn5.Width = 60
        Appearance13.TextHAlignAsString = "Right"
        UltraGridColumn19.CellAppearance = Appearance13
        UltraGridColumn19.Format = "N2"
        UltraGridColumn19.Header.Caption = "Total Carta 3"
        UltraGridColumn19.Header.VisiblePosition = 9
        UltraGridColumn19.Width = 80
        Appearance19.TextHAlignAsString = "Right"
        UltraGridColumn3b.CellAppearance = Appearance19
        UltraGridColumn3b.Format = ""
        UltraGridColumn3b.Header.Caption = "Envio Carta 1B"
        UltraGridColumn3b.Header.VisiblePosition = 10
        UltraGridColumn3b.Width = 60
        Appearance20.TextHAlignAsString = "Right"
        UltraGridColumn20.CellAppearance = Appearance20
        UltraGridColumn20.Format = "N2"
        UltraGridColumn20.Header.Caption = "Total Carta 1B"
        UltraGridColumn20.Header.VisiblePosition = 11
        UltraGridColumn20.Width = 79
        Appearance27.TextHAlignAsString = "Right"
        UltraGridColumn21.CellAppearance = Appearance27
        UltraGridColumn21.Format = ""
        UltraGridColumn21.Header.Caption = "Carta Liq. Parcial"
        UltraGridColumn21.Header.VisiblePosition = 16
        UltraGridColumn21.Hidden = True
        UltraGridColumn21.Width = 70
        Appearance28.TextHAlignAsString = "Right"
        UltraGridColumn22.CellAppearance = Appearance28
        UltraGridColumn22.Format = "N2"
        UltraGridColumn22.Header.Caption = "Total Carta Liq. Parcial"
        UltraGridColumn22.Header.VisiblePosition = 17
        UltraGridColumn22.Hidden = True
        UltraGridColumn22.Width = 88
        Appearance29.TextHAlignAsString = "Right"
        UltraGridColumn23.CellAppearance = Appearance29
        UltraGridColumn23.Format = ""
        UltraGridColumn23.Header.Caption = "Generacion Promesa Postal"
        UltraGridColumn23.Header.VisiblePosition = 18
        UltraGridColumn23.Width = 73
        Appearance30.TextHAlignAsString = "Right"
        UltraGridColumn24.CellAppearance = Appearance30
        UltraGridColumn24.Format = ""
        UltraGridColumn24.Header.Caption = "Generacion Promesa Online"
        UltraGridColumn24.Header.VisiblePosition = 19
        UltraGridColumn24.Width = 73
        Appearance31.TextHAlignAsString = "Right"
        UltraGridColumn25.CellAppearance = Appearance31
        UltraGridColumn25.Format = "N2"
        UltraGridColumn25.Header.Caption = "Total Promesa Postal"
        UltraGridColumn25.Header.VisiblePosition = 13
        UltraGridColumn25.Width = 80
        Appearance32.TextHAlignAsString = "Right"
        UltraGridColumn26.CellAppearance = Appearance32
        UltraGridColumn26.Format = "N2"
        UltraGridColumn26.Header.Caption = "Total Promesa Online"
        UltraGridColumn26.Header.VisiblePosition = 15
        UltraGridColumn26.Width = 80
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn9, UltraGridColumn10, UltraGridColumn1, UltraGridColumn2, UltraGridColumn6, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn7, UltraGridColumn8, UltraGridColumn2B, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn19, UltraGridColumn3b, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26})
        Me.ugDatos.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugDatos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDatos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDatos.DisplayLayout.GroupByBox.Appearance = Appearance33
        Appearance34.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDatos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance34
        Me.ugDatos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDatos.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar."
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance35.BackColor2 = System.Drawing.SystemColors.Control
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDatos.DisplayLayout.GroupByBox.PromptAppearance = Appearance35
        Me.ugDatos.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDatos.DisplayLayout.MaxRowScrollRegions = 1
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDatos.DisplayLayout.Override.ActiveCellAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.SystemColors.Highlight
        Appearance37.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDatos.DisplayLayout.Override.ActiveRowAppearance = Appearance37
        Me.ugDatos.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDatos.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDatos.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Me.ugDatos.DisplayLayout.Override.CardAreaAppearance = Appearance38
        Appearance39.BorderColor = System.Drawing.Color.Silver
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDatos.DisplayLayout.Override.CellAppearance = Appearance39
        Me.ugDatos.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDatos.DisplayLayout.Override.CellPadding = 0
        Appearance40.BackColor = System.Drawing.SystemColors.Control
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDatos.DisplayLayout.Override.GroupByRowAppearance = Appearance40
        Appearance41.TextHAlignAsString = "Left"
        Me.ugDatos.DisplayLayout.Override.HeaderAppearance = Appearance41
        Me.ugDatos.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDatos.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Me.ugDatos.DisplayLayout.Override.RowAppearance = Appearance42
        Me.ugDatos.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDatos.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDatos.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugDatos.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDatos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance43
        Me.ugDatos.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDatos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ugDatos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDatos.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDatos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDatos.Location = New System.Drawing.Point(4, 118)
        Me.ugDatos.Name = "ugDatos"
        Me.ugDatos.Size = New System.Drawing.Size(904, 381)
        Me.ugDatos.TabIndex = 1
        Me.ugDatos.Text = "UltraGrid1"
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
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance44.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance44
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
        'InformeResumenGestiones
        '
        Me.AcceptButton = Me.btnBuscar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(916, 524)
        Me.Controls.Add(Me.ugDatos)
        Me.Controls.Add(Me.grbPendientes)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InformeResumenGestiones"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe Resumen de Gestiones"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.stsPie.ResumeLayout(False)
        Me.stsPie.PerformLayout()
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        CType(Me.ugDatos, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents cmbUsuarios As Brivitia.Controles.ComboBox
    Friend WithEvents btnBuscar As Brivitia.Controles.Button
    Friend WithEvents lblDesde As System.Windows.Forms.Label
    Friend WithEvents tssTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dtpFechaDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents chbUsuarios As System.Windows.Forms.CheckBox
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
    Friend WithEvents chbLocalidades As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLocalidades As Brivitia.Controles.ComboBox
    Friend WithEvents lblGestion As System.Windows.Forms.Label
    Friend WithEvents tss3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
End Class
End Namespace
