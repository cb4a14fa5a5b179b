<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerarLiquidacionDeCargos
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerarLiquidacionDeCargos))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGeneracion = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEliminarLiquidacion = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.grbFiltros = New System.Windows.Forms.GroupBox
        Me.rbLiquidado = New System.Windows.Forms.RadioButton
        Me.rbSinLiquidar = New System.Windows.Forms.RadioButton
        Me.chkExpandAll = New System.Windows.Forms.CheckBox
        Me.dtpPeriodo = New Brivitia.Controles.DateTimePicker
        Me.Label2 = New Brivitia.Controles.Label
        Me.btnConsultar = New Brivitia.Controles.Button
        Me.grbVer = New System.Windows.Forms.GroupBox
        Me.txtIva270 = New Brivitia.Controles.TextBox
        Me.txtNeto = New Brivitia.Controles.TextBox
        Me.txtNetoNoGravado = New Brivitia.Controles.TextBox
        Me.txtTotal = New Brivitia.Controles.TextBox
        Me.lblTotales = New Brivitia.Controles.Label
        Me.txtIva210 = New Brivitia.Controles.TextBox
        Me.txtIva105 = New Brivitia.Controles.TextBox
        Me.imgIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.ugCargos = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbcDetalle = New System.Windows.Forms.TabControl
        Me.tpResumen = New System.Windows.Forms.TabPage
        Me.tpDetalles = New System.Windows.Forms.TabPage
        Me.ugCargosDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tpObservaciones = New System.Windows.Forms.TabPage
        Me.ugObservaciones = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.stsStado = New System.Windows.Forms.StatusStrip
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel
        Me.toolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.tstBarra.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        CType(Me.ugCargos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcDetalle.SuspendLayout()
        Me.tpResumen.SuspendLayout()
        Me.tpDetalles.SuspendLayout()
        CType(Me.ugCargosDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpObservaciones.SuspendLayout()
        CType(Me.ugObservaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsStado.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.toolStripSeparator3, Me.tsbGeneracion, Me.ToolStripSeparator2, Me.tsbEliminarLiquidacion, Me.ToolStripSeparator1, Me.tsbImprimir, Me.ToolStripSeparator5, Me.tsddExportar, Me.ToolStripSeparator4, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(898, 31)
        Me.tstBarra.TabIndex = 23
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = CType(resources.GetObject("tsbRefrescar.Image"), System.Drawing.Image)
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(106, 28)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tsbGeneracion
        '
        Me.tsbGeneracion.Enabled = False
        Me.tsbGeneracion.ForeColor = System.Drawing.Color.ForestGreen
        Me.tsbGeneracion.Image = CType(resources.GetObject("tsbGeneracion.Image"), System.Drawing.Image)
        Me.tsbGeneracion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGeneracion.Name = "tsbGeneracion"
        Me.tsbGeneracion.Size = New System.Drawing.Size(176, 28)
        Me.tsbGeneracion.Text = "Generación de liquidación "
        Me.tsbGeneracion.ToolTipText = "Generación de Liquidación"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tsbEliminarLiquidacion
        '
        Me.tsbEliminarLiquidacion.Enabled = False
        Me.tsbEliminarLiquidacion.ForeColor = System.Drawing.Color.ForestGreen
        Me.tsbEliminarLiquidacion.Image = CType(resources.GetObject("tsbEliminarLiquidacion.Image"), System.Drawing.Image)
        Me.tsbEliminarLiquidacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarLiquidacion.Name = "tsbEliminarLiquidacion"
        Me.tsbEliminarLiquidacion.Size = New System.Drawing.Size(143, 28)
        Me.tsbEliminarLiquidacion.Text = "Eliminar Liquidación"
        Me.tsbEliminarLiquidacion.ToolTipText = "Generación de Liquidación"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Image = CType(resources.GetObject("tsbImprimir.Image"), System.Drawing.Image)
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(81, 28)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.ToolTipText = "Imprimir"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(63, 28)
        Me.tsddExportar.Text = "&Exportar"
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = CType(resources.GetObject("tsbSalir.Image"), System.Drawing.Image)
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(67, 28)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'grbFiltros
        '
        Me.grbFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbFiltros.Controls.Add(Me.rbLiquidado)
        Me.grbFiltros.Controls.Add(Me.rbSinLiquidar)
        Me.grbFiltros.Controls.Add(Me.chkExpandAll)
        Me.grbFiltros.Controls.Add(Me.dtpPeriodo)
        Me.grbFiltros.Controls.Add(Me.Label2)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Controls.Add(Me.grbVer)
        Me.grbFiltros.Location = New System.Drawing.Point(13, 31)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(871, 90)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        '
        'rbLiquidado
        '
        Me.rbLiquidado.AutoSize = True
        Me.rbLiquidado.Location = New System.Drawing.Point(257, 52)
        Me.rbLiquidado.Name = "rbLiquidado"
        Me.rbLiquidado.Size = New System.Drawing.Size(111, 17)
        Me.rbLiquidado.TabIndex = 4
        Me.rbLiquidado.Text = "Ultima Liquidacion"
        Me.rbLiquidado.UseVisualStyleBackColor = True
        '
        'rbSinLiquidar
        '
        Me.rbSinLiquidar.AutoSize = True
        Me.rbSinLiquidar.Checked = True
        Me.rbSinLiquidar.Location = New System.Drawing.Point(257, 29)
        Me.rbSinLiquidar.Name = "rbSinLiquidar"
        Me.rbSinLiquidar.Size = New System.Drawing.Size(80, 17)
        Me.rbSinLiquidar.TabIndex = 3
        Me.rbSinLiquidar.TabStop = True
        Me.rbSinLiquidar.Text = "Sin Liquidar"
        Me.rbSinLiquidar.UseVisualStyleBackColor = True
        '
        'chkExpandAll
        '
        Me.chkExpandAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkExpandAll.Enabled = False
        Me.chkExpandAll.Location = New System.Drawing.Point(651, 63)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(122, 16)
        Me.chkExpandAll.TabIndex = 6
        Me.chkExpandAll.Text = "Expandir Grupos"
        '
        'dtpPeriodo
        '
        Me.dtpPeriodo.BindearPropiedadControl = Nothing
        Me.dtpPeriodo.BindearPropiedadEntidad = Nothing
        Me.dtpPeriodo.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodo.CustomFormat = "MM/yyyy"
        Me.dtpPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodo.IsPK = False
        Me.dtpPeriodo.IsRequired = False
        Me.dtpPeriodo.Key = ""
        Me.dtpPeriodo.LabelAsoc = Me.Label2
        Me.dtpPeriodo.Location = New System.Drawing.Point(136, 39)
        Me.dtpPeriodo.Name = "dtpPeriodo"
        Me.dtpPeriodo.Size = New System.Drawing.Size(70, 20)
        Me.dtpPeriodo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(13, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Período de Liquidación"
        '
        'btnConsultar
        '
        Me.btnConsultar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConsultar.Image = CType(resources.GetObject("btnConsultar.Image"), System.Drawing.Image)
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(651, 14)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(94, 45)
        Me.btnConsultar.TabIndex = 5
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'grbVer
        '
        Me.grbVer.Location = New System.Drawing.Point(238, 12)
        Me.grbVer.Name = "grbVer"
        Me.grbVer.Size = New System.Drawing.Size(143, 70)
        Me.grbVer.TabIndex = 2
        Me.grbVer.TabStop = False
        Me.grbVer.Text = "Ver"
        '
        'txtIva270
        '
        Me.txtIva270.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIva270.BindearPropiedadControl = Nothing
        Me.txtIva270.BindearPropiedadEntidad = Nothing
        Me.txtIva270.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIva270.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIva270.Formato = "##0.00"
        Me.txtIva270.IsDecimal = True
        Me.txtIva270.IsNumber = True
        Me.txtIva270.IsPK = False
        Me.txtIva270.IsRequired = False
        Me.txtIva270.Key = ""
        Me.txtIva270.LabelAsoc = Nothing
        Me.txtIva270.Location = New System.Drawing.Point(969, 615)
        Me.txtIva270.Name = "txtIva270"
        Me.txtIva270.ReadOnly = True
        Me.txtIva270.Size = New System.Drawing.Size(55, 20)
        Me.txtIva270.TabIndex = 41
        Me.txtIva270.Text = "0.00"
        Me.txtIva270.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNeto
        '
        Me.txtNeto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNeto.BindearPropiedadControl = Nothing
        Me.txtNeto.BindearPropiedadEntidad = Nothing
        Me.txtNeto.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNeto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNeto.Formato = "##0.00"
        Me.txtNeto.IsDecimal = True
        Me.txtNeto.IsNumber = True
        Me.txtNeto.IsPK = False
        Me.txtNeto.IsRequired = False
        Me.txtNeto.Key = ""
        Me.txtNeto.LabelAsoc = Nothing
        Me.txtNeto.Location = New System.Drawing.Point(789, 615)
        Me.txtNeto.Name = "txtNeto"
        Me.txtNeto.ReadOnly = True
        Me.txtNeto.Size = New System.Drawing.Size(70, 20)
        Me.txtNeto.TabIndex = 40
        Me.txtNeto.Text = "0.00"
        Me.txtNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetoNoGravado
        '
        Me.txtNetoNoGravado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNetoNoGravado.BindearPropiedadControl = Nothing
        Me.txtNetoNoGravado.BindearPropiedadEntidad = Nothing
        Me.txtNetoNoGravado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNetoNoGravado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNetoNoGravado.Formato = "##0.00"
        Me.txtNetoNoGravado.IsDecimal = True
        Me.txtNetoNoGravado.IsNumber = True
        Me.txtNetoNoGravado.IsPK = False
        Me.txtNetoNoGravado.IsRequired = False
        Me.txtNetoNoGravado.Key = ""
        Me.txtNetoNoGravado.LabelAsoc = Nothing
        Me.txtNetoNoGravado.Location = New System.Drawing.Point(719, 615)
        Me.txtNetoNoGravado.Name = "txtNetoNoGravado"
        Me.txtNetoNoGravado.ReadOnly = True
        Me.txtNetoNoGravado.Size = New System.Drawing.Size(70, 20)
        Me.txtNetoNoGravado.TabIndex = 39
        Me.txtNetoNoGravado.Text = "0.00"
        Me.txtNetoNoGravado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.txtTotal.Location = New System.Drawing.Point(1024, 615)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(75, 20)
        Me.txtTotal.TabIndex = 38
        Me.txtTotal.Text = "0.00"
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotales
        '
        Me.lblTotales.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotales.AutoSize = True
        Me.lblTotales.Location = New System.Drawing.Point(669, 618)
        Me.lblTotales.Name = "lblTotales"
        Me.lblTotales.Size = New System.Drawing.Size(45, 13)
        Me.lblTotales.TabIndex = 37
        Me.lblTotales.Text = "Totales:"
        '
        'txtIva210
        '
        Me.txtIva210.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIva210.BindearPropiedadControl = Nothing
        Me.txtIva210.BindearPropiedadEntidad = Nothing
        Me.txtIva210.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIva210.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIva210.Formato = "##0.00"
        Me.txtIva210.IsDecimal = True
        Me.txtIva210.IsNumber = True
        Me.txtIva210.IsPK = False
        Me.txtIva210.IsRequired = False
        Me.txtIva210.Key = ""
        Me.txtIva210.LabelAsoc = Nothing
        Me.txtIva210.Location = New System.Drawing.Point(859, 615)
        Me.txtIva210.Name = "txtIva210"
        Me.txtIva210.ReadOnly = True
        Me.txtIva210.Size = New System.Drawing.Size(55, 20)
        Me.txtIva210.TabIndex = 36
        Me.txtIva210.Text = "0.00"
        Me.txtIva210.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIva105
        '
        Me.txtIva105.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIva105.BindearPropiedadControl = Nothing
        Me.txtIva105.BindearPropiedadEntidad = Nothing
        Me.txtIva105.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIva105.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIva105.Formato = "##0.00"
        Me.txtIva105.IsDecimal = True
        Me.txtIva105.IsNumber = True
        Me.txtIva105.IsPK = False
        Me.txtIva105.IsRequired = False
        Me.txtIva105.Key = ""
        Me.txtIva105.LabelAsoc = Nothing
        Me.txtIva105.Location = New System.Drawing.Point(914, 615)
        Me.txtIva105.Name = "txtIva105"
        Me.txtIva105.ReadOnly = True
        Me.txtIva105.Size = New System.Drawing.Size(55, 20)
        Me.txtIva105.TabIndex = 35
        Me.txtIva105.Text = "0.00"
        Me.txtIva105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'imgIconos
        '
        Me.imgIconos.ImageStream = CType(resources.GetObject("imgIconos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIconos.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIconos.Images.SetKeyName(0, "")
        '
        'ugCargos
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugCargos.DisplayLayout.Appearance = Appearance1
        Me.ugCargos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugCargos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ugCargos.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugCargos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugCargos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugCargos.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ugCargos.DisplayLayout.MaxColScrollRegions = 1
        Me.ugCargos.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugCargos.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugCargos.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ugCargos.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[True]
        Me.ugCargos.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugCargos.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ugCargos.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugCargos.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ugCargos.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugCargos.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugCargos.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.ugCargos.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ugCargos.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugCargos.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ugCargos.DisplayLayout.Override.RowAppearance = Appearance11
        Me.ugCargos.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugCargos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.ugCargos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugCargos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugCargos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugCargos.Location = New System.Drawing.Point(3, 3)
        Me.ugCargos.Name = "ugCargos"
        Me.ugCargos.Size = New System.Drawing.Size(884, 372)
        Me.ugCargos.TabIndex = 42
        Me.ugCargos.Text = "UltraGrid1"
        '
        'tbcDetalle
        '
        Me.tbcDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcDetalle.Controls.Add(Me.tpResumen)
        Me.tbcDetalle.Controls.Add(Me.tpDetalles)
        Me.tbcDetalle.Controls.Add(Me.tpObservaciones)
        Me.tbcDetalle.Location = New System.Drawing.Point(0, 127)
        Me.tbcDetalle.Name = "tbcDetalle"
        Me.tbcDetalle.SelectedIndex = 0
        Me.tbcDetalle.Size = New System.Drawing.Size(898, 404)
        Me.tbcDetalle.TabIndex = 43
        '
        'tpResumen
        '
        Me.tpResumen.Controls.Add(Me.ugCargos)
        Me.tpResumen.Location = New System.Drawing.Point(4, 22)
        Me.tpResumen.Name = "tpResumen"
        Me.tpResumen.Padding = New System.Windows.Forms.Padding(3)
        Me.tpResumen.Size = New System.Drawing.Size(890, 378)
        Me.tpResumen.TabIndex = 1
        Me.tpResumen.Text = "Resumen Cuotas"
        Me.tpResumen.UseVisualStyleBackColor = True
        '
        'tpDetalles
        '
        Me.tpDetalles.Controls.Add(Me.ugCargosDetalle)
        Me.tpDetalles.Location = New System.Drawing.Point(4, 22)
        Me.tpDetalles.Name = "tpDetalles"
        Me.tpDetalles.Size = New System.Drawing.Size(890, 378)
        Me.tpDetalles.TabIndex = 2
        Me.tpDetalles.Text = "Detalle Cuotas"
        Me.tpDetalles.UseVisualStyleBackColor = True
        '
        'ugCargosDetalle
        '
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugCargosDetalle.DisplayLayout.Appearance = Appearance13
        Me.ugCargosDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugCargosDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.ugCargosDetalle.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugCargosDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.ugCargosDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugCargosDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna para agrupar"
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugCargosDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.ugCargosDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugCargosDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugCargosDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugCargosDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.ugCargosDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugCargosDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.ugCargosDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugCargosDetalle.DisplayLayout.Override.CellAppearance = Appearance21
        Me.ugCargosDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugCargosDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.ugCargosDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance18
        Appearance22.TextHAlignAsString = "Left"
        Me.ugCargosDetalle.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.ugCargosDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.ugCargosDetalle.DisplayLayout.Override.RowAppearance = Appearance23
        Me.ugCargosDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugCargosDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.ugCargosDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugCargosDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugCargosDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugCargosDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugCargosDetalle.Location = New System.Drawing.Point(0, 0)
        Me.ugCargosDetalle.Name = "ugCargosDetalle"
        Me.ugCargosDetalle.Size = New System.Drawing.Size(890, 378)
        Me.ugCargosDetalle.TabIndex = 0
        Me.ugCargosDetalle.Text = "UltraGrid1"
        '
        'tpObservaciones
        '
        Me.tpObservaciones.Controls.Add(Me.ugObservaciones)
        Me.tpObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.tpObservaciones.Name = "tpObservaciones"
        Me.tpObservaciones.Size = New System.Drawing.Size(890, 378)
        Me.tpObservaciones.TabIndex = 3
        Me.tpObservaciones.Text = "Observaciones"
        Me.tpObservaciones.UseVisualStyleBackColor = True
        '
        'ugObservaciones
        '
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugObservaciones.DisplayLayout.Appearance = Appearance25
        Me.ugObservaciones.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugObservaciones.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.ugObservaciones.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugObservaciones.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.ugObservaciones.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugObservaciones.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.ugObservaciones.DisplayLayout.MaxColScrollRegions = 1
        Me.ugObservaciones.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugObservaciones.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugObservaciones.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.ugObservaciones.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[True]
        Me.ugObservaciones.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugObservaciones.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.ugObservaciones.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugObservaciones.DisplayLayout.Override.CellAppearance = Appearance32
        Me.ugObservaciones.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugObservaciones.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.ugObservaciones.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.ugObservaciones.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.ugObservaciones.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugObservaciones.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.ugObservaciones.DisplayLayout.Override.RowAppearance = Appearance35
        Me.ugObservaciones.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugObservaciones.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.ugObservaciones.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugObservaciones.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugObservaciones.Location = New System.Drawing.Point(0, 0)
        Me.ugObservaciones.Name = "ugObservaciones"
        Me.ugObservaciones.Size = New System.Drawing.Size(890, 378)
        Me.ugObservaciones.TabIndex = 43
        Me.ugObservaciones.Text = "UltraGrid1"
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
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGridPrintDocument1.Header.Appearance = Appearance37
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
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.toolStripProgressBar1, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 540)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(898, 22)
        Me.stsStado.TabIndex = 44
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(819, 17)
        Me.tssInfo.Spring = True
        '
        'toolStripProgressBar1
        '
        Me.toolStripProgressBar1.Name = "toolStripProgressBar1"
        Me.toolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.toolStripProgressBar1.Visible = False
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistros.Text = "0 Registros"
        '
        'GenerarLiquidacionDeCargos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(898, 562)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tbcDetalle)
        Me.Controls.Add(Me.txtIva270)
        Me.Controls.Add(Me.txtNeto)
        Me.Controls.Add(Me.txtNetoNoGravado)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.lblTotales)
        Me.Controls.Add(Me.txtIva210)
        Me.Controls.Add(Me.txtIva105)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "GenerarLiquidacionDeCargos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generación de Cuotas de Socios"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        CType(Me.ugCargos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcDetalle.ResumeLayout(False)
        Me.tpResumen.ResumeLayout(False)
        Me.tpDetalles.ResumeLayout(False)
        CType(Me.ugCargosDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpObservaciones.ResumeLayout(False)
        CType(Me.ugObservaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents txtIva270 As Brivitia.Controles.TextBox
    Friend WithEvents txtNeto As Brivitia.Controles.TextBox
    Friend WithEvents txtNetoNoGravado As Brivitia.Controles.TextBox
    Friend WithEvents txtTotal As Brivitia.Controles.TextBox
    Friend WithEvents lblTotales As Brivitia.Controles.Label
    Friend WithEvents txtIva210 As Brivitia.Controles.TextBox
    Friend WithEvents txtIva105 As Brivitia.Controles.TextBox
    Public WithEvents tsbGeneracion As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents imgIconos As System.Windows.Forms.ImageList
    Friend WithEvents dtpPeriodo As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbEliminarLiquidacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents rbLiquidado As System.Windows.Forms.RadioButton
    Friend WithEvents rbSinLiquidar As System.Windows.Forms.RadioButton
    Friend WithEvents grbVer As System.Windows.Forms.GroupBox
    Friend WithEvents ugCargos As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbcDetalle As System.Windows.Forms.TabControl
    Friend WithEvents tpResumen As System.Windows.Forms.TabPage
    Friend WithEvents tpDetalles As System.Windows.Forms.TabPage
    Friend WithEvents ugCargosDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tpObservaciones As System.Windows.Forms.TabPage
    Friend WithEvents ugObservaciones As Infragistics.Win.UltraWinGrid.UltraGrid
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents toolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
End Class
