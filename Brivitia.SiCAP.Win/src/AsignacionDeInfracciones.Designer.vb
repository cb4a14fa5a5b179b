Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AsignacionDeInfracciones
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AsignacionDeInfracciones))
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdServicioEmbarcacion", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreServicioEmbarcacion")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cantidad")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteUnitario")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotal")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tipo")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Observacion")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tspBarraSuperior = New System.Windows.Forms.ToolStrip
        Me.tsbNuevo = New System.Windows.Forms.ToolStripButton
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.grbInfraccion = New System.Windows.Forms.GroupBox
        Me.lblTipoInfraccion = New Brivitia.Controles.Label
        Me.txtTipoInfraccion = New Brivitia.Controles.TextBox
        Me.bscNombreInfraccion = New Brivitia.Controles.Buscador
        Me.lblCodigoInfraccion = New Brivitia.Controles.Label
        Me.txtCantidad = New Brivitia.Controles.TextBox
        Me.lblCantidad = New Brivitia.Controles.Label
        Me.btnEliminar = New Brivitia.Controles.Button
        Me.btnInsertar = New Brivitia.Controles.Button
        Me.btnLimpiarInfraccion = New Brivitia.Controles.Button
        Me.bscCodigoInfraccion = New Brivitia.Controles.Buscador
        Me.txtTotalInfraccion = New Brivitia.Controles.TextBox
        Me.llbTotalInfraccion = New Brivitia.Controles.Label
        Me.txtImporteUnitario = New Brivitia.Controles.TextBox
        Me.lblPrecio = New Brivitia.Controles.Label
        Me.lblNombreInfraccion = New Brivitia.Controles.Label
        Me.grbEmbarcacion = New System.Windows.Forms.GroupBox
        Me.txtObservacion = New Brivitia.Controles.TextBox
        Me.lblObservacion = New Brivitia.Controles.Label
        Me.txtNumero = New Brivitia.Controles.TextBox
        Me.lblNroInfraccion = New Brivitia.Controles.Label
        Me.txtUbicacion = New Brivitia.Controles.TextBox
        Me.lblUbicacion = New Brivitia.Controles.Label
        Me.dtpFecha = New Brivitia.Controles.DateTimePicker
        Me.lblFecha = New Brivitia.Controles.Label
        Me.bscNombre = New Brivitia.Controles.Buscador
        Me.lblNombre = New Brivitia.Controles.Label
        Me.bscCodigoCliente = New Brivitia.Controles.Buscador
        Me.lblNumeroDocumento = New Brivitia.Controles.Label
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgvVisitantes = New Brivitia.Controles.DataGridView
        Me.colTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNroDoc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFoto = New System.Windows.Forms.DataGridViewImageColumn
        Me.colFechaUltimoAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTipoDocVisitante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPassword = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colIdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFechaNacimiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colIdLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Localidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCelular = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCorreoElectronico = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colObservacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFechaAlta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnEliminarVisitante = New Brivitia.Controles.Button
        Me.btnInsertarVisitante = New Brivitia.Controles.Button
        Me.bscPatente = New Brivitia.Controles.Buscador
        Me.cmbTipoDocVisita = New Brivitia.Controles.ComboBox
        Me.lblTipoDocVisita = New Brivitia.Controles.Label
        Me.chbAsignarPatente = New System.Windows.Forms.CheckBox
        Me.chbAsignarVisitante = New System.Windows.Forms.CheckBox
        Me.bscVisitanteNombre = New Brivitia.Controles.Buscador
        Me.lblVisitaNombre = New Brivitia.Controles.Label
        Me.bscVisitanteNroDocumento = New Brivitia.Controles.Buscador
        Me.lblVisitaNroDoc = New Brivitia.Controles.Label
        Me.tspBarraSuperior.SuspendLayout()
        Me.grbInfraccion.SuspendLayout()
        Me.grbEmbarcacion.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvVisitantes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tspBarraSuperior
        '
        Me.tspBarraSuperior.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNuevo, Me.tss1, Me.tsbGrabar, Me.tss2, Me.tsbSalir})
        Me.tspBarraSuperior.Location = New System.Drawing.Point(0, 0)
        Me.tspBarraSuperior.Name = "tspBarraSuperior"
        Me.tspBarraSuperior.Size = New System.Drawing.Size(882, 25)
        Me.tspBarraSuperior.TabIndex = 0
        '
        'tsbNuevo
        '
        Me.tsbNuevo.Image = CType(resources.GetObject("tsbNuevo.Image"), System.Drawing.Image)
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
        Me.tsbGrabar.Image = CType(resources.GetObject("tsbGrabar.Image"), System.Drawing.Image)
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
        Me.tsbSalir.Image = CType(resources.GetObject("tsbSalir.Image"), System.Drawing.Image)
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(59, 22)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'grbInfraccion
        '
        Me.grbInfraccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbInfraccion.Controls.Add(Me.lblTipoInfraccion)
        Me.grbInfraccion.Controls.Add(Me.txtTipoInfraccion)
        Me.grbInfraccion.Controls.Add(Me.bscNombreInfraccion)
        Me.grbInfraccion.Controls.Add(Me.txtCantidad)
        Me.grbInfraccion.Controls.Add(Me.lblCantidad)
        Me.grbInfraccion.Controls.Add(Me.btnEliminar)
        Me.grbInfraccion.Controls.Add(Me.btnInsertar)
        Me.grbInfraccion.Controls.Add(Me.btnLimpiarInfraccion)
        Me.grbInfraccion.Controls.Add(Me.bscCodigoInfraccion)
        Me.grbInfraccion.Controls.Add(Me.lblCodigoInfraccion)
        Me.grbInfraccion.Controls.Add(Me.txtTotalInfraccion)
        Me.grbInfraccion.Controls.Add(Me.txtImporteUnitario)
        Me.grbInfraccion.Controls.Add(Me.llbTotalInfraccion)
        Me.grbInfraccion.Controls.Add(Me.lblPrecio)
        Me.grbInfraccion.Controls.Add(Me.lblNombreInfraccion)
        Me.grbInfraccion.Enabled = False
        Me.grbInfraccion.Location = New System.Drawing.Point(12, 283)
        Me.grbInfraccion.Name = "grbInfraccion"
        Me.grbInfraccion.Size = New System.Drawing.Size(861, 65)
        Me.grbInfraccion.TabIndex = 3
        Me.grbInfraccion.TabStop = False
        Me.grbInfraccion.Text = "Infraccion"
        '
        'lblTipoInfraccion
        '
        Me.lblTipoInfraccion.AutoSize = True
        Me.lblTipoInfraccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoInfraccion.Location = New System.Drawing.Point(347, 18)
        Me.lblTipoInfraccion.Name = "lblTipoInfraccion"
        Me.lblTipoInfraccion.Size = New System.Drawing.Size(28, 13)
        Me.lblTipoInfraccion.TabIndex = 14
        Me.lblTipoInfraccion.Text = "Tipo"
        '
        'txtTipoInfraccion
        '
        Me.txtTipoInfraccion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTipoInfraccion.BindearPropiedadControl = Nothing
        Me.txtTipoInfraccion.BindearPropiedadEntidad = Nothing
        Me.txtTipoInfraccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTipoInfraccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTipoInfraccion.Formato = ""
        Me.txtTipoInfraccion.IsDecimal = False
        Me.txtTipoInfraccion.IsNumber = False
        Me.txtTipoInfraccion.IsPK = False
        Me.txtTipoInfraccion.IsRequired = False
        Me.txtTipoInfraccion.Key = ""
        Me.txtTipoInfraccion.LabelAsoc = Me.lblTipoInfraccion
        Me.txtTipoInfraccion.Location = New System.Drawing.Point(381, 15)
        Me.txtTipoInfraccion.MaxLength = 10
        Me.txtTipoInfraccion.Name = "txtTipoInfraccion"
        Me.txtTipoInfraccion.ReadOnly = True
        Me.txtTipoInfraccion.Size = New System.Drawing.Size(171, 20)
        Me.txtTipoInfraccion.TabIndex = 13
        Me.txtTipoInfraccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bscNombreInfraccion
        '
        Me.bscNombreInfraccion.AyudaAncho = 608
        Me.bscNombreInfraccion.BindearPropiedadControl = Nothing
        Me.bscNombreInfraccion.BindearPropiedadEntidad = Nothing
        Me.bscNombreInfraccion.ColumnasAlineacion = Nothing
        Me.bscNombreInfraccion.ColumnasAncho = Nothing
        Me.bscNombreInfraccion.ColumnasFormato = Nothing
        Me.bscNombreInfraccion.ColumnasOcultas = Nothing
        Me.bscNombreInfraccion.ColumnasTitulos = Nothing
        Me.bscNombreInfraccion.Datos = Nothing
        Me.bscNombreInfraccion.FilaDevuelta = Nothing
        Me.bscNombreInfraccion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreInfraccion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreInfraccion.IsDecimal = False
        Me.bscNombreInfraccion.IsNumber = False
        Me.bscNombreInfraccion.IsPK = False
        Me.bscNombreInfraccion.IsRequired = False
        Me.bscNombreInfraccion.Key = ""
        Me.bscNombreInfraccion.LabelAsoc = Me.lblCodigoInfraccion
        Me.bscNombreInfraccion.Location = New System.Drawing.Point(182, 37)
        Me.bscNombreInfraccion.MaxLengh = "32767"
        Me.bscNombreInfraccion.Name = "bscNombreInfraccion"
        Me.bscNombreInfraccion.Permitido = True
        Me.bscNombreInfraccion.Selecciono = False
        Me.bscNombreInfraccion.Size = New System.Drawing.Size(393, 20)
        Me.bscNombreInfraccion.TabIndex = 2
        Me.bscNombreInfraccion.Titulo = Nothing
        '
        'lblCodigoInfraccion
        '
        Me.lblCodigoInfraccion.AutoSize = True
        Me.lblCodigoInfraccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoInfraccion.Location = New System.Drawing.Point(53, 22)
        Me.lblCodigoInfraccion.Name = "lblCodigoInfraccion"
        Me.lblCodigoInfraccion.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoInfraccion.TabIndex = 1
        Me.lblCodigoInfraccion.Text = "Código"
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
        Me.txtCantidad.LabelAsoc = Me.lblCantidad
        Me.txtCantidad.Location = New System.Drawing.Point(584, 37)
        Me.txtCantidad.MaxLength = 10
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(55, 20)
        Me.txtCantidad.TabIndex = 4
        Me.txtCantidad.Text = "0.00"
        Me.txtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCantidad
        '
        Me.lblCantidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCantidad.AutoSize = True
        Me.lblCantidad.Location = New System.Drawing.Point(581, 21)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(49, 13)
        Me.lblCantidad.TabIndex = 5
        Me.lblCantidad.Text = "Cantidad"
        '
        'btnEliminar
        '
        Me.btnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.Location = New System.Drawing.Point(813, 21)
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
        Me.btnInsertar.Location = New System.Drawing.Point(772, 21)
        Me.btnInsertar.Name = "btnInsertar"
        Me.btnInsertar.Size = New System.Drawing.Size(37, 37)
        Me.btnInsertar.TabIndex = 10
        Me.btnInsertar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnInsertar.UseVisualStyleBackColor = True
        '
        'btnLimpiarInfraccion
        '
        Me.btnLimpiarInfraccion.Image = CType(resources.GetObject("btnLimpiarInfraccion.Image"), System.Drawing.Image)
        Me.btnLimpiarInfraccion.Location = New System.Drawing.Point(9, 21)
        Me.btnLimpiarInfraccion.Name = "btnLimpiarInfraccion"
        Me.btnLimpiarInfraccion.Size = New System.Drawing.Size(37, 37)
        Me.btnLimpiarInfraccion.TabIndex = 12
        Me.btnLimpiarInfraccion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLimpiarInfraccion.UseVisualStyleBackColor = True
        '
        'bscCodigoInfraccion
        '
        Me.bscCodigoInfraccion.AyudaAncho = 608
        Me.bscCodigoInfraccion.BindearPropiedadControl = Nothing
        Me.bscCodigoInfraccion.BindearPropiedadEntidad = Nothing
        Me.bscCodigoInfraccion.ColumnasAlineacion = Nothing
        Me.bscCodigoInfraccion.ColumnasAncho = Nothing
        Me.bscCodigoInfraccion.ColumnasFormato = Nothing
        Me.bscCodigoInfraccion.ColumnasOcultas = Nothing
        Me.bscCodigoInfraccion.ColumnasTitulos = Nothing
        Me.bscCodigoInfraccion.Datos = Nothing
        Me.bscCodigoInfraccion.FilaDevuelta = Nothing
        Me.bscCodigoInfraccion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoInfraccion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoInfraccion.IsDecimal = False
        Me.bscCodigoInfraccion.IsNumber = True
        Me.bscCodigoInfraccion.IsPK = False
        Me.bscCodigoInfraccion.IsRequired = False
        Me.bscCodigoInfraccion.Key = ""
        Me.bscCodigoInfraccion.LabelAsoc = Me.lblCodigoInfraccion
        Me.bscCodigoInfraccion.Location = New System.Drawing.Point(54, 38)
        Me.bscCodigoInfraccion.MaxLengh = "32767"
        Me.bscCodigoInfraccion.Name = "bscCodigoInfraccion"
        Me.bscCodigoInfraccion.Permitido = True
        Me.bscCodigoInfraccion.Selecciono = False
        Me.bscCodigoInfraccion.Size = New System.Drawing.Size(121, 20)
        Me.bscCodigoInfraccion.TabIndex = 0
        Me.bscCodigoInfraccion.Titulo = Nothing
        '
        'txtTotalInfraccion
        '
        Me.txtTotalInfraccion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalInfraccion.BindearPropiedadControl = Nothing
        Me.txtTotalInfraccion.BindearPropiedadEntidad = Nothing
        Me.txtTotalInfraccion.Enabled = False
        Me.txtTotalInfraccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalInfraccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalInfraccion.Formato = "##0.00"
        Me.txtTotalInfraccion.IsDecimal = False
        Me.txtTotalInfraccion.IsNumber = True
        Me.txtTotalInfraccion.IsPK = False
        Me.txtTotalInfraccion.IsRequired = False
        Me.txtTotalInfraccion.Key = ""
        Me.txtTotalInfraccion.LabelAsoc = Me.llbTotalInfraccion
        Me.txtTotalInfraccion.Location = New System.Drawing.Point(702, 37)
        Me.txtTotalInfraccion.MaxLength = 100
        Me.txtTotalInfraccion.Name = "txtTotalInfraccion"
        Me.txtTotalInfraccion.Size = New System.Drawing.Size(55, 20)
        Me.txtTotalInfraccion.TabIndex = 8
        Me.txtTotalInfraccion.TabStop = False
        Me.txtTotalInfraccion.Text = "0.00"
        Me.txtTotalInfraccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'llbTotalInfraccion
        '
        Me.llbTotalInfraccion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llbTotalInfraccion.AutoSize = True
        Me.llbTotalInfraccion.Location = New System.Drawing.Point(712, 21)
        Me.llbTotalInfraccion.Name = "llbTotalInfraccion"
        Me.llbTotalInfraccion.Size = New System.Drawing.Size(31, 13)
        Me.llbTotalInfraccion.TabIndex = 9
        Me.llbTotalInfraccion.Text = "Total"
        '
        'txtImporteUnitario
        '
        Me.txtImporteUnitario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtImporteUnitario.BindearPropiedadControl = Nothing
        Me.txtImporteUnitario.BindearPropiedadEntidad = Nothing
        Me.txtImporteUnitario.ForeColorFocus = System.Drawing.Color.Red
        Me.txtImporteUnitario.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtImporteUnitario.Formato = "##0.00"
        Me.txtImporteUnitario.IsDecimal = True
        Me.txtImporteUnitario.IsNumber = True
        Me.txtImporteUnitario.IsPK = False
        Me.txtImporteUnitario.IsRequired = False
        Me.txtImporteUnitario.Key = ""
        Me.txtImporteUnitario.LabelAsoc = Me.lblPrecio
        Me.txtImporteUnitario.Location = New System.Drawing.Point(643, 37)
        Me.txtImporteUnitario.MaxLength = 10
        Me.txtImporteUnitario.Name = "txtImporteUnitario"
        Me.txtImporteUnitario.Size = New System.Drawing.Size(55, 20)
        Me.txtImporteUnitario.TabIndex = 6
        Me.txtImporteUnitario.Text = "0.00"
        Me.txtImporteUnitario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPrecio
        '
        Me.lblPrecio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrecio.AutoSize = True
        Me.lblPrecio.Location = New System.Drawing.Point(650, 21)
        Me.lblPrecio.Name = "lblPrecio"
        Me.lblPrecio.Size = New System.Drawing.Size(37, 13)
        Me.lblPrecio.TabIndex = 7
        Me.lblPrecio.Text = "Precio"
        '
        'lblNombreInfraccion
        '
        Me.lblNombreInfraccion.AutoSize = True
        Me.lblNombreInfraccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNombreInfraccion.Location = New System.Drawing.Point(178, 21)
        Me.lblNombreInfraccion.Name = "lblNombreInfraccion"
        Me.lblNombreInfraccion.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreInfraccion.TabIndex = 3
        Me.lblNombreInfraccion.Text = "Nombre"
        '
        'grbEmbarcacion
        '
        Me.grbEmbarcacion.Controls.Add(Me.txtObservacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblObservacion)
        Me.grbEmbarcacion.Controls.Add(Me.txtNumero)
        Me.grbEmbarcacion.Controls.Add(Me.lblNroInfraccion)
        Me.grbEmbarcacion.Controls.Add(Me.txtUbicacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblUbicacion)
        Me.grbEmbarcacion.Controls.Add(Me.dtpFecha)
        Me.grbEmbarcacion.Controls.Add(Me.lblFecha)
        Me.grbEmbarcacion.Controls.Add(Me.bscNombre)
        Me.grbEmbarcacion.Controls.Add(Me.bscCodigoCliente)
        Me.grbEmbarcacion.Controls.Add(Me.lblNombre)
        Me.grbEmbarcacion.Controls.Add(Me.lblNumeroDocumento)
        Me.grbEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grbEmbarcacion.Location = New System.Drawing.Point(12, 33)
        Me.grbEmbarcacion.Name = "grbEmbarcacion"
        Me.grbEmbarcacion.Size = New System.Drawing.Size(858, 100)
        Me.grbEmbarcacion.TabIndex = 0
        Me.grbEmbarcacion.TabStop = False
        Me.grbEmbarcacion.Text = "Propietario"
        '
        'txtObservacion
        '
        Me.txtObservacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObservacion.BindearPropiedadControl = Nothing
        Me.txtObservacion.BindearPropiedadEntidad = Nothing
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Me.lblObservacion
        Me.txtObservacion.Location = New System.Drawing.Point(84, 67)
        Me.txtObservacion.MaxLength = 100
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(766, 20)
        Me.txtObservacion.TabIndex = 15
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblObservacion.Location = New System.Drawing.Point(4, 71)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(67, 13)
        Me.lblObservacion.TabIndex = 16
        Me.lblObservacion.Text = "Observacion"
        '
        'txtNumero
        '
        Me.txtNumero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumero.BindearPropiedadControl = Nothing
        Me.txtNumero.BindearPropiedadEntidad = Nothing
        Me.txtNumero.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumero.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumero.Formato = ""
        Me.txtNumero.IsDecimal = False
        Me.txtNumero.IsNumber = True
        Me.txtNumero.IsPK = False
        Me.txtNumero.IsRequired = True
        Me.txtNumero.Key = ""
        Me.txtNumero.LabelAsoc = Me.lblNroInfraccion
        Me.txtNumero.Location = New System.Drawing.Point(638, 12)
        Me.txtNumero.MaxLength = 30
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(61, 20)
        Me.txtNumero.TabIndex = 7
        Me.txtNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNroInfraccion
        '
        Me.lblNroInfraccion.AutoSize = True
        Me.lblNroInfraccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblNroInfraccion.Location = New System.Drawing.Point(587, 16)
        Me.lblNroInfraccion.Name = "lblNroInfraccion"
        Me.lblNroInfraccion.Size = New System.Drawing.Size(44, 13)
        Me.lblNroInfraccion.TabIndex = 6
        Me.lblNroInfraccion.Text = "Numero"
        '
        'txtUbicacion
        '
        Me.txtUbicacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUbicacion.BindearPropiedadControl = Nothing
        Me.txtUbicacion.BindearPropiedadEntidad = Nothing
        Me.txtUbicacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtUbicacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtUbicacion.Formato = ""
        Me.txtUbicacion.IsDecimal = False
        Me.txtUbicacion.IsNumber = False
        Me.txtUbicacion.IsPK = False
        Me.txtUbicacion.IsRequired = False
        Me.txtUbicacion.Key = ""
        Me.txtUbicacion.LabelAsoc = Me.lblUbicacion
        Me.txtUbicacion.Location = New System.Drawing.Point(590, 39)
        Me.txtUbicacion.MaxLength = 30
        Me.txtUbicacion.Name = "txtUbicacion"
        Me.txtUbicacion.Size = New System.Drawing.Size(262, 20)
        Me.txtUbicacion.TabIndex = 5
        '
        'lblUbicacion
        '
        Me.lblUbicacion.AutoSize = True
        Me.lblUbicacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblUbicacion.Location = New System.Drawing.Point(531, 43)
        Me.lblUbicacion.Name = "lblUbicacion"
        Me.lblUbicacion.Size = New System.Drawing.Size(55, 13)
        Me.lblUbicacion.TabIndex = 4
        Me.lblUbicacion.Text = "Ubicacion"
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
        Me.dtpFecha.Location = New System.Drawing.Point(757, 12)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(95, 20)
        Me.dtpFecha.TabIndex = 9
        '
        'lblFecha
        '
        Me.lblFecha.AutoSize = True
        Me.lblFecha.Location = New System.Drawing.Point(714, 16)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(37, 13)
        Me.lblFecha.TabIndex = 8
        Me.lblFecha.Text = "Fecha"
        '
        'bscNombre
        '
        Me.bscNombre.AyudaAncho = 608
        Me.bscNombre.BindearPropiedadControl = Nothing
        Me.bscNombre.BindearPropiedadEntidad = Nothing
        Me.bscNombre.ColumnasAlineacion = Nothing
        Me.bscNombre.ColumnasAncho = Nothing
        Me.bscNombre.ColumnasFormato = Nothing
        Me.bscNombre.ColumnasOcultas = Nothing
        Me.bscNombre.ColumnasTitulos = Nothing
        Me.bscNombre.Datos = Nothing
        Me.bscNombre.FilaDevuelta = Nothing
        Me.bscNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombre.IsDecimal = False
        Me.bscNombre.IsNumber = False
        Me.bscNombre.IsPK = False
        Me.bscNombre.IsRequired = False
        Me.bscNombre.Key = ""
        Me.bscNombre.LabelAsoc = Me.lblNombre
        Me.bscNombre.Location = New System.Drawing.Point(220, 38)
        Me.bscNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombre.MaxLengh = "32767"
        Me.bscNombre.Name = "bscNombre"
        Me.bscNombre.Permitido = True
        Me.bscNombre.Selecciono = False
        Me.bscNombre.Size = New System.Drawing.Size(303, 23)
        Me.bscNombre.TabIndex = 2
        Me.bscNombre.Titulo = Nothing
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblNombre.Location = New System.Drawing.Point(217, 24)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 3
        Me.lblNombre.Text = "Nombre"
        '
        'bscCodigoCliente
        '
        Me.bscCodigoCliente.AyudaAncho = 608
        Me.bscCodigoCliente.BindearPropiedadControl = Nothing
        Me.bscCodigoCliente.BindearPropiedadEntidad = Nothing
        Me.bscCodigoCliente.ColumnasAlineacion = Nothing
        Me.bscCodigoCliente.ColumnasAncho = Nothing
        Me.bscCodigoCliente.ColumnasFormato = Nothing
        Me.bscCodigoCliente.ColumnasOcultas = Nothing
        Me.bscCodigoCliente.ColumnasTitulos = Nothing
        Me.bscCodigoCliente.Datos = Nothing
        Me.bscCodigoCliente.FilaDevuelta = Nothing
        Me.bscCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscCodigoCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoCliente.IsDecimal = False
        Me.bscCodigoCliente.IsNumber = False
        Me.bscCodigoCliente.IsPK = False
        Me.bscCodigoCliente.IsRequired = False
        Me.bscCodigoCliente.Key = ""
        Me.bscCodigoCliente.LabelAsoc = Me.lblNumeroDocumento
        Me.bscCodigoCliente.Location = New System.Drawing.Point(84, 38)
        Me.bscCodigoCliente.MaxLengh = "32767"
        Me.bscCodigoCliente.Name = "bscCodigoCliente"
        Me.bscCodigoCliente.Permitido = True
        Me.bscCodigoCliente.Selecciono = False
        Me.bscCodigoCliente.Size = New System.Drawing.Size(133, 23)
        Me.bscCodigoCliente.TabIndex = 0
        Me.bscCodigoCliente.Titulo = Nothing
        '
        'lblNumeroDocumento
        '
        Me.lblNumeroDocumento.AutoSize = True
        Me.lblNumeroDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblNumeroDocumento.Location = New System.Drawing.Point(81, 24)
        Me.lblNumeroDocumento.Name = "lblNumeroDocumento"
        Me.lblNumeroDocumento.Size = New System.Drawing.Size(40, 13)
        Me.lblNumeroDocumento.TabIndex = 1
        Me.lblNumeroDocumento.Text = "Código"
        '
        'ugDetalle
        '
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance3
        UltraGridColumn1.Header.Caption = "Codigo"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 80
        UltraGridColumn2.Header.Caption = "Infraccion"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 248
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn3.CellAppearance = Appearance4
        UltraGridColumn3.Format = "N2"
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.Width = 80
        Appearance5.TextHAlignAsString = "Right"
        UltraGridColumn4.CellAppearance = Appearance5
        UltraGridColumn4.Format = "N2"
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Width = 80
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance6
        UltraGridColumn5.Format = "N2"
        UltraGridColumn5.Header.Caption = "Total"
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Width = 80
        UltraGridColumn6.Header.VisiblePosition = 2
        UltraGridColumn6.Width = 197
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 274
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        UltraGridBand1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un titulo de columna aquí para agrupar."
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[True]
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance1
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.FixedHeaderAppearance = Appearance2
        Appearance9.ForeColor = System.Drawing.Color.ForestGreen
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.HotTrackHeaderAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance11
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance12
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.Location = New System.Drawing.Point(12, 354)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(854, 249)
        Me.ugDetalle.TabIndex = 4
        Me.ugDetalle.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgvVisitantes)
        Me.GroupBox1.Controls.Add(Me.btnEliminarVisitante)
        Me.GroupBox1.Controls.Add(Me.btnInsertarVisitante)
        Me.GroupBox1.Controls.Add(Me.bscPatente)
        Me.GroupBox1.Controls.Add(Me.cmbTipoDocVisita)
        Me.GroupBox1.Controls.Add(Me.chbAsignarPatente)
        Me.GroupBox1.Controls.Add(Me.chbAsignarVisitante)
        Me.GroupBox1.Controls.Add(Me.lblTipoDocVisita)
        Me.GroupBox1.Controls.Add(Me.bscVisitanteNombre)
        Me.GroupBox1.Controls.Add(Me.bscVisitanteNroDocumento)
        Me.GroupBox1.Controls.Add(Me.lblVisitaNombre)
        Me.GroupBox1.Controls.Add(Me.lblVisitaNroDoc)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 133)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(861, 144)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'dgvVisitantes
        '
        Me.dgvVisitantes.AllowUserToAddRows = False
        Me.dgvVisitantes.AllowUserToDeleteRows = False
        Me.dgvVisitantes.AllowUserToResizeRows = False
        Me.dgvVisitantes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVisitantes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipoDoc, Me.colNroDoc, Me.colNombre, Me.colFoto, Me.colFechaUltimoAcceso, Me.colTipoDocVisitante, Me.colUsuario, Me.colPassword, Me.colIdSucursal, Me.colFechaNacimiento, Me.colDireccion, Me.colIdLocalidad, Me.Localidad, Me.colCelular, Me.colTelefono, Me.colCorreoElectronico, Me.colObservacion, Me.colFechaAlta})
        Me.dgvVisitantes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvVisitantes.Location = New System.Drawing.Point(416, 19)
        Me.dgvVisitantes.Name = "dgvVisitantes"
        Me.dgvVisitantes.RowHeadersVisible = False
        Me.dgvVisitantes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVisitantes.Size = New System.Drawing.Size(439, 115)
        Me.dgvVisitantes.TabIndex = 11
        '
        'colTipoDoc
        '
        Me.colTipoDoc.DataPropertyName = "TipoDocumento"
        Me.colTipoDoc.HeaderText = "Tipo Doc."
        Me.colTipoDoc.Name = "colTipoDoc"
        Me.colTipoDoc.ReadOnly = True
        Me.colTipoDoc.Width = 80
        '
        'colNroDoc
        '
        Me.colNroDoc.DataPropertyName = "NroDocVisitante"
        Me.colNroDoc.HeaderText = "Nro. Doc."
        Me.colNroDoc.Name = "colNroDoc"
        Me.colNroDoc.ReadOnly = True
        Me.colNroDoc.Width = 90
        '
        'colNombre
        '
        Me.colNombre.DataPropertyName = "NombreVisitante"
        Me.colNombre.HeaderText = "Nombre"
        Me.colNombre.Name = "colNombre"
        Me.colNombre.ReadOnly = True
        Me.colNombre.Width = 250
        '
        'colFoto
        '
        Me.colFoto.DataPropertyName = "Foto"
        Me.colFoto.HeaderText = "Foto"
        Me.colFoto.Name = "colFoto"
        Me.colFoto.ReadOnly = True
        Me.colFoto.Visible = False
        Me.colFoto.Width = 150
        '
        'colFechaUltimoAcceso
        '
        Me.colFechaUltimoAcceso.DataPropertyName = "FechaUltimoAcceso"
        Me.colFechaUltimoAcceso.HeaderText = "Ingreso anterior"
        Me.colFechaUltimoAcceso.Name = "colFechaUltimoAcceso"
        Me.colFechaUltimoAcceso.Visible = False
        Me.colFechaUltimoAcceso.Width = 110
        '
        'colTipoDocVisitante
        '
        Me.colTipoDocVisitante.DataPropertyName = "TipoDocVisitante"
        Me.colTipoDocVisitante.HeaderText = "TipoDocVisitante"
        Me.colTipoDocVisitante.Name = "colTipoDocVisitante"
        Me.colTipoDocVisitante.Visible = False
        '
        'colUsuario
        '
        Me.colUsuario.DataPropertyName = "Usuario"
        Me.colUsuario.HeaderText = "Usuario"
        Me.colUsuario.Name = "colUsuario"
        Me.colUsuario.Visible = False
        '
        'colPassword
        '
        Me.colPassword.DataPropertyName = "Password"
        Me.colPassword.HeaderText = "Password"
        Me.colPassword.Name = "colPassword"
        Me.colPassword.Visible = False
        '
        'colIdSucursal
        '
        Me.colIdSucursal.DataPropertyName = "IdSucursal"
        Me.colIdSucursal.HeaderText = "IdSucursal"
        Me.colIdSucursal.Name = "colIdSucursal"
        Me.colIdSucursal.Visible = False
        '
        'colFechaNacimiento
        '
        Me.colFechaNacimiento.DataPropertyName = "FechaNacimiento"
        Me.colFechaNacimiento.HeaderText = "FechaNacimiento"
        Me.colFechaNacimiento.Name = "colFechaNacimiento"
        Me.colFechaNacimiento.Visible = False
        '
        'colDireccion
        '
        Me.colDireccion.DataPropertyName = "Direccion"
        Me.colDireccion.HeaderText = "Direccion"
        Me.colDireccion.Name = "colDireccion"
        Me.colDireccion.Visible = False
        '
        'colIdLocalidad
        '
        Me.colIdLocalidad.DataPropertyName = "IdLocalidad"
        Me.colIdLocalidad.HeaderText = "Cod.Postal"
        Me.colIdLocalidad.Name = "colIdLocalidad"
        Me.colIdLocalidad.Visible = False
        '
        'Localidad
        '
        Me.Localidad.DataPropertyName = "Localidad"
        Me.Localidad.HeaderText = "Localidad"
        Me.Localidad.Name = "Localidad"
        Me.Localidad.Visible = False
        '
        'colCelular
        '
        Me.colCelular.DataPropertyName = "Celular"
        Me.colCelular.HeaderText = "Celular"
        Me.colCelular.Name = "colCelular"
        Me.colCelular.Visible = False
        '
        'colTelefono
        '
        Me.colTelefono.DataPropertyName = "Telefono"
        Me.colTelefono.HeaderText = "Telefono"
        Me.colTelefono.Name = "colTelefono"
        Me.colTelefono.Visible = False
        '
        'colCorreoElectronico
        '
        Me.colCorreoElectronico.DataPropertyName = "CorreoElectronico"
        Me.colCorreoElectronico.HeaderText = "CorreoElectronico"
        Me.colCorreoElectronico.Name = "colCorreoElectronico"
        Me.colCorreoElectronico.Visible = False
        '
        'colObservacion
        '
        Me.colObservacion.DataPropertyName = "Observacion"
        Me.colObservacion.HeaderText = "Observacion"
        Me.colObservacion.Name = "colObservacion"
        Me.colObservacion.Visible = False
        '
        'colFechaAlta
        '
        Me.colFechaAlta.DataPropertyName = "FechaAlta"
        Me.colFechaAlta.HeaderText = "FechaAlta"
        Me.colFechaAlta.Name = "colFechaAlta"
        Me.colFechaAlta.Visible = False
        '
        'btnEliminarVisitante
        '
        Me.btnEliminarVisitante.Image = CType(resources.GetObject("btnEliminarVisitante.Image"), System.Drawing.Image)
        Me.btnEliminarVisitante.Location = New System.Drawing.Point(373, 59)
        Me.btnEliminarVisitante.Name = "btnEliminarVisitante"
        Me.btnEliminarVisitante.Size = New System.Drawing.Size(37, 37)
        Me.btnEliminarVisitante.TabIndex = 10
        Me.btnEliminarVisitante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEliminarVisitante.UseVisualStyleBackColor = True
        '
        'btnInsertarVisitante
        '
        Me.btnInsertarVisitante.Image = CType(resources.GetObject("btnInsertarVisitante.Image"), System.Drawing.Image)
        Me.btnInsertarVisitante.Location = New System.Drawing.Point(373, 19)
        Me.btnInsertarVisitante.Name = "btnInsertarVisitante"
        Me.btnInsertarVisitante.Size = New System.Drawing.Size(37, 37)
        Me.btnInsertarVisitante.TabIndex = 9
        Me.btnInsertarVisitante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnInsertarVisitante.UseVisualStyleBackColor = True
        '
        'bscPatente
        '
        Me.bscPatente.AyudaAncho = 608
        Me.bscPatente.BindearPropiedadControl = ""
        Me.bscPatente.BindearPropiedadEntidad = ""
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
        Me.bscPatente.Location = New System.Drawing.Point(119, 17)
        Me.bscPatente.MaxLengh = "32767"
        Me.bscPatente.Name = "bscPatente"
        Me.bscPatente.Permitido = True
        Me.bscPatente.Selecciono = False
        Me.bscPatente.Size = New System.Drawing.Size(139, 20)
        Me.bscPatente.TabIndex = 1
        Me.bscPatente.Titulo = Nothing
        '
        'cmbTipoDocVisita
        '
        Me.cmbTipoDocVisita.BindearPropiedadControl = ""
        Me.cmbTipoDocVisita.BindearPropiedadEntidad = ""
        Me.cmbTipoDocVisita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocVisita.Enabled = False
        Me.cmbTipoDocVisita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocVisita.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocVisita.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocVisita.FormattingEnabled = True
        Me.cmbTipoDocVisita.IsPK = True
        Me.cmbTipoDocVisita.IsRequired = False
        Me.cmbTipoDocVisita.Key = Nothing
        Me.cmbTipoDocVisita.LabelAsoc = Me.lblTipoDocVisita
        Me.cmbTipoDocVisita.Location = New System.Drawing.Point(59, 74)
        Me.cmbTipoDocVisita.Name = "cmbTipoDocVisita"
        Me.cmbTipoDocVisita.Size = New System.Drawing.Size(70, 21)
        Me.cmbTipoDocVisita.TabIndex = 4
        Me.cmbTipoDocVisita.TabStop = False
        '
        'lblTipoDocVisita
        '
        Me.lblTipoDocVisita.AutoSize = True
        Me.lblTipoDocVisita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblTipoDocVisita.Location = New System.Drawing.Point(14, 78)
        Me.lblTipoDocVisita.Name = "lblTipoDocVisita"
        Me.lblTipoDocVisita.Size = New System.Drawing.Size(28, 13)
        Me.lblTipoDocVisita.TabIndex = 3
        Me.lblTipoDocVisita.Text = "Tipo"
        '
        'chbAsignarPatente
        '
        Me.chbAsignarPatente.AutoSize = True
        Me.chbAsignarPatente.Location = New System.Drawing.Point(12, 19)
        Me.chbAsignarPatente.Name = "chbAsignarPatente"
        Me.chbAsignarPatente.Size = New System.Drawing.Size(101, 17)
        Me.chbAsignarPatente.TabIndex = 0
        Me.chbAsignarPatente.Text = "Asignar Patente"
        Me.chbAsignarPatente.UseVisualStyleBackColor = True
        '
        'chbAsignarVisitante
        '
        Me.chbAsignarVisitante.AutoSize = True
        Me.chbAsignarVisitante.Location = New System.Drawing.Point(12, 50)
        Me.chbAsignarVisitante.Name = "chbAsignarVisitante"
        Me.chbAsignarVisitante.Size = New System.Drawing.Size(104, 17)
        Me.chbAsignarVisitante.TabIndex = 2
        Me.chbAsignarVisitante.Text = "Asignar Visitante"
        Me.chbAsignarVisitante.UseVisualStyleBackColor = True
        '
        'bscVisitanteNombre
        '
        Me.bscVisitanteNombre.AyudaAncho = 608
        Me.bscVisitanteNombre.BindearPropiedadControl = Nothing
        Me.bscVisitanteNombre.BindearPropiedadEntidad = Nothing
        Me.bscVisitanteNombre.ColumnasAlineacion = Nothing
        Me.bscVisitanteNombre.ColumnasAncho = Nothing
        Me.bscVisitanteNombre.ColumnasFormato = Nothing
        Me.bscVisitanteNombre.ColumnasOcultas = Nothing
        Me.bscVisitanteNombre.ColumnasTitulos = Nothing
        Me.bscVisitanteNombre.Datos = Nothing
        Me.bscVisitanteNombre.Enabled = False
        Me.bscVisitanteNombre.FilaDevuelta = Nothing
        Me.bscVisitanteNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscVisitanteNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscVisitanteNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscVisitanteNombre.IsDecimal = False
        Me.bscVisitanteNombre.IsNumber = False
        Me.bscVisitanteNombre.IsPK = False
        Me.bscVisitanteNombre.IsRequired = False
        Me.bscVisitanteNombre.Key = ""
        Me.bscVisitanteNombre.LabelAsoc = Me.lblVisitaNombre
        Me.bscVisitanteNombre.Location = New System.Drawing.Point(59, 106)
        Me.bscVisitanteNombre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscVisitanteNombre.MaxLengh = "32767"
        Me.bscVisitanteNombre.Name = "bscVisitanteNombre"
        Me.bscVisitanteNombre.Permitido = True
        Me.bscVisitanteNombre.Selecciono = False
        Me.bscVisitanteNombre.Size = New System.Drawing.Size(351, 23)
        Me.bscVisitanteNombre.TabIndex = 8
        Me.bscVisitanteNombre.Titulo = Nothing
        '
        'lblVisitaNombre
        '
        Me.lblVisitaNombre.AutoSize = True
        Me.lblVisitaNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblVisitaNombre.Location = New System.Drawing.Point(11, 111)
        Me.lblVisitaNombre.Name = "lblVisitaNombre"
        Me.lblVisitaNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblVisitaNombre.TabIndex = 7
        Me.lblVisitaNombre.Text = "Nombre"
        '
        'bscVisitanteNroDocumento
        '
        Me.bscVisitanteNroDocumento.AyudaAncho = 608
        Me.bscVisitanteNroDocumento.BindearPropiedadControl = Nothing
        Me.bscVisitanteNroDocumento.BindearPropiedadEntidad = Nothing
        Me.bscVisitanteNroDocumento.ColumnasAlineacion = Nothing
        Me.bscVisitanteNroDocumento.ColumnasAncho = Nothing
        Me.bscVisitanteNroDocumento.ColumnasFormato = Nothing
        Me.bscVisitanteNroDocumento.ColumnasOcultas = Nothing
        Me.bscVisitanteNroDocumento.ColumnasTitulos = Nothing
        Me.bscVisitanteNroDocumento.Datos = Nothing
        Me.bscVisitanteNroDocumento.Enabled = False
        Me.bscVisitanteNroDocumento.FilaDevuelta = Nothing
        Me.bscVisitanteNroDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscVisitanteNroDocumento.ForeColorFocus = System.Drawing.Color.Red
        Me.bscVisitanteNroDocumento.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscVisitanteNroDocumento.IsDecimal = False
        Me.bscVisitanteNroDocumento.IsNumber = False
        Me.bscVisitanteNroDocumento.IsPK = False
        Me.bscVisitanteNroDocumento.IsRequired = False
        Me.bscVisitanteNroDocumento.Key = ""
        Me.bscVisitanteNroDocumento.LabelAsoc = Me.lblVisitaNroDoc
        Me.bscVisitanteNroDocumento.Location = New System.Drawing.Point(234, 73)
        Me.bscVisitanteNroDocumento.MaxLengh = "32767"
        Me.bscVisitanteNroDocumento.Name = "bscVisitanteNroDocumento"
        Me.bscVisitanteNroDocumento.Permitido = True
        Me.bscVisitanteNroDocumento.Selecciono = False
        Me.bscVisitanteNroDocumento.Size = New System.Drawing.Size(133, 23)
        Me.bscVisitanteNroDocumento.TabIndex = 6
        Me.bscVisitanteNroDocumento.Titulo = Nothing
        '
        'lblVisitaNroDoc
        '
        Me.lblVisitaNroDoc.AutoSize = True
        Me.lblVisitaNroDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblVisitaNroDoc.Location = New System.Drawing.Point(148, 78)
        Me.lblVisitaNroDoc.Name = "lblVisitaNroDoc"
        Me.lblVisitaNroDoc.Size = New System.Drawing.Size(82, 13)
        Me.lblVisitaNroDoc.TabIndex = 5
        Me.lblVisitaNroDoc.Text = "Nro Documento"
        '
        'AsignacionDeInfracciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 610)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.grbEmbarcacion)
        Me.Controls.Add(Me.grbInfraccion)
        Me.Controls.Add(Me.tspBarraSuperior)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "AsignacionDeInfracciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asignación de Infracciones a Propietarios"
        Me.tspBarraSuperior.ResumeLayout(False)
        Me.tspBarraSuperior.PerformLayout()
        Me.grbInfraccion.ResumeLayout(False)
        Me.grbInfraccion.PerformLayout()
        Me.grbEmbarcacion.ResumeLayout(False)
        Me.grbEmbarcacion.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvVisitantes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tspBarraSuperior As System.Windows.Forms.ToolStrip
    Friend WithEvents grbInfraccion As System.Windows.Forms.GroupBox
    Friend WithEvents btnLimpiarInfraccion As Brivitia.Controles.Button
    Friend WithEvents bscCodigoInfraccion As Brivitia.Controles.Buscador
    Friend WithEvents lblCodigoInfraccion As Brivitia.Controles.Label
    Friend WithEvents llbTotalInfraccion As Brivitia.Controles.Label
    Friend WithEvents txtTotalInfraccion As Brivitia.Controles.TextBox
    Friend WithEvents txtImporteUnitario As Brivitia.Controles.TextBox
    Friend WithEvents lblPrecio As Brivitia.Controles.Label
    Friend WithEvents lblNombreInfraccion As Brivitia.Controles.Label
    Friend WithEvents btnEliminar As Brivitia.Controles.Button
    Friend WithEvents btnInsertar As Brivitia.Controles.Button
    Public WithEvents tsbNuevo As System.Windows.Forms.ToolStripButton
    Private WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
    Private WithEvents tss2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtCantidad As Brivitia.Controles.TextBox
    Friend WithEvents lblCantidad As Brivitia.Controles.Label
    Friend WithEvents grbEmbarcacion As System.Windows.Forms.GroupBox
    Friend WithEvents bscNombre As Brivitia.Controles.Buscador
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents bscCodigoCliente As Brivitia.Controles.Buscador
    Friend WithEvents lblNumeroDocumento As Brivitia.Controles.Label
    Friend WithEvents bscNombreInfraccion As Brivitia.Controles.Buscador
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dtpFecha As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFecha As Brivitia.Controles.Label
    Friend WithEvents txtTipoInfraccion As Brivitia.Controles.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTipoDocVisita As Brivitia.Controles.Label
    Friend WithEvents bscVisitanteNombre As Brivitia.Controles.Buscador
    Friend WithEvents lblVisitaNombre As Brivitia.Controles.Label
    Friend WithEvents bscVisitanteNroDocumento As Brivitia.Controles.Buscador
    Friend WithEvents lblVisitaNroDoc As Brivitia.Controles.Label
    Friend WithEvents chbAsignarVisitante As System.Windows.Forms.CheckBox
    Friend WithEvents txtUbicacion As Brivitia.Controles.TextBox
    Friend WithEvents lblUbicacion As Brivitia.Controles.Label
    Friend WithEvents chbAsignarPatente As System.Windows.Forms.CheckBox
    Friend WithEvents bscPatente As Brivitia.Controles.Buscador
    Friend WithEvents cmbTipoDocVisita As Brivitia.Controles.ComboBox
    Friend WithEvents btnEliminarVisitante As Brivitia.Controles.Button
    Friend WithEvents btnInsertarVisitante As Brivitia.Controles.Button
    Friend WithEvents dgvVisitantes As Brivitia.Controles.DataGridView
    Friend WithEvents colTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNroDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFoto As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colFechaUltimoAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTipoDocVisitante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFechaNacimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIdLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Localidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCelular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTelefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCorreoElectronico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colObservacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFechaAlta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtNumero As Brivitia.Controles.TextBox
    Friend WithEvents lblNroInfraccion As Brivitia.Controles.Label
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents lblObservacion As Brivitia.Controles.Label
    Friend WithEvents lblTipoInfraccion As Brivitia.Controles.Label
End Class
End Namespace
