<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SociosPagoRecibos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SociosPagoRecibos))
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grbPendientes = New System.Windows.Forms.GroupBox
        Me.lblPeriodoActual = New Brivitia.Controles.Label
        Me.Label2 = New Brivitia.Controles.Label
        Me.lblImporteCuota = New Brivitia.Controles.Label
        Me.Label5 = New Brivitia.Controles.Label
        Me.btnLimpiarSocio = New Brivitia.Controles.Button
        Me.lblTipoDocumento = New Brivitia.Controles.Label
        Me.lblNroDocumento = New Brivitia.Controles.Label
        Me.Label1 = New Brivitia.Controles.Label
        Me.lblCobrador = New Brivitia.Controles.Label
        Me.Label11 = New Brivitia.Controles.Label
        Me.lblPagoNumero = New Brivitia.Controles.Label
        Me.Label9 = New Brivitia.Controles.Label
        Me.lblCategoriaSocio = New Brivitia.Controles.Label
        Me.Label3 = New Brivitia.Controles.Label
        Me.lblNombre = New Brivitia.Controles.Label
        Me.bscNroDoc = New Brivitia.Controles.Buscador
        Me.bscSocio = New Brivitia.Controles.Buscador
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox
        Me.imgGrabar = New System.Windows.Forms.ImageList(Me.components)
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.txtTotaPagos = New Brivitia.Controles.TextBox
        Me.Label4 = New Brivitia.Controles.Label
        Me.txtTotalAnticipos = New Brivitia.Controles.TextBox
        Me.Label6 = New Brivitia.Controles.Label
        Me.GrillaPagosRecibosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetSocios = New Brivitia.SiClub.Win.DataSetSocios
        Me.Label7 = New Brivitia.Controles.Label
        Me.dvgPlanilla = New Brivitia.Controles.DataGridView
        Me.TipoDocSocioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NroDocSocioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NombreSocioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PeriodoDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IdTipoComprobanteDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumeroComprobanteDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FechaDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Periodo2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IdTipoComprobante2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumeroComprobante2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaldoDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImporteTotalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ObservacionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GeneraCuotasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgvDetalle = New Brivitia.Controles.DataGridView
        Me.gdPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gdIdTipoComprobante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gdIdCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gdNumeroComprobante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gdNombreCategoriaSocio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gdFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gdFechaVencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gdImporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gdSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gdPaga = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnBorrarPagos = New Brivitia.Controles.Button
        Me.btnPagar = New Brivitia.Controles.Button
        Me.txtImporteAPagar = New Brivitia.Controles.TextBox
        Me.Label8 = New Brivitia.Controles.Label
        Me.btnBorrarPagosSocios = New Brivitia.Controles.Button
        Me.grbPendientes.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.GrillaPagosRecibosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetSocios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvgPlanilla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneraCuotasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.lblPeriodoActual)
        Me.grbPendientes.Controls.Add(Me.Label2)
        Me.grbPendientes.Controls.Add(Me.lblImporteCuota)
        Me.grbPendientes.Controls.Add(Me.Label5)
        Me.grbPendientes.Controls.Add(Me.btnLimpiarSocio)
        Me.grbPendientes.Controls.Add(Me.lblTipoDocumento)
        Me.grbPendientes.Controls.Add(Me.lblNroDocumento)
        Me.grbPendientes.Controls.Add(Me.Label1)
        Me.grbPendientes.Controls.Add(Me.lblCobrador)
        Me.grbPendientes.Controls.Add(Me.Label11)
        Me.grbPendientes.Controls.Add(Me.lblPagoNumero)
        Me.grbPendientes.Controls.Add(Me.Label9)
        Me.grbPendientes.Controls.Add(Me.lblCategoriaSocio)
        Me.grbPendientes.Controls.Add(Me.Label3)
        Me.grbPendientes.Controls.Add(Me.lblNombre)
        Me.grbPendientes.Controls.Add(Me.bscNroDoc)
        Me.grbPendientes.Controls.Add(Me.bscSocio)
        Me.grbPendientes.Controls.Add(Me.cmbTipoDoc)
        Me.grbPendientes.Location = New System.Drawing.Point(12, 24)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(889, 103)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'lblPeriodoActual
        '
        Me.lblPeriodoActual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPeriodoActual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPeriodoActual.Location = New System.Drawing.Point(764, 65)
        Me.lblPeriodoActual.Name = "lblPeriodoActual"
        Me.lblPeriodoActual.Size = New System.Drawing.Size(57, 19)
        Me.lblPeriodoActual.TabIndex = 17
        Me.lblPeriodoActual.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(679, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Periodo Actual"
        '
        'lblImporteCuota
        '
        Me.lblImporteCuota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImporteCuota.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblImporteCuota.Location = New System.Drawing.Point(329, 65)
        Me.lblImporteCuota.Name = "lblImporteCuota"
        Me.lblImporteCuota.Size = New System.Drawing.Size(57, 19)
        Me.lblImporteCuota.TabIndex = 15
        Me.lblImporteCuota.Text = "-"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(250, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Importe Cuota"
        '
        'btnLimpiarSocio
        '
        Me.btnLimpiarSocio.Image = My.Resources.Resources.refresh
        Me.btnLimpiarSocio.Location = New System.Drawing.Point(25, 11)
        Me.btnLimpiarSocio.Name = "btnLimpiarSocio"
        Me.btnLimpiarSocio.Size = New System.Drawing.Size(42, 37)
        Me.btnLimpiarSocio.TabIndex = 0
        Me.btnLimpiarSocio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLimpiarSocio.UseVisualStyleBackColor = True
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.AutoSize = True
        Me.lblTipoDocumento.Location = New System.Drawing.Point(113, 10)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDocumento.TabIndex = 2
        Me.lblTipoDocumento.Text = "Tipo Doc."
        '
        'lblNroDocumento
        '
        Me.lblNroDocumento.AutoSize = True
        Me.lblNroDocumento.Location = New System.Drawing.Point(183, 11)
        Me.lblNroDocumento.Name = "lblNroDocumento"
        Me.lblNroDocumento.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDocumento.TabIndex = 4
        Me.lblNroDocumento.Text = "Nro. Documento"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(326, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Nombre"
        '
        'lblCobrador
        '
        Me.lblCobrador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCobrador.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCobrador.Location = New System.Drawing.Point(452, 64)
        Me.lblCobrador.Name = "lblCobrador"
        Me.lblCobrador.Size = New System.Drawing.Size(164, 20)
        Me.lblCobrador.TabIndex = 13
        Me.lblCobrador.Text = "-"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(398, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Cobrador"
        '
        'lblPagoNumero
        '
        Me.lblPagoNumero.AutoSize = True
        Me.lblPagoNumero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPagoNumero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPagoNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPagoNumero.Location = New System.Drawing.Point(761, 28)
        Me.lblPagoNumero.Name = "lblPagoNumero"
        Me.lblPagoNumero.Size = New System.Drawing.Size(73, 15)
        Me.lblPagoNumero.TabIndex = 9
        Me.lblPagoNumero.Text = "Nro.Recibo"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(714, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Recibo"
        '
        'lblCategoriaSocio
        '
        Me.lblCategoriaSocio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCategoriaSocio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCategoriaSocio.Location = New System.Drawing.Point(76, 65)
        Me.lblCategoriaSocio.Name = "lblCategoriaSocio"
        Me.lblCategoriaSocio.Size = New System.Drawing.Size(168, 19)
        Me.lblCategoriaSocio.TabIndex = 11
        Me.lblCategoriaSocio.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Categoria"
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(73, 30)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(34, 13)
        Me.lblNombre.TabIndex = 1
        Me.lblNombre.Text = "Socio"
        '
        'bscNroDoc
        '
        Me.bscNroDoc.AyudaAncho = 608
        Me.bscNroDoc.BindearPropiedadControl = Nothing
        Me.bscNroDoc.BindearPropiedadEntidad = Nothing
        Me.bscNroDoc.ColumnasAlineacion = Nothing
        Me.bscNroDoc.ColumnasAncho = Nothing
        Me.bscNroDoc.ColumnasFormato = Nothing
        Me.bscNroDoc.ColumnasOcultas = Nothing
        Me.bscNroDoc.ColumnasTitulos = Nothing
        Me.bscNroDoc.Datos = Nothing
        Me.bscNroDoc.FilaDevuelta = Nothing
        Me.bscNroDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDoc.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDoc.IsDecimal = False
        Me.bscNroDoc.IsNumber = True
        Me.bscNroDoc.IsPK = False
        Me.bscNroDoc.IsRequired = False
        Me.bscNroDoc.Key = ""
        Me.bscNroDoc.LabelAsoc = Nothing
        Me.bscNroDoc.Location = New System.Drawing.Point(186, 27)
        Me.bscNroDoc.MaxLengh = "32767"
        Me.bscNroDoc.Name = "bscNroDoc"
        Me.bscNroDoc.Permitido = True
        Me.bscNroDoc.Selecciono = False
        Me.bscNroDoc.Size = New System.Drawing.Size(131, 23)
        Me.bscNroDoc.TabIndex = 5
        Me.bscNroDoc.Titulo = Nothing
        '
        'bscSocio
        '
        Me.bscSocio.AutoSize = True
        Me.bscSocio.AyudaAncho = 608
        Me.bscSocio.BindearPropiedadControl = Nothing
        Me.bscSocio.BindearPropiedadEntidad = Nothing
        Me.bscSocio.ColumnasAlineacion = Nothing
        Me.bscSocio.ColumnasAncho = Nothing
        Me.bscSocio.ColumnasFormato = Nothing
        Me.bscSocio.ColumnasOcultas = Nothing
        Me.bscSocio.ColumnasTitulos = Nothing
        Me.bscSocio.Datos = Nothing
        Me.bscSocio.FilaDevuelta = Nothing
        Me.bscSocio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscSocio.ForeColorFocus = System.Drawing.Color.Red
        Me.bscSocio.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscSocio.IsDecimal = False
        Me.bscSocio.IsNumber = False
        Me.bscSocio.IsPK = False
        Me.bscSocio.IsRequired = False
        Me.bscSocio.Key = ""
        Me.bscSocio.LabelAsoc = Nothing
        Me.bscSocio.Location = New System.Drawing.Point(326, 27)
        Me.bscSocio.Margin = New System.Windows.Forms.Padding(4)
        Me.bscSocio.MaxLengh = "32767"
        Me.bscSocio.Name = "bscSocio"
        Me.bscSocio.Permitido = True
        Me.bscSocio.Selecciono = False
        Me.bscSocio.Size = New System.Drawing.Size(307, 23)
        Me.bscSocio.TabIndex = 7
        Me.bscSocio.Titulo = Nothing
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = Nothing
        Me.cmbTipoDoc.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = False
        Me.cmbTipoDoc.IsRequired = False
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Nothing
        Me.cmbTipoDoc.Location = New System.Drawing.Point(115, 26)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(64, 21)
        Me.cmbTipoDoc.TabIndex = 3
        '
        'imgGrabar
        '
        Me.imgGrabar.ImageStream = CType(resources.GetObject("imgGrabar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgGrabar.TransparentColor = System.Drawing.Color.Transparent
        Me.imgGrabar.Images.SetKeyName(0, "document_find.ico")
        Me.imgGrabar.Images.SetKeyName(1, "folder.ico")
        Me.imgGrabar.Images.SetKeyName(2, "row_add.ico")
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.ToolStripSeparator2, Me.tsbGrabar, Me.toolStripSeparator3, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(912, 29)
        Me.tstBarra.TabIndex = 13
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
        Me.tsbImprimir.Image = My.Resources.Resources.printer
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'tsbGrabar
        '
        Me.tsbGrabar.Image = CType(resources.GetObject("tsbGrabar.Image"), System.Drawing.Image)
        Me.tsbGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGrabar.Name = "tsbGrabar"
        Me.tsbGrabar.Size = New System.Drawing.Size(68, 26)
        Me.tsbGrabar.Text = "&Grabar"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssRegistros})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 500)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(912, 22)
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(897, 17)
        Me.tssRegistros.Spring = True
        Me.tssRegistros.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotaPagos
        '
        Me.txtTotaPagos.BindearPropiedadControl = "Text"
        Me.txtTotaPagos.BindearPropiedadEntidad = "CantidadProductos"
        Me.txtTotaPagos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotaPagos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotaPagos.Formato = "#,##0.00"
        Me.txtTotaPagos.IsDecimal = False
        Me.txtTotaPagos.IsNumber = False
        Me.txtTotaPagos.IsPK = False
        Me.txtTotaPagos.IsRequired = False
        Me.txtTotaPagos.Key = ""
        Me.txtTotaPagos.LabelAsoc = Nothing
        Me.txtTotaPagos.Location = New System.Drawing.Point(717, 465)
        Me.txtTotaPagos.Name = "txtTotaPagos"
        Me.txtTotaPagos.ReadOnly = True
        Me.txtTotaPagos.Size = New System.Drawing.Size(66, 20)
        Me.txtTotaPagos.TabIndex = 11
        Me.txtTotaPagos.Tag = ""
        Me.txtTotaPagos.Text = "0.00"
        Me.txtTotaPagos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(656, 469)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Pago total:"
        '
        'txtTotalAnticipos
        '
        Me.txtTotalAnticipos.BindearPropiedadControl = "Text"
        Me.txtTotalAnticipos.BindearPropiedadEntidad = "CantidadProductos"
        Me.txtTotalAnticipos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalAnticipos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalAnticipos.Formato = "#,##0.00"
        Me.txtTotalAnticipos.IsDecimal = False
        Me.txtTotalAnticipos.IsNumber = False
        Me.txtTotalAnticipos.IsPK = False
        Me.txtTotalAnticipos.IsRequired = False
        Me.txtTotalAnticipos.Key = ""
        Me.txtTotalAnticipos.LabelAsoc = Nothing
        Me.txtTotalAnticipos.Location = New System.Drawing.Point(562, 465)
        Me.txtTotalAnticipos.Name = "txtTotalAnticipos"
        Me.txtTotalAnticipos.ReadOnly = True
        Me.txtTotalAnticipos.Size = New System.Drawing.Size(66, 20)
        Me.txtTotalAnticipos.TabIndex = 9
        Me.txtTotalAnticipos.Tag = ""
        Me.txtTotalAnticipos.Text = "0.00"
        Me.txtTotalAnticipos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(504, 469)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Anticipos:"
        '
        'GrillaPagosRecibosBindingSource
        '
        Me.GrillaPagosRecibosBindingSource.DataMember = "GrillaPagosRecibos"
        Me.GrillaPagosRecibosBindingSource.DataSource = Me.DataSetSocios
        '
        'DataSetSocios
        '
        Me.DataSetSocios.DataSetName = "DataSetSocios"
        Me.DataSetSocios.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 248)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Planilla de pagos"
        '
        'dvgPlanilla
        '
        Me.dvgPlanilla.AllowUserToAddRows = False
        Me.dvgPlanilla.AllowUserToDeleteRows = False
        Me.dvgPlanilla.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dvgPlanilla.AutoGenerateColumns = False
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvgPlanilla.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dvgPlanilla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dvgPlanilla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TipoDocSocioDataGridViewTextBoxColumn, Me.NroDocSocioDataGridViewTextBoxColumn, Me.NombreSocioDataGridViewTextBoxColumn, Me.PeriodoDataGridViewTextBoxColumn1, Me.IdTipoComprobanteDataGridViewTextBoxColumn1, Me.NumeroComprobanteDataGridViewTextBoxColumn1, Me.FechaDataGridViewTextBoxColumn1, Me.Periodo2DataGridViewTextBoxColumn, Me.IdTipoComprobante2DataGridViewTextBoxColumn, Me.NumeroComprobante2DataGridViewTextBoxColumn, Me.NombreCategoriaSocioDataGridViewTextBoxColumn1, Me.SaldoDataGridViewTextBoxColumn1, Me.ImporteTotalDataGridViewTextBoxColumn, Me.ObservacionDataGridViewTextBoxColumn})
        Me.dvgPlanilla.DataMember = "CtasCtesSocios"
        Me.dvgPlanilla.DataSource = Me.DataSetSocios
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dvgPlanilla.DefaultCellStyle = DataGridViewCellStyle22
        Me.dvgPlanilla.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dvgPlanilla.Location = New System.Drawing.Point(12, 268)
        Me.dvgPlanilla.MultiSelect = False
        Me.dvgPlanilla.Name = "dvgPlanilla"
        Me.dvgPlanilla.ReadOnly = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dvgPlanilla.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dvgPlanilla.RowHeadersVisible = False
        Me.dvgPlanilla.RowHeadersWidth = 4
        Me.dvgPlanilla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dvgPlanilla.Size = New System.Drawing.Size(771, 185)
        Me.dvgPlanilla.TabIndex = 7
        '
        'TipoDocSocioDataGridViewTextBoxColumn
        '
        Me.TipoDocSocioDataGridViewTextBoxColumn.DataPropertyName = "TipoDocSocio"
        Me.TipoDocSocioDataGridViewTextBoxColumn.HeaderText = "Doc"
        Me.TipoDocSocioDataGridViewTextBoxColumn.Name = "TipoDocSocioDataGridViewTextBoxColumn"
        Me.TipoDocSocioDataGridViewTextBoxColumn.ReadOnly = True
        Me.TipoDocSocioDataGridViewTextBoxColumn.Width = 40
        '
        'NroDocSocioDataGridViewTextBoxColumn
        '
        Me.NroDocSocioDataGridViewTextBoxColumn.DataPropertyName = "NroDocSocio"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NroDocSocioDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle25
        Me.NroDocSocioDataGridViewTextBoxColumn.HeaderText = "Nro.Doc."
        Me.NroDocSocioDataGridViewTextBoxColumn.Name = "NroDocSocioDataGridViewTextBoxColumn"
        Me.NroDocSocioDataGridViewTextBoxColumn.ReadOnly = True
        Me.NroDocSocioDataGridViewTextBoxColumn.Width = 80
        '
        'NombreSocioDataGridViewTextBoxColumn
        '
        Me.NombreSocioDataGridViewTextBoxColumn.DataPropertyName = "NombreSocio"
        Me.NombreSocioDataGridViewTextBoxColumn.HeaderText = "Nombre"
        Me.NombreSocioDataGridViewTextBoxColumn.Name = "NombreSocioDataGridViewTextBoxColumn"
        Me.NombreSocioDataGridViewTextBoxColumn.ReadOnly = True
        Me.NombreSocioDataGridViewTextBoxColumn.Width = 180
        '
        'PeriodoDataGridViewTextBoxColumn1
        '
        Me.PeriodoDataGridViewTextBoxColumn1.DataPropertyName = "Periodo"
        Me.PeriodoDataGridViewTextBoxColumn1.HeaderText = "Periodo"
        Me.PeriodoDataGridViewTextBoxColumn1.Name = "PeriodoDataGridViewTextBoxColumn1"
        Me.PeriodoDataGridViewTextBoxColumn1.ReadOnly = True
        Me.PeriodoDataGridViewTextBoxColumn1.Visible = False
        Me.PeriodoDataGridViewTextBoxColumn1.Width = 70
        '
        'IdTipoComprobanteDataGridViewTextBoxColumn1
        '
        Me.IdTipoComprobanteDataGridViewTextBoxColumn1.DataPropertyName = "IdTipoComprobante"
        Me.IdTipoComprobanteDataGridViewTextBoxColumn1.HeaderText = "Comprobante"
        Me.IdTipoComprobanteDataGridViewTextBoxColumn1.Name = "IdTipoComprobanteDataGridViewTextBoxColumn1"
        Me.IdTipoComprobanteDataGridViewTextBoxColumn1.ReadOnly = True
        Me.IdTipoComprobanteDataGridViewTextBoxColumn1.Visible = False
        Me.IdTipoComprobanteDataGridViewTextBoxColumn1.Width = 50
        '
        'NumeroComprobanteDataGridViewTextBoxColumn1
        '
        Me.NumeroComprobanteDataGridViewTextBoxColumn1.DataPropertyName = "NumeroComprobante"
        Me.NumeroComprobanteDataGridViewTextBoxColumn1.HeaderText = "Numero"
        Me.NumeroComprobanteDataGridViewTextBoxColumn1.Name = "NumeroComprobanteDataGridViewTextBoxColumn1"
        Me.NumeroComprobanteDataGridViewTextBoxColumn1.ReadOnly = True
        Me.NumeroComprobanteDataGridViewTextBoxColumn1.Visible = False
        Me.NumeroComprobanteDataGridViewTextBoxColumn1.Width = 60
        '
        'FechaDataGridViewTextBoxColumn1
        '
        Me.FechaDataGridViewTextBoxColumn1.DataPropertyName = "Fecha"
        Me.FechaDataGridViewTextBoxColumn1.HeaderText = "Fecha"
        Me.FechaDataGridViewTextBoxColumn1.Name = "FechaDataGridViewTextBoxColumn1"
        Me.FechaDataGridViewTextBoxColumn1.ReadOnly = True
        Me.FechaDataGridViewTextBoxColumn1.Visible = False
        Me.FechaDataGridViewTextBoxColumn1.Width = 80
        '
        'Periodo2DataGridViewTextBoxColumn
        '
        Me.Periodo2DataGridViewTextBoxColumn.DataPropertyName = "Periodo2"
        Me.Periodo2DataGridViewTextBoxColumn.HeaderText = "Periodo"
        Me.Periodo2DataGridViewTextBoxColumn.Name = "Periodo2DataGridViewTextBoxColumn"
        Me.Periodo2DataGridViewTextBoxColumn.ReadOnly = True
        Me.Periodo2DataGridViewTextBoxColumn.Width = 50
        '
        'IdTipoComprobante2DataGridViewTextBoxColumn
        '
        Me.IdTipoComprobante2DataGridViewTextBoxColumn.DataPropertyName = "IdTipoComprobante2"
        Me.IdTipoComprobante2DataGridViewTextBoxColumn.HeaderText = "Tipo"
        Me.IdTipoComprobante2DataGridViewTextBoxColumn.Name = "IdTipoComprobante2DataGridViewTextBoxColumn"
        Me.IdTipoComprobante2DataGridViewTextBoxColumn.ReadOnly = True
        Me.IdTipoComprobante2DataGridViewTextBoxColumn.Width = 70
        '
        'NumeroComprobante2DataGridViewTextBoxColumn
        '
        Me.NumeroComprobante2DataGridViewTextBoxColumn.DataPropertyName = "NumeroComprobante2"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NumeroComprobante2DataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle24
        Me.NumeroComprobante2DataGridViewTextBoxColumn.HeaderText = "Numero"
        Me.NumeroComprobante2DataGridViewTextBoxColumn.Name = "NumeroComprobante2DataGridViewTextBoxColumn"
        Me.NumeroComprobante2DataGridViewTextBoxColumn.ReadOnly = True
        Me.NumeroComprobante2DataGridViewTextBoxColumn.Width = 60
        '
        'NombreCategoriaSocioDataGridViewTextBoxColumn1
        '
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn1.DataPropertyName = "NombreCategoriaSocio"
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn1.HeaderText = "Categoria"
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn1.Name = "NombreCategoriaSocioDataGridViewTextBoxColumn1"
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'SaldoDataGridViewTextBoxColumn1
        '
        Me.SaldoDataGridViewTextBoxColumn1.DataPropertyName = "Saldo"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N2"
        Me.SaldoDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle29
        Me.SaldoDataGridViewTextBoxColumn1.HeaderText = "Saldo"
        Me.SaldoDataGridViewTextBoxColumn1.Name = "SaldoDataGridViewTextBoxColumn1"
        Me.SaldoDataGridViewTextBoxColumn1.ReadOnly = True
        Me.SaldoDataGridViewTextBoxColumn1.Visible = False
        Me.SaldoDataGridViewTextBoxColumn1.Width = 70
        '
        'ImporteTotalDataGridViewTextBoxColumn
        '
        Me.ImporteTotalDataGridViewTextBoxColumn.DataPropertyName = "ImporteTotal"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ImporteTotalDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle33
        Me.ImporteTotalDataGridViewTextBoxColumn.HeaderText = "Paga"
        Me.ImporteTotalDataGridViewTextBoxColumn.Name = "ImporteTotalDataGridViewTextBoxColumn"
        Me.ImporteTotalDataGridViewTextBoxColumn.ReadOnly = True
        Me.ImporteTotalDataGridViewTextBoxColumn.Width = 70
        '
        'ObservacionDataGridViewTextBoxColumn
        '
        Me.ObservacionDataGridViewTextBoxColumn.DataPropertyName = "Observacion"
        Me.ObservacionDataGridViewTextBoxColumn.HeaderText = "Observacion"
        Me.ObservacionDataGridViewTextBoxColumn.Name = "ObservacionDataGridViewTextBoxColumn"
        Me.ObservacionDataGridViewTextBoxColumn.ReadOnly = True
        Me.ObservacionDataGridViewTextBoxColumn.Visible = False
        '
        'GeneraCuotasBindingSource
        '
        Me.GeneraCuotasBindingSource.DataMember = "GeneraCuotas"
        Me.GeneraCuotasBindingSource.DataSource = Me.DataSetSocios
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.AllowUserToResizeRows = False
        Me.dgvDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gdPeriodo, Me.gdIdTipoComprobante, Me.gdIdCategoria, Me.gdNumeroComprobante, Me.gdNombreCategoriaSocio, Me.gdFecha, Me.gdFechaVencimiento, Me.gdImporte, Me.gdSaldo, Me.gdPaga})
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDetalle.DefaultCellStyle = DataGridViewCellStyle35
        Me.dgvDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDetalle.Location = New System.Drawing.Point(12, 132)
        Me.dgvDetalle.MultiSelect = False
        Me.dgvDetalle.Name = "dgvDetalle"
        Me.dgvDetalle.ReadOnly = True
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.RowHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.dgvDetalle.RowHeadersVisible = False
        Me.dgvDetalle.RowHeadersWidth = 20
        Me.dgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDetalle.Size = New System.Drawing.Size(770, 111)
        Me.dgvDetalle.TabIndex = 1
        '
        'gdPeriodo
        '
        Me.gdPeriodo.DataPropertyName = "Periodo"
        Me.gdPeriodo.HeaderText = "Periodo"
        Me.gdPeriodo.Name = "gdPeriodo"
        Me.gdPeriodo.ReadOnly = True
        Me.gdPeriodo.Width = 50
        '
        'gdIdTipoComprobante
        '
        Me.gdIdTipoComprobante.DataPropertyName = "IdTipoComprobante"
        Me.gdIdTipoComprobante.HeaderText = "Tipo"
        Me.gdIdTipoComprobante.Name = "gdIdTipoComprobante"
        Me.gdIdTipoComprobante.ReadOnly = True
        Me.gdIdTipoComprobante.Width = 70
        '
        'gdIdCategoria
        '
        Me.gdIdCategoria.DataPropertyName = "IdCategoria"
        Me.gdIdCategoria.HeaderText = "IdCategoria"
        Me.gdIdCategoria.Name = "gdIdCategoria"
        Me.gdIdCategoria.ReadOnly = True
        Me.gdIdCategoria.Visible = False
        '
        'gdNumeroComprobante
        '
        Me.gdNumeroComprobante.DataPropertyName = "NumeroComprobante"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.gdNumeroComprobante.DefaultCellStyle = DataGridViewCellStyle28
        Me.gdNumeroComprobante.HeaderText = "Numero"
        Me.gdNumeroComprobante.Name = "gdNumeroComprobante"
        Me.gdNumeroComprobante.ReadOnly = True
        Me.gdNumeroComprobante.Width = 60
        '
        'gdNombreCategoriaSocio
        '
        Me.gdNombreCategoriaSocio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.gdNombreCategoriaSocio.DataPropertyName = "NombreCategoriaSocio"
        Me.gdNombreCategoriaSocio.HeaderText = "Categoria"
        Me.gdNombreCategoriaSocio.Name = "gdNombreCategoriaSocio"
        Me.gdNombreCategoriaSocio.ReadOnly = True
        '
        'gdFecha
        '
        Me.gdFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.Format = "dd/MM/yyyy"
        Me.gdFecha.DefaultCellStyle = DataGridViewCellStyle30
        Me.gdFecha.HeaderText = "Fecha"
        Me.gdFecha.Name = "gdFecha"
        Me.gdFecha.ReadOnly = True
        Me.gdFecha.Width = 70
        '
        'gdFechaVencimiento
        '
        Me.gdFechaVencimiento.DataPropertyName = "FechaVencimiento"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.Format = "dd/MM/yyyy"
        Me.gdFechaVencimiento.DefaultCellStyle = DataGridViewCellStyle31
        Me.gdFechaVencimiento.HeaderText = "Vence"
        Me.gdFechaVencimiento.Name = "gdFechaVencimiento"
        Me.gdFechaVencimiento.ReadOnly = True
        Me.gdFechaVencimiento.Width = 70
        '
        'gdImporte
        '
        Me.gdImporte.DataPropertyName = "Importe"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "N2"
        Me.gdImporte.DefaultCellStyle = DataGridViewCellStyle32
        Me.gdImporte.HeaderText = "Importe"
        Me.gdImporte.Name = "gdImporte"
        Me.gdImporte.ReadOnly = True
        Me.gdImporte.Width = 70
        '
        'gdSaldo
        '
        Me.gdSaldo.DataPropertyName = "Saldo"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N2"
        Me.gdSaldo.DefaultCellStyle = DataGridViewCellStyle26
        Me.gdSaldo.HeaderText = "Saldo"
        Me.gdSaldo.Name = "gdSaldo"
        Me.gdSaldo.ReadOnly = True
        Me.gdSaldo.Width = 70
        '
        'gdPaga
        '
        Me.gdPaga.DataPropertyName = "Paga"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N2"
        Me.gdPaga.DefaultCellStyle = DataGridViewCellStyle27
        Me.gdPaga.HeaderText = "Paga"
        Me.gdPaga.Name = "gdPaga"
        Me.gdPaga.ReadOnly = True
        Me.gdPaga.Width = 70
        '
        'btnBorrarPagos
        '
        Me.btnBorrarPagos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBorrarPagos.Image = CType(resources.GetObject("btnBorrarPagos.Image"), System.Drawing.Image)
        Me.btnBorrarPagos.Location = New System.Drawing.Point(796, 327)
        Me.btnBorrarPagos.Name = "btnBorrarPagos"
        Me.btnBorrarPagos.Size = New System.Drawing.Size(37, 37)
        Me.btnBorrarPagos.TabIndex = 5
        Me.btnBorrarPagos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBorrarPagos.UseVisualStyleBackColor = True
        '
        'btnPagar
        '
        Me.btnPagar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPagar.Image = CType(resources.GetObject("btnPagar.Image"), System.Drawing.Image)
        Me.btnPagar.Location = New System.Drawing.Point(795, 193)
        Me.btnPagar.Name = "btnPagar"
        Me.btnPagar.Size = New System.Drawing.Size(37, 37)
        Me.btnPagar.TabIndex = 4
        Me.btnPagar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPagar.UseVisualStyleBackColor = True
        '
        'txtImporteAPagar
        '
        Me.txtImporteAPagar.BindearPropiedadControl = ""
        Me.txtImporteAPagar.BindearPropiedadEntidad = ""
        Me.txtImporteAPagar.ForeColorFocus = System.Drawing.Color.Red
        Me.txtImporteAPagar.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtImporteAPagar.Formato = "#,##0.00"
        Me.txtImporteAPagar.IsDecimal = True
        Me.txtImporteAPagar.IsNumber = True
        Me.txtImporteAPagar.IsPK = False
        Me.txtImporteAPagar.IsRequired = True
        Me.txtImporteAPagar.Key = ""
        Me.txtImporteAPagar.LabelAsoc = Nothing
        Me.txtImporteAPagar.Location = New System.Drawing.Point(796, 167)
        Me.txtImporteAPagar.MaxLength = 25
        Me.txtImporteAPagar.Name = "txtImporteAPagar"
        Me.txtImporteAPagar.Size = New System.Drawing.Size(76, 20)
        Me.txtImporteAPagar.TabIndex = 3
        Me.txtImporteAPagar.Text = "0.00"
        Me.txtImporteAPagar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(794, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Importe a Pagar"
        '
        'btnBorrarPagosSocios
        '
        Me.btnBorrarPagosSocios.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBorrarPagosSocios.Image = CType(resources.GetObject("btnBorrarPagosSocios.Image"), System.Drawing.Image)
        Me.btnBorrarPagosSocios.Location = New System.Drawing.Point(835, 193)
        Me.btnBorrarPagosSocios.Name = "btnBorrarPagosSocios"
        Me.btnBorrarPagosSocios.Size = New System.Drawing.Size(37, 37)
        Me.btnBorrarPagosSocios.TabIndex = 14
        Me.btnBorrarPagosSocios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBorrarPagosSocios.UseVisualStyleBackColor = True
        '
        'SociosPagoRecibos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 522)
        Me.Controls.Add(Me.btnBorrarPagosSocios)
        Me.Controls.Add(Me.txtImporteAPagar)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnBorrarPagos)
        Me.Controls.Add(Me.btnPagar)
        Me.Controls.Add(Me.dgvDetalle)
        Me.Controls.Add(Me.dvgPlanilla)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtTotalAnticipos)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtTotaPagos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbPendientes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SociosPagoRecibos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pago de Cuotas"
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.GrillaPagosRecibosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetSocios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvgPlanilla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneraCuotasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents imgGrabar As System.Windows.Forms.ImageList
#Region "Controles ToolBar" '***************************************************************
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GeneraCuotasBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetSocios As Brivitia.SiClub.Win.DataSetSocios
    Friend WithEvents txtTotaPagos As Brivitia.Controles.TextBox
    Friend WithEvents Label4 As Brivitia.Controles.Label
    Friend WithEvents txtTotalAnticipos As Brivitia.Controles.TextBox
    Friend WithEvents Label6 As Brivitia.Controles.Label
    Friend WithEvents bscNroDoc As Brivitia.Controles.Buscador
    Friend WithEvents bscSocio As Brivitia.Controles.Buscador
    Friend WithEvents cmbTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents lblCategoriaSocio As Brivitia.Controles.Label
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents GrillaPagosRecibosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblPagoNumero As Brivitia.Controles.Label
    Friend WithEvents Label9 As Brivitia.Controles.Label
    Friend WithEvents Label7 As Brivitia.Controles.Label
    Friend WithEvents dvgPlanilla As Brivitia.Controles.DataGridView
    Friend WithEvents lblCobrador As Brivitia.Controles.Label
    Friend WithEvents Label11 As Brivitia.Controles.Label
    Friend WithEvents lblNroDocumento As Brivitia.Controles.Label
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents lblTipoDocumento As Brivitia.Controles.Label
    Friend WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dgvDetalle As Brivitia.Controles.DataGridView
    Friend WithEvents btnLimpiarSocio As Brivitia.Controles.Button
    Friend WithEvents btnBorrarPagos As Brivitia.Controles.Button
    Friend WithEvents btnPagar As Brivitia.Controles.Button
    Friend WithEvents txtImporteAPagar As Brivitia.Controles.TextBox
    Friend WithEvents Label8 As Brivitia.Controles.Label
    Friend WithEvents btnBorrarPagosSocios As Brivitia.Controles.Button
    Friend WithEvents TipoDocSocioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NroDocSocioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreSocioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PeriodoDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdTipoComprobanteDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroComprobanteDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdTipoComprobante2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroComprobante2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreCategoriaSocioDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaldoDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImporteTotalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ObservacionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdIdTipoComprobante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdIdCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdNumeroComprobante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdNombreCategoriaSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdFechaVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gdPaga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblImporteCuota As Brivitia.Controles.Label
    Friend WithEvents Label5 As Brivitia.Controles.Label
    Friend WithEvents lblPeriodoActual As Brivitia.Controles.Label
    Friend WithEvents Label2 As Brivitia.Controles.Label
#End Region
End Class
