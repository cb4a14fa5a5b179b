<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AsignacionDeServicios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AsignacionDeServicios))
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdServicioEmbarcacion")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreServicioEmbarcacion")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cantidad")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Precio")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotal")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tspBarraSuperior = New System.Windows.Forms.ToolStrip()
        Me.tsbNuevo = New System.Windows.Forms.ToolStripButton()
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton()
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.grbProducto = New System.Windows.Forms.GroupBox()
        Me.bscNombreServicio = New Brivitia.Controles.Buscador()
        Me.lblCodProducto = New Brivitia.Controles.Label()
        Me.txtCantidad = New Brivitia.Controles.TextBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.btnEliminar = New Brivitia.Controles.Button()
        Me.btnInsertar = New Brivitia.Controles.Button()
        Me.btnLimpiarProducto = New Brivitia.Controles.Button()
        Me.bscCodigoServicio = New Brivitia.Controles.Buscador()
        Me.txtTotalProducto = New Brivitia.Controles.TextBox()
        Me.llbTotalProducto = New Brivitia.Controles.Label()
        Me.txtPrecio = New Brivitia.Controles.TextBox()
        Me.lblPrecio = New Brivitia.Controles.Label()
        Me.lblProducto = New Brivitia.Controles.Label()
        Me.grbEmbarcacion = New System.Windows.Forms.GroupBox()
        Me.dtpFecha = New Brivitia.Controles.DateTimePicker()
        Me.lblFecha = New Brivitia.Controles.Label()
        Me.txtEstado = New Brivitia.Controles.TextBox()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.bscMatriculaEmbarcacion = New Brivitia.Controles.Buscador()
        Me.lblMatricula = New Brivitia.Controles.Label()
        Me.bscNombreEmbarcacion = New Brivitia.Controles.Buscador()
        Me.lblNombreEmbarcacion = New Brivitia.Controles.Label()
        Me.bscCodigoEmbarcacion = New Brivitia.Controles.Buscador()
        Me.lblCodigoEmbarcacion = New Brivitia.Controles.Label()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tspBarraSuperior.SuspendLayout()
        Me.grbProducto.SuspendLayout()
        Me.grbEmbarcacion.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tspBarraSuperior
        '
        Me.tspBarraSuperior.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNuevo, Me.tss1, Me.tsbGrabar, Me.tss2, Me.tsbSalir})
        Me.tspBarraSuperior.Location = New System.Drawing.Point(0, 0)
        Me.tspBarraSuperior.Name = "tspBarraSuperior"
        Me.tspBarraSuperior.Size = New System.Drawing.Size(882, 25)
        Me.tspBarraSuperior.TabIndex = 3
        '
        'tsbNuevo
        '
        Me.tsbNuevo.Image = My.Resources.Resources.document_add
        Me.tsbNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuevo.Name = "tsbNuevo"
        Me.tsbNuevo.Size = New System.Drawing.Size(62, 22)
        Me.tsbNuevo.Text = "&Nuevo"
        '
        'tss1
        '
        Me.tss1.Name = "tss1"
        Me.tss1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbGrabar
        '
        Me.tsbGrabar.Enabled = False
        Me.tsbGrabar.Image = My.Resources.Resources.disk_blue
        Me.tsbGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGrabar.Name = "tsbGrabar"
        Me.tsbGrabar.Size = New System.Drawing.Size(85, 22)
        Me.tsbGrabar.Text = "&Grabar (F4)"
        '
        'tss2
        '
        Me.tss2.Name = "tss2"
        Me.tss2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(59, 22)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'grbProducto
        '
        Me.grbProducto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbProducto.Controls.Add(Me.bscNombreServicio)
        Me.grbProducto.Controls.Add(Me.txtCantidad)
        Me.grbProducto.Controls.Add(Me.Label1)
        Me.grbProducto.Controls.Add(Me.btnEliminar)
        Me.grbProducto.Controls.Add(Me.btnInsertar)
        Me.grbProducto.Controls.Add(Me.btnLimpiarProducto)
        Me.grbProducto.Controls.Add(Me.bscCodigoServicio)
        Me.grbProducto.Controls.Add(Me.lblCodProducto)
        Me.grbProducto.Controls.Add(Me.txtTotalProducto)
        Me.grbProducto.Controls.Add(Me.txtPrecio)
        Me.grbProducto.Controls.Add(Me.llbTotalProducto)
        Me.grbProducto.Controls.Add(Me.lblPrecio)
        Me.grbProducto.Controls.Add(Me.lblProducto)
        Me.grbProducto.Location = New System.Drawing.Point(12, 112)
        Me.grbProducto.Name = "grbProducto"
        Me.grbProducto.Size = New System.Drawing.Size(860, 56)
        Me.grbProducto.TabIndex = 1
        Me.grbProducto.TabStop = False
        Me.grbProducto.Text = "Servicio"
        '
        'bscNombreServicio
        '
        Me.bscNombreServicio.AyudaAncho = 608
        Me.bscNombreServicio.BindearPropiedadControl = Nothing
        Me.bscNombreServicio.BindearPropiedadEntidad = Nothing
        Me.bscNombreServicio.ColumnasAlineacion = Nothing
        Me.bscNombreServicio.ColumnasAncho = Nothing
        Me.bscNombreServicio.ColumnasFormato = Nothing
        Me.bscNombreServicio.ColumnasOcultas = Nothing
        Me.bscNombreServicio.ColumnasTitulos = Nothing
        Me.bscNombreServicio.Datos = Nothing
        Me.bscNombreServicio.FilaDevuelta = Nothing
        Me.bscNombreServicio.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreServicio.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreServicio.IsDecimal = False
        Me.bscNombreServicio.IsNumber = False
        Me.bscNombreServicio.IsPK = False
        Me.bscNombreServicio.IsRequired = False
        Me.bscNombreServicio.Key = ""
        Me.bscNombreServicio.LabelAsoc = Me.lblProducto
        Me.bscNombreServicio.Location = New System.Drawing.Point(182, 29)
        Me.bscNombreServicio.MaxLengh = "32767"
        Me.bscNombreServicio.Name = "bscNombreServicio"
        Me.bscNombreServicio.Permitido = True
        Me.bscNombreServicio.Selecciono = False
        Me.bscNombreServicio.Size = New System.Drawing.Size(419, 20)
        Me.bscNombreServicio.TabIndex = 2
        Me.bscNombreServicio.Titulo = Nothing
        '
        'lblCodProducto
        '
        Me.lblCodProducto.AutoSize = True
        Me.lblCodProducto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodProducto.Location = New System.Drawing.Point(53, 14)
        Me.lblCodProducto.Name = "lblCodProducto"
        Me.lblCodProducto.Size = New System.Drawing.Size(40, 13)
        Me.lblCodProducto.TabIndex = 1
        Me.lblCodProducto.Text = "Código"
        '
        'txtCantidad
        '
        Me.txtCantidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCantidad.BindearPropiedadControl = Nothing
        Me.txtCantidad.BindearPropiedadEntidad = Nothing
        Me.txtCantidad.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCantidad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCantidad.Formato = "##0.00"
        Me.txtCantidad.IsDecimal = True
        Me.txtCantidad.IsNumber = True
        Me.txtCantidad.IsPK = False
        Me.txtCantidad.IsRequired = False
        Me.txtCantidad.Key = ""
        Me.txtCantidad.LabelAsoc = Me.Label1
        Me.txtCantidad.Location = New System.Drawing.Point(605, 29)
        Me.txtCantidad.MaxLength = 10
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(55, 20)
        Me.txtCantidad.TabIndex = 4
        Me.txtCantidad.Text = "0.00"
        Me.txtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(602, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Cantidad"
        '
        'btnEliminar
        '
        Me.btnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.Location = New System.Drawing.Point(821, 14)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(37, 37)
        Me.btnEliminar.TabIndex = 11
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEliminar.UseVisualStyleBackColor = True
        '
        'btnInsertar
        '
        Me.btnInsertar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInsertar.Image = CType(resources.GetObject("btnInsertar.Image"), System.Drawing.Image)
        Me.btnInsertar.Location = New System.Drawing.Point(780, 14)
        Me.btnInsertar.Name = "btnInsertar"
        Me.btnInsertar.Size = New System.Drawing.Size(37, 37)
        Me.btnInsertar.TabIndex = 10
        Me.btnInsertar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnInsertar.UseVisualStyleBackColor = True
        '
        'btnLimpiarProducto
        '
        Me.btnLimpiarProducto.Image = My.Resources.Resources.refresh_32
        Me.btnLimpiarProducto.Location = New System.Drawing.Point(9, 13)
        Me.btnLimpiarProducto.Name = "btnLimpiarProducto"
        Me.btnLimpiarProducto.Size = New System.Drawing.Size(37, 37)
        Me.btnLimpiarProducto.TabIndex = 12
        Me.btnLimpiarProducto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLimpiarProducto.UseVisualStyleBackColor = True
        '
        'bscCodigoServicio
        '
        Me.bscCodigoServicio.AyudaAncho = 608
        Me.bscCodigoServicio.BindearPropiedadControl = Nothing
        Me.bscCodigoServicio.BindearPropiedadEntidad = Nothing
        Me.bscCodigoServicio.ColumnasAlineacion = Nothing
        Me.bscCodigoServicio.ColumnasAncho = Nothing
        Me.bscCodigoServicio.ColumnasFormato = Nothing
        Me.bscCodigoServicio.ColumnasOcultas = Nothing
        Me.bscCodigoServicio.ColumnasTitulos = Nothing
        Me.bscCodigoServicio.Datos = Nothing
        Me.bscCodigoServicio.FilaDevuelta = Nothing
        Me.bscCodigoServicio.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoServicio.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoServicio.IsDecimal = False
        Me.bscCodigoServicio.IsNumber = True
        Me.bscCodigoServicio.IsPK = False
        Me.bscCodigoServicio.IsRequired = False
        Me.bscCodigoServicio.Key = ""
        Me.bscCodigoServicio.LabelAsoc = Me.lblCodProducto
        Me.bscCodigoServicio.Location = New System.Drawing.Point(54, 30)
        Me.bscCodigoServicio.MaxLengh = "32767"
        Me.bscCodigoServicio.Name = "bscCodigoServicio"
        Me.bscCodigoServicio.Permitido = True
        Me.bscCodigoServicio.Selecciono = False
        Me.bscCodigoServicio.Size = New System.Drawing.Size(121, 20)
        Me.bscCodigoServicio.TabIndex = 0
        Me.bscCodigoServicio.Titulo = Nothing
        '
        'txtTotalProducto
        '
        Me.txtTotalProducto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalProducto.BindearPropiedadControl = Nothing
        Me.txtTotalProducto.BindearPropiedadEntidad = Nothing
        Me.txtTotalProducto.Enabled = False
        Me.txtTotalProducto.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalProducto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalProducto.Formato = "##0.00"
        Me.txtTotalProducto.IsDecimal = False
        Me.txtTotalProducto.IsNumber = True
        Me.txtTotalProducto.IsPK = False
        Me.txtTotalProducto.IsRequired = False
        Me.txtTotalProducto.Key = ""
        Me.txtTotalProducto.LabelAsoc = Me.llbTotalProducto
        Me.txtTotalProducto.Location = New System.Drawing.Point(723, 29)
        Me.txtTotalProducto.MaxLength = 100
        Me.txtTotalProducto.Name = "txtTotalProducto"
        Me.txtTotalProducto.Size = New System.Drawing.Size(55, 20)
        Me.txtTotalProducto.TabIndex = 8
        Me.txtTotalProducto.TabStop = False
        Me.txtTotalProducto.Text = "0.00"
        Me.txtTotalProducto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'llbTotalProducto
        '
        Me.llbTotalProducto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llbTotalProducto.AutoSize = True
        Me.llbTotalProducto.Location = New System.Drawing.Point(733, 13)
        Me.llbTotalProducto.Name = "llbTotalProducto"
        Me.llbTotalProducto.Size = New System.Drawing.Size(31, 13)
        Me.llbTotalProducto.TabIndex = 9
        Me.llbTotalProducto.Text = "Total"
        '
        'txtPrecio
        '
        Me.txtPrecio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrecio.BindearPropiedadControl = Nothing
        Me.txtPrecio.BindearPropiedadEntidad = Nothing
        Me.txtPrecio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPrecio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPrecio.Formato = "##0.00"
        Me.txtPrecio.IsDecimal = True
        Me.txtPrecio.IsNumber = True
        Me.txtPrecio.IsPK = False
        Me.txtPrecio.IsRequired = False
        Me.txtPrecio.Key = ""
        Me.txtPrecio.LabelAsoc = Me.lblPrecio
        Me.txtPrecio.Location = New System.Drawing.Point(664, 29)
        Me.txtPrecio.MaxLength = 10
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(55, 20)
        Me.txtPrecio.TabIndex = 6
        Me.txtPrecio.Text = "0.00"
        Me.txtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPrecio
        '
        Me.lblPrecio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrecio.AutoSize = True
        Me.lblPrecio.Location = New System.Drawing.Point(671, 13)
        Me.lblPrecio.Name = "lblPrecio"
        Me.lblPrecio.Size = New System.Drawing.Size(37, 13)
        Me.lblPrecio.TabIndex = 7
        Me.lblPrecio.Text = "Precio"
        '
        'lblProducto
        '
        Me.lblProducto.AutoSize = True
        Me.lblProducto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProducto.Location = New System.Drawing.Point(178, 13)
        Me.lblProducto.Name = "lblProducto"
        Me.lblProducto.Size = New System.Drawing.Size(45, 13)
        Me.lblProducto.TabIndex = 3
        Me.lblProducto.Text = "Servicio"
        '
        'grbEmbarcacion
        '
        Me.grbEmbarcacion.Controls.Add(Me.dtpFecha)
        Me.grbEmbarcacion.Controls.Add(Me.lblFecha)
        Me.grbEmbarcacion.Controls.Add(Me.txtEstado)
        Me.grbEmbarcacion.Controls.Add(Me.lblEstado)
        Me.grbEmbarcacion.Controls.Add(Me.bscMatriculaEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblMatricula)
        Me.grbEmbarcacion.Controls.Add(Me.bscNombreEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.bscCodigoEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblNombreEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblCodigoEmbarcacion)
        Me.grbEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grbEmbarcacion.Location = New System.Drawing.Point(12, 33)
        Me.grbEmbarcacion.Name = "grbEmbarcacion"
        Me.grbEmbarcacion.Size = New System.Drawing.Size(857, 74)
        Me.grbEmbarcacion.TabIndex = 0
        Me.grbEmbarcacion.TabStop = False
        Me.grbEmbarcacion.Text = "Embarcación"
        '
        'dtpFecha
        '
        Me.dtpFecha.BindearPropiedadControl = ""
        Me.dtpFecha.BindearPropiedadEntidad = ""
        Me.dtpFecha.CustomFormat = "dd/MM/yyyy"
        Me.dtpFecha.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFecha.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFecha.IsPK = True
        Me.dtpFecha.IsRequired = False
        Me.dtpFecha.Key = ""
        Me.dtpFecha.LabelAsoc = Me.lblFecha
        Me.dtpFecha.Location = New System.Drawing.Point(736, 37)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(95, 20)
        Me.dtpFecha.TabIndex = 8
        '
        'lblFecha
        '
        Me.lblFecha.AutoSize = True
        Me.lblFecha.Location = New System.Drawing.Point(739, 21)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(37, 13)
        Me.lblFecha.TabIndex = 9
        Me.lblFecha.Text = "Fecha"
        '
        'txtEstado
        '
        Me.txtEstado.BindearPropiedadControl = "Text"
        Me.txtEstado.BindearPropiedadEntidad = "Estado"
        Me.txtEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtEstado.Formato = ""
        Me.txtEstado.IsDecimal = False
        Me.txtEstado.IsNumber = False
        Me.txtEstado.IsPK = False
        Me.txtEstado.IsRequired = True
        Me.txtEstado.Key = ""
        Me.txtEstado.LabelAsoc = Me.lblEstado
        Me.txtEstado.Location = New System.Drawing.Point(630, 37)
        Me.txtEstado.MaxLength = 10
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(100, 20)
        Me.txtEstado.TabIndex = 6
        Me.txtEstado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblEstado.Location = New System.Drawing.Point(627, 21)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(40, 13)
        Me.lblEstado.TabIndex = 7
        Me.lblEstado.Text = "Estado"
        '
        'bscMatriculaEmbarcacion
        '
        Me.bscMatriculaEmbarcacion.AyudaAncho = 608
        Me.bscMatriculaEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscMatriculaEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasAncho = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasFormato = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasOcultas = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasTitulos = Nothing
        Me.bscMatriculaEmbarcacion.Datos = Nothing
        Me.bscMatriculaEmbarcacion.FilaDevuelta = Nothing
        Me.bscMatriculaEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscMatriculaEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscMatriculaEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscMatriculaEmbarcacion.IsDecimal = False
        Me.bscMatriculaEmbarcacion.IsNumber = False
        Me.bscMatriculaEmbarcacion.IsPK = False
        Me.bscMatriculaEmbarcacion.IsRequired = False
        Me.bscMatriculaEmbarcacion.Key = ""
        Me.bscMatriculaEmbarcacion.LabelAsoc = Me.lblMatricula
        Me.bscMatriculaEmbarcacion.Location = New System.Drawing.Point(464, 37)
        Me.bscMatriculaEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscMatriculaEmbarcacion.MaxLengh = "32767"
        Me.bscMatriculaEmbarcacion.Name = "bscMatriculaEmbarcacion"
        Me.bscMatriculaEmbarcacion.Permitido = True
        Me.bscMatriculaEmbarcacion.Selecciono = False
        Me.bscMatriculaEmbarcacion.Size = New System.Drawing.Size(157, 23)
        Me.bscMatriculaEmbarcacion.TabIndex = 4
        Me.bscMatriculaEmbarcacion.Titulo = Nothing
        '
        'lblMatricula
        '
        Me.lblMatricula.AutoSize = True
        Me.lblMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblMatricula.Location = New System.Drawing.Point(461, 20)
        Me.lblMatricula.Name = "lblMatricula"
        Me.lblMatricula.Size = New System.Drawing.Size(50, 13)
        Me.lblMatricula.TabIndex = 5
        Me.lblMatricula.Text = "Matricula"
        '
        'bscNombreEmbarcacion
        '
        Me.bscNombreEmbarcacion.AyudaAncho = 608
        Me.bscNombreEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscNombreEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscNombreEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscNombreEmbarcacion.ColumnasAncho = Nothing
        Me.bscNombreEmbarcacion.ColumnasFormato = Nothing
        Me.bscNombreEmbarcacion.ColumnasOcultas = Nothing
        Me.bscNombreEmbarcacion.ColumnasTitulos = Nothing
        Me.bscNombreEmbarcacion.Datos = Nothing
        Me.bscNombreEmbarcacion.FilaDevuelta = Nothing
        Me.bscNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreEmbarcacion.IsDecimal = False
        Me.bscNombreEmbarcacion.IsNumber = False
        Me.bscNombreEmbarcacion.IsPK = False
        Me.bscNombreEmbarcacion.IsRequired = False
        Me.bscNombreEmbarcacion.Key = ""
        Me.bscNombreEmbarcacion.LabelAsoc = Me.lblNombreEmbarcacion
        Me.bscNombreEmbarcacion.Location = New System.Drawing.Point(155, 37)
        Me.bscNombreEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreEmbarcacion.MaxLengh = "32767"
        Me.bscNombreEmbarcacion.Name = "bscNombreEmbarcacion"
        Me.bscNombreEmbarcacion.Permitido = True
        Me.bscNombreEmbarcacion.Selecciono = False
        Me.bscNombreEmbarcacion.Size = New System.Drawing.Size(303, 23)
        Me.bscNombreEmbarcacion.TabIndex = 2
        Me.bscNombreEmbarcacion.Titulo = Nothing
        '
        'lblNombreEmbarcacion
        '
        Me.lblNombreEmbarcacion.AutoSize = True
        Me.lblNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblNombreEmbarcacion.Location = New System.Drawing.Point(152, 21)
        Me.lblNombreEmbarcacion.Name = "lblNombreEmbarcacion"
        Me.lblNombreEmbarcacion.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreEmbarcacion.TabIndex = 3
        Me.lblNombreEmbarcacion.Text = "Nombre"
        '
        'bscCodigoEmbarcacion
        '
        Me.bscCodigoEmbarcacion.AyudaAncho = 608
        Me.bscCodigoEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscCodigoEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscCodigoEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscCodigoEmbarcacion.ColumnasAncho = Nothing
        Me.bscCodigoEmbarcacion.ColumnasFormato = Nothing
        Me.bscCodigoEmbarcacion.ColumnasOcultas = Nothing
        Me.bscCodigoEmbarcacion.ColumnasTitulos = Nothing
        Me.bscCodigoEmbarcacion.Datos = Nothing
        Me.bscCodigoEmbarcacion.FilaDevuelta = Nothing
        Me.bscCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscCodigoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoEmbarcacion.IsDecimal = False
        Me.bscCodigoEmbarcacion.IsNumber = False
        Me.bscCodigoEmbarcacion.IsPK = False
        Me.bscCodigoEmbarcacion.IsRequired = False
        Me.bscCodigoEmbarcacion.Key = ""
        Me.bscCodigoEmbarcacion.LabelAsoc = Me.lblCodigoEmbarcacion
        Me.bscCodigoEmbarcacion.Location = New System.Drawing.Point(16, 37)
        Me.bscCodigoEmbarcacion.MaxLengh = "32767"
        Me.bscCodigoEmbarcacion.Name = "bscCodigoEmbarcacion"
        Me.bscCodigoEmbarcacion.Permitido = True
        Me.bscCodigoEmbarcacion.Selecciono = False
        Me.bscCodigoEmbarcacion.Size = New System.Drawing.Size(133, 23)
        Me.bscCodigoEmbarcacion.TabIndex = 0
        Me.bscCodigoEmbarcacion.Titulo = Nothing
        '
        'lblCodigoEmbarcacion
        '
        Me.lblCodigoEmbarcacion.AutoSize = True
        Me.lblCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblCodigoEmbarcacion.Location = New System.Drawing.Point(13, 21)
        Me.lblCodigoEmbarcacion.Name = "lblCodigoEmbarcacion"
        Me.lblCodigoEmbarcacion.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoEmbarcacion.TabIndex = 1
        Me.lblCodigoEmbarcacion.Text = "Código"
        '
        'ugDetalle
        '
        Appearance1.TextHAlignAsString = "Right"
        UltraGridColumn3.CellAppearance = Appearance1
        UltraGridColumn3.Header.Caption = "Codigo"
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn3.Width = 80
        UltraGridColumn1.Header.Caption = "Servicio"
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn1.Width = 250
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn4.CellAppearance = Appearance2
        UltraGridColumn4.Format = "N2"
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridColumn4.Width = 80
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance3
        UltraGridColumn2.Format = "N2"
        UltraGridColumn2.Header.VisiblePosition = 3
        UltraGridColumn2.Width = 80
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance4
        UltraGridColumn5.Format = "N2"
        UltraGridColumn5.Header.Caption = "Total"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 80
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn1, UltraGridColumn4, UltraGridColumn2, UltraGridColumn5})
        UltraGridBand1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un titulo de columna aquí para agrupar."
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[True]
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance5
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.FixedHeaderAppearance = Appearance6
        Appearance7.ForeColor = System.Drawing.Color.ForestGreen
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.HotTrackHeaderAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance9
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance10
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.Location = New System.Drawing.Point(15, 174)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(854, 324)
        Me.ugDetalle.TabIndex = 2
        Me.ugDetalle.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        '
        'AsignacionDeServicios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 511)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.grbEmbarcacion)
        Me.Controls.Add(Me.grbProducto)
        Me.Controls.Add(Me.tspBarraSuperior)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "AsignacionDeServicios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asignacion de Servicios"
        Me.tspBarraSuperior.ResumeLayout(False)
        Me.tspBarraSuperior.PerformLayout()
        Me.grbProducto.ResumeLayout(False)
        Me.grbProducto.PerformLayout()
        Me.grbEmbarcacion.ResumeLayout(False)
        Me.grbEmbarcacion.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tspBarraSuperior As System.Windows.Forms.ToolStrip
    Friend WithEvents grbProducto As System.Windows.Forms.GroupBox
    Friend WithEvents btnLimpiarProducto As Brivitia.Controles.Button
    Friend WithEvents bscCodigoServicio As Brivitia.Controles.Buscador
    Friend WithEvents lblCodProducto As Brivitia.Controles.Label
    Friend WithEvents llbTotalProducto As Brivitia.Controles.Label
    Friend WithEvents txtTotalProducto As Brivitia.Controles.TextBox
    Friend WithEvents txtPrecio As Brivitia.Controles.TextBox
    Friend WithEvents lblPrecio As Brivitia.Controles.Label
    Friend WithEvents lblProducto As Brivitia.Controles.Label
    Friend WithEvents btnEliminar As Brivitia.Controles.Button
    Friend WithEvents btnInsertar As Brivitia.Controles.Button
    Public WithEvents tsbNuevo As System.Windows.Forms.ToolStripButton
    Private WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
    Private WithEvents tss2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtCantidad As Brivitia.Controles.TextBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents grbEmbarcacion As System.Windows.Forms.GroupBox
    Friend WithEvents txtEstado As Brivitia.Controles.TextBox
    Friend WithEvents lblEstado As Brivitia.Controles.Label
    Friend WithEvents bscMatriculaEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents lblMatricula As Brivitia.Controles.Label
    Friend WithEvents bscNombreEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents bscCodigoEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents lblCodigoEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents bscNombreServicio As Brivitia.Controles.Buscador
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dtpFecha As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFecha As Brivitia.Controles.Label
End Class
