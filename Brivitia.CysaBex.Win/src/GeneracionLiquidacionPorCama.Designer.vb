<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GeneracionLiquidacionPorCama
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GeneracionLiquidacionPorCama))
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdRubroConcepto")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rubro", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, True)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdConcepto")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Concepto", -1, Nothing, 1, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, True)
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdProveedor")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Proveedor")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Importe")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteDistribuido")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGeneracion = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEliminarLiquidacion = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.grbFiltros = New System.Windows.Forms.GroupBox
        Me.rbLiquidado = New System.Windows.Forms.RadioButton
        Me.rbSinLiquidar = New System.Windows.Forms.RadioButton
        Me.chkExpandAll = New System.Windows.Forms.CheckBox
        Me.dtpPeriodo = New Brivitia.Controles.DateTimePicker
        Me.Label2 = New Brivitia.Controles.Label
        Me.btnConsultar = New Brivitia.Controles.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtIva270 = New Brivitia.Controles.TextBox
        Me.txtNeto = New Brivitia.Controles.TextBox
        Me.txtNetoNoGravado = New Brivitia.Controles.TextBox
        Me.txtTotal = New Brivitia.Controles.TextBox
        Me.lblTotales = New Brivitia.Controles.Label
        Me.txtIva210 = New Brivitia.Controles.TextBox
        Me.txtIva105 = New Brivitia.Controles.TextBox
        Me.imgIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.ugDetalleClientes = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpEgresos = New System.Windows.Forms.TabPage
        Me.ugDetalleProveedores = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tpCargos = New System.Windows.Forms.TabPage
        Me.tpDetalle = New System.Windows.Forms.TabPage
        Me.ugDetalleCamas = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tstBarra.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        CType(Me.ugDetalleClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tpEgresos.SuspendLayout()
        CType(Me.ugDetalleProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpCargos.SuspendLayout()
        Me.tpDetalle.SuspendLayout()
        CType(Me.ugDetalleCamas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.toolStripSeparator3, Me.tsbGeneracion, Me.ToolStripSeparator2, Me.tsbEliminarLiquidacion, Me.ToolStripSeparator1, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(689, 31)
        Me.tstBarra.TabIndex = 23
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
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
        Me.tsbGeneracion.Image = My.Resources.Resources.windows_config_48
        Me.tsbGeneracion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGeneracion.Name = "tsbGeneracion"
        Me.tsbGeneracion.Size = New System.Drawing.Size(176, 28)
        Me.tsbGeneracion.Text = "Generación de Liquidación"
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
        Me.tsbEliminarLiquidacion.Image = My.Resources.Resources.delete_32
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
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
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
        Me.grbFiltros.Controls.Add(Me.GroupBox1)
        Me.grbFiltros.Location = New System.Drawing.Point(13, 31)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(662, 90)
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
        Me.chkExpandAll.Enabled = False
        Me.chkExpandAll.Location = New System.Drawing.Point(526, 41)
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
        Me.Label2.LabelAsoc = Nothing
        Me.Label2.Location = New System.Drawing.Point(13, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Período de Liquidación"
        '
        'btnConsultar
        '
        Me.btnConsultar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(411, 27)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(94, 45)
        Me.btnConsultar.TabIndex = 5
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(238, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(143, 67)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ver"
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
        Me.txtIva270.Location = New System.Drawing.Point(760, 554)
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
        Me.txtNeto.Location = New System.Drawing.Point(580, 554)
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
        Me.txtNetoNoGravado.Location = New System.Drawing.Point(510, 554)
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
        Me.txtTotal.Location = New System.Drawing.Point(815, 554)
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
        Me.lblTotales.LabelAsoc = Nothing
        Me.lblTotales.Location = New System.Drawing.Point(460, 557)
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
        Me.txtIva210.Location = New System.Drawing.Point(650, 554)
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
        Me.txtIva105.Location = New System.Drawing.Point(705, 554)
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
        'ugDetalleClientes
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalleClientes.DisplayLayout.Appearance = Appearance1
        Me.ugDetalleClientes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalleClientes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalleClientes.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalleClientes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugDetalleClientes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalleClientes.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ugDetalleClientes.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalleClientes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalleClientes.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalleClientes.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ugDetalleClientes.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.ugDetalleClientes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalleClientes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalleClientes.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalleClientes.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ugDetalleClientes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalleClientes.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalleClientes.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.ugDetalleClientes.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ugDetalleClientes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalleClientes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalleClientes.DisplayLayout.Override.RowAppearance = Appearance11
        Me.ugDetalleClientes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalleClientes.DisplayLayout.Override.SummaryDisplayArea = CType((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalleClientes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.ugDetalleClientes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalleClientes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalleClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugDetalleClientes.Location = New System.Drawing.Point(3, 3)
        Me.ugDetalleClientes.Name = "ugDetalleClientes"
        Me.ugDetalleClientes.Size = New System.Drawing.Size(675, 342)
        Me.ugDetalleClientes.TabIndex = 42
        Me.ugDetalleClientes.Text = "UltraGrid1"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpEgresos)
        Me.TabControl1.Controls.Add(Me.tpCargos)
        Me.TabControl1.Controls.Add(Me.tpDetalle)
        Me.TabControl1.Location = New System.Drawing.Point(0, 127)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(689, 374)
        Me.TabControl1.TabIndex = 43
        '
        'tpEgresos
        '
        Me.tpEgresos.BackColor = System.Drawing.SystemColors.Control
        Me.tpEgresos.Controls.Add(Me.ugDetalleProveedores)
        Me.tpEgresos.Location = New System.Drawing.Point(4, 22)
        Me.tpEgresos.Name = "tpEgresos"
        Me.tpEgresos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEgresos.Size = New System.Drawing.Size(681, 348)
        Me.tpEgresos.TabIndex = 0
        Me.tpEgresos.Text = "Egresos totales"
        '
        'ugDetalleProveedores
        '
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalleProveedores.DisplayLayout.Appearance = Appearance13
        Me.ugDetalleProveedores.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridColumn4.Width = 264
        UltraGridColumn5.Header.VisiblePosition = 7
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.VisiblePosition = 4
        UltraGridColumn6.Width = 286
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance14
        UltraGridColumn7.Format = "N2"
        UltraGridColumn7.Header.VisiblePosition = 5
        UltraGridColumn7.Width = 169
        Appearance15.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance15
        UltraGridColumn8.Format = "N2"
        UltraGridColumn8.Header.Caption = "Distribuido"
        UltraGridColumn8.Header.VisiblePosition = 6
        UltraGridColumn8.Width = 169
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8})
        Me.ugDetalleProveedores.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalleProveedores.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalleProveedores.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalleProveedores.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalleProveedores.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.ugDetalleProveedores.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalleProveedores.DisplayLayout.GroupByBox.Hidden = True
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalleProveedores.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.ugDetalleProveedores.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalleProveedores.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalleProveedores.DisplayLayout.Override.ActiveCellAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Highlight
        Appearance20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalleProveedores.DisplayLayout.Override.ActiveRowAppearance = Appearance20
        Me.ugDetalleProveedores.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugDetalleProveedores.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.ugDetalleProveedores.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.ugDetalleProveedores.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalleProveedores.DisplayLayout.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalleProveedores.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.ugDetalleProveedores.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalleProveedores.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalleProveedores.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalleProveedores.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalleProveedores.DisplayLayout.Override.CellAppearance = Appearance22
        Me.ugDetalleProveedores.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugDetalleProveedores.DisplayLayout.Override.CellPadding = 0
        Appearance23.BackColor = System.Drawing.Color.Tomato
        Appearance23.BackColor2 = System.Drawing.SystemColors.ButtonFace
        Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalleProveedores.DisplayLayout.Override.GroupByRowAppearance = Appearance23
        Me.ugDetalleProveedores.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance24.TextHAlignAsString = "Left"
        Me.ugDetalleProveedores.DisplayLayout.Override.HeaderAppearance = Appearance24
        Me.ugDetalleProveedores.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalleProveedores.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalleProveedores.DisplayLayout.Override.RowAppearance = Appearance25
        Me.ugDetalleProveedores.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalleProveedores.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalleProveedores.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalleProveedores.DisplayLayout.Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalleProveedores.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.ugDetalleProveedores.DisplayLayout.Override.SummaryDisplayArea = CType(((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.TopFixed Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows) _
                    Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.RootRowsFootersOnly), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance26.BackColor = System.Drawing.Color.LimeGreen
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugDetalleProveedores.DisplayLayout.Override.SummaryValueAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalleProveedores.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.ugDetalleProveedores.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalleProveedores.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalleProveedores.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControlOnLastCell
        Me.ugDetalleProveedores.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalleProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugDetalleProveedores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalleProveedores.Location = New System.Drawing.Point(3, 3)
        Me.ugDetalleProveedores.Name = "ugDetalleProveedores"
        Me.ugDetalleProveedores.Size = New System.Drawing.Size(675, 342)
        Me.ugDetalleProveedores.TabIndex = 43
        '
        'tpCargos
        '
        Me.tpCargos.BackColor = System.Drawing.SystemColors.Control
        Me.tpCargos.Controls.Add(Me.ugDetalleClientes)
        Me.tpCargos.Location = New System.Drawing.Point(4, 22)
        Me.tpCargos.Name = "tpCargos"
        Me.tpCargos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCargos.Size = New System.Drawing.Size(681, 348)
        Me.tpCargos.TabIndex = 1
        Me.tpCargos.Text = "Cargos a realizar"
        '
        'tpDetalle
        '
        Me.tpDetalle.BackColor = System.Drawing.SystemColors.Control
        Me.tpDetalle.Controls.Add(Me.ugDetalleCamas)
        Me.tpDetalle.Location = New System.Drawing.Point(4, 22)
        Me.tpDetalle.Name = "tpDetalle"
        Me.tpDetalle.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDetalle.Size = New System.Drawing.Size(681, 348)
        Me.tpDetalle.TabIndex = 2
        Me.tpDetalle.Text = "Detalle de Cargos a realizar"
        '
        'ugDetalleCamas
        '
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalleCamas.DisplayLayout.Appearance = Appearance28
        Me.ugDetalleCamas.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalleCamas.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalleCamas.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalleCamas.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.ugDetalleCamas.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalleCamas.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.ugDetalleCamas.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalleCamas.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalleCamas.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalleCamas.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.ugDetalleCamas.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.ugDetalleCamas.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalleCamas.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalleCamas.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalleCamas.DisplayLayout.Override.CellAppearance = Appearance35
        Me.ugDetalleCamas.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalleCamas.DisplayLayout.Override.CellPadding = 0
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalleCamas.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        Appearance37.TextHAlignAsString = "Left"
        Me.ugDetalleCamas.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.ugDetalleCamas.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalleCamas.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalleCamas.DisplayLayout.Override.RowAppearance = Appearance38
        Me.ugDetalleCamas.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalleCamas.DisplayLayout.Override.SummaryDisplayArea = CType((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalleCamas.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.ugDetalleCamas.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalleCamas.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalleCamas.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalleCamas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugDetalleCamas.Location = New System.Drawing.Point(3, 3)
        Me.ugDetalleCamas.Name = "ugDetalleCamas"
        Me.ugDetalleCamas.Size = New System.Drawing.Size(675, 342)
        Me.ugDetalleCamas.TabIndex = 0
        Me.ugDetalleCamas.Text = "UltraGrid1"
        '
        'GeneracionLiquidacionPorCama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(689, 501)
        Me.Controls.Add(Me.TabControl1)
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
        Me.Name = "GeneracionLiquidacionPorCama"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Liquidación de Expensas"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        CType(Me.ugDetalleClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tpEgresos.ResumeLayout(False)
        CType(Me.ugDetalleProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpCargos.ResumeLayout(False)
        Me.tpDetalle.ResumeLayout(False)
        CType(Me.ugDetalleCamas, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ugDetalleClientes As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpEgresos As System.Windows.Forms.TabPage
    Friend WithEvents tpCargos As System.Windows.Forms.TabPage
    Friend WithEvents ugDetalleProveedores As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tpDetalle As System.Windows.Forms.TabPage
    Friend WithEvents ugDetalleCamas As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
