<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TorneosDetalle
    Inherits Brivitia.Win.BaseDetalle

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TorneosDetalle))
        Me.grbTorneo = New System.Windows.Forms.GroupBox()
        Me.grbTarifas = New System.Windows.Forms.GroupBox()
        Me.txtMontoTarifa = New Brivitia.Controles.TextBox()
        Me.dgvTarifas = New Brivitia.Controles.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdTorneo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bscTarifas = New Brivitia.Controles.Buscador()
        Me.btnEliminartarifa = New Brivitia.Controles.Button()
        Me.imlIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAgregarTarifa = New Brivitia.Controles.Button()
        Me.txtMaximoJugadores = New Brivitia.Controles.TextBox()
        Me.lblMaximoJugadores = New Brivitia.Controles.Label()
        Me.grbCategorias = New System.Windows.Forms.GroupBox()
        Me.dgvCategorias = New Brivitia.Controles.DataGridView()
        Me.IdCategoriaTorneo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreCategoriaTorneo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Password = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoSePuedeEliminar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bscCategoriaTorneo = New Brivitia.Controles.Buscador()
        Me.btnEliminarCategoria = New Brivitia.Controles.Button()
        Me.btnAgregarCategoria = New Brivitia.Controles.Button()
        Me.chbEstado = New Brivitia.Controles.CheckBox()
        Me.lblFechaFin = New Brivitia.Controles.Label()
        Me.dtpFechaFin = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaInicio = New Brivitia.Controles.Label()
        Me.dtpFechaInicio = New Brivitia.Controles.DateTimePicker()
        Me.txtId = New Brivitia.Controles.TextBox()
        Me.lblNroDoc = New Brivitia.Controles.Label()
        Me.lblCategoria = New Brivitia.Controles.Label()
        Me.cmbTipoTorneo = New Brivitia.Controles.ComboBox()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.txtNombre = New Brivitia.Controles.TextBox()
        Me.lnkAgregarTodasTarifas = New System.Windows.Forms.LinkLabel()
        Me.grbTorneo.SuspendLayout()
        Me.grbTarifas.SuspendLayout()
        CType(Me.dgvTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbCategorias.SuspendLayout()
        CType(Me.dgvCategorias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(413, 390)
        Me.btnAceptar.TabIndex = 1
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(499, 390)
        '
        'grbTorneo
        '
        Me.grbTorneo.Controls.Add(Me.grbTarifas)
        Me.grbTorneo.Controls.Add(Me.txtMaximoJugadores)
        Me.grbTorneo.Controls.Add(Me.lblMaximoJugadores)
        Me.grbTorneo.Controls.Add(Me.grbCategorias)
        Me.grbTorneo.Controls.Add(Me.chbEstado)
        Me.grbTorneo.Controls.Add(Me.lblFechaFin)
        Me.grbTorneo.Controls.Add(Me.dtpFechaFin)
        Me.grbTorneo.Controls.Add(Me.lblFechaInicio)
        Me.grbTorneo.Controls.Add(Me.dtpFechaInicio)
        Me.grbTorneo.Controls.Add(Me.txtId)
        Me.grbTorneo.Controls.Add(Me.lblCategoria)
        Me.grbTorneo.Controls.Add(Me.lblNroDoc)
        Me.grbTorneo.Controls.Add(Me.cmbTipoTorneo)
        Me.grbTorneo.Controls.Add(Me.lblNombre)
        Me.grbTorneo.Controls.Add(Me.txtNombre)
        Me.grbTorneo.Location = New System.Drawing.Point(12, 5)
        Me.grbTorneo.Name = "grbTorneo"
        Me.grbTorneo.Size = New System.Drawing.Size(567, 382)
        Me.grbTorneo.TabIndex = 0
        Me.grbTorneo.TabStop = False
        '
        'grbTarifas
        '
        Me.grbTarifas.Controls.Add(Me.txtMontoTarifa)
        Me.grbTarifas.Controls.Add(Me.dgvTarifas)
        Me.grbTarifas.Controls.Add(Me.bscTarifas)
        Me.grbTarifas.Controls.Add(Me.btnEliminartarifa)
        Me.grbTarifas.Controls.Add(Me.btnAgregarTarifa)
        Me.grbTarifas.Location = New System.Drawing.Point(18, 101)
        Me.grbTarifas.Name = "grbTarifas"
        Me.grbTarifas.Size = New System.Drawing.Size(307, 275)
        Me.grbTarifas.TabIndex = 18
        Me.grbTarifas.TabStop = False
        Me.grbTarifas.Text = "Tarifas"
        '
        'txtMontoTarifa
        '
        Me.txtMontoTarifa.BindearPropiedadControl = ""
        Me.txtMontoTarifa.BindearPropiedadEntidad = ""
        Me.txtMontoTarifa.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMontoTarifa.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMontoTarifa.Formato = ""
        Me.txtMontoTarifa.IsDecimal = True
        Me.txtMontoTarifa.IsNumber = True
        Me.txtMontoTarifa.IsPK = False
        Me.txtMontoTarifa.IsRequired = False
        Me.txtMontoTarifa.Key = ""
        Me.txtMontoTarifa.LabelAsoc = Nothing
        Me.txtMontoTarifa.Location = New System.Drawing.Point(192, 19)
        Me.txtMontoTarifa.MaxLength = 12
        Me.txtMontoTarifa.Name = "txtMontoTarifa"
        Me.txtMontoTarifa.Size = New System.Drawing.Size(53, 20)
        Me.txtMontoTarifa.TabIndex = 4
        Me.txtMontoTarifa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgvTarifas
        '
        Me.dgvTarifas.AllowUserToAddRows = False
        Me.dgvTarifas.AllowUserToDeleteRows = False
        Me.dgvTarifas.AllowUserToResizeColumns = False
        Me.dgvTarifas.AllowUserToResizeRows = False
        Me.dgvTarifas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTarifas.ColumnHeadersVisible = False
        Me.dgvTarifas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Monto, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.IdTorneo})
        Me.dgvTarifas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvTarifas.Location = New System.Drawing.Point(11, 46)
        Me.dgvTarifas.Name = "dgvTarifas"
        Me.dgvTarifas.RowHeadersVisible = False
        Me.dgvTarifas.RowHeadersWidth = 21
        Me.dgvTarifas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.dgvTarifas.RowTemplate.Height = 20
        Me.dgvTarifas.Size = New System.Drawing.Size(286, 223)
        Me.dgvTarifas.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IdTarifaGolf"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "NombreTarifaGolf"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Usuario"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Usuario"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        Me.Monto.DefaultCellStyle = DataGridViewCellStyle1
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Password"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Password"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "IdSucursal"
        Me.DataGridViewTextBoxColumn5.HeaderText = "IdSucursal"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "TarifaGolf"
        Me.DataGridViewTextBoxColumn6.HeaderText = "TarifaGolf"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'IdTorneo
        '
        Me.IdTorneo.DataPropertyName = "IdTorneo"
        Me.IdTorneo.HeaderText = "IdTorneo"
        Me.IdTorneo.Name = "IdTorneo"
        Me.IdTorneo.Visible = False
        '
        'bscTarifas
        '
        Me.bscTarifas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bscTarifas.AyudaAncho = 608
        Me.bscTarifas.BindearPropiedadControl = Nothing
        Me.bscTarifas.BindearPropiedadEntidad = Nothing
        Me.bscTarifas.ColumnasAlineacion = Nothing
        Me.bscTarifas.ColumnasAncho = Nothing
        Me.bscTarifas.ColumnasFormato = Nothing
        Me.bscTarifas.ColumnasOcultas = Nothing
        Me.bscTarifas.ColumnasTitulos = Nothing
        Me.bscTarifas.Datos = Nothing
        Me.bscTarifas.FilaDevuelta = Nothing
        Me.bscTarifas.ForeColorFocus = System.Drawing.Color.Red
        Me.bscTarifas.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscTarifas.IsDecimal = False
        Me.bscTarifas.IsNumber = False
        Me.bscTarifas.IsPK = False
        Me.bscTarifas.IsRequired = False
        Me.bscTarifas.Key = ""
        Me.bscTarifas.LabelAsoc = Nothing
        Me.bscTarifas.Location = New System.Drawing.Point(11, 20)
        Me.bscTarifas.MaxLengh = "32767"
        Me.bscTarifas.Name = "bscTarifas"
        Me.bscTarifas.Permitido = True
        Me.bscTarifas.Selecciono = False
        Me.bscTarifas.Size = New System.Drawing.Size(178, 20)
        Me.bscTarifas.TabIndex = 0
        Me.bscTarifas.Titulo = Nothing
        '
        'btnEliminartarifa
        '
        Me.btnEliminartarifa.ImageIndex = 1
        Me.btnEliminartarifa.ImageList = Me.imlIconos
        Me.btnEliminartarifa.Location = New System.Drawing.Point(274, 17)
        Me.btnEliminartarifa.Name = "btnEliminartarifa"
        Me.btnEliminartarifa.Size = New System.Drawing.Size(23, 23)
        Me.btnEliminartarifa.TabIndex = 2
        Me.btnEliminartarifa.UseVisualStyleBackColor = True
        '
        'imlIconos
        '
        Me.imlIconos.ImageStream = CType(resources.GetObject("imlIconos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlIconos.TransparentColor = System.Drawing.Color.Transparent
        Me.imlIconos.Images.SetKeyName(0, "add2.ico")
        Me.imlIconos.Images.SetKeyName(1, "delete2.ico")
        '
        'btnAgregarTarifa
        '
        Me.btnAgregarTarifa.ImageIndex = 0
        Me.btnAgregarTarifa.ImageList = Me.imlIconos
        Me.btnAgregarTarifa.Location = New System.Drawing.Point(251, 17)
        Me.btnAgregarTarifa.Name = "btnAgregarTarifa"
        Me.btnAgregarTarifa.Size = New System.Drawing.Size(23, 23)
        Me.btnAgregarTarifa.TabIndex = 1
        Me.btnAgregarTarifa.UseVisualStyleBackColor = True
        '
        'txtMaximoJugadores
        '
        Me.txtMaximoJugadores.BindearPropiedadControl = "Text"
        Me.txtMaximoJugadores.BindearPropiedadEntidad = "MaximoJugadores"
        Me.txtMaximoJugadores.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMaximoJugadores.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMaximoJugadores.Formato = "0.00"
        Me.txtMaximoJugadores.IsDecimal = False
        Me.txtMaximoJugadores.IsNumber = True
        Me.txtMaximoJugadores.IsPK = False
        Me.txtMaximoJugadores.IsRequired = False
        Me.txtMaximoJugadores.Key = ""
        Me.txtMaximoJugadores.LabelAsoc = Me.lblMaximoJugadores
        Me.txtMaximoJugadores.Location = New System.Drawing.Point(503, 350)
        Me.txtMaximoJugadores.MaxLength = 8
        Me.txtMaximoJugadores.Name = "txtMaximoJugadores"
        Me.txtMaximoJugadores.Size = New System.Drawing.Size(55, 20)
        Me.txtMaximoJugadores.TabIndex = 7
        Me.txtMaximoJugadores.Text = "0"
        Me.txtMaximoJugadores.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMaximoJugadores
        '
        Me.lblMaximoJugadores.AutoSize = True
        Me.lblMaximoJugadores.Location = New System.Drawing.Point(394, 357)
        Me.lblMaximoJugadores.Name = "lblMaximoJugadores"
        Me.lblMaximoJugadores.Size = New System.Drawing.Size(95, 13)
        Me.lblMaximoJugadores.TabIndex = 17
        Me.lblMaximoJugadores.Text = "Máximo Jugadores"
        '
        'grbCategorias
        '
        Me.grbCategorias.Controls.Add(Me.dgvCategorias)
        Me.grbCategorias.Controls.Add(Me.bscCategoriaTorneo)
        Me.grbCategorias.Controls.Add(Me.btnEliminarCategoria)
        Me.grbCategorias.Controls.Add(Me.btnAgregarCategoria)
        Me.grbCategorias.Location = New System.Drawing.Point(331, 23)
        Me.grbCategorias.Name = "grbCategorias"
        Me.grbCategorias.Size = New System.Drawing.Size(226, 273)
        Me.grbCategorias.TabIndex = 7
        Me.grbCategorias.TabStop = False
        Me.grbCategorias.Text = "Categorias"
        '
        'dgvCategorias
        '
        Me.dgvCategorias.AllowUserToAddRows = False
        Me.dgvCategorias.AllowUserToDeleteRows = False
        Me.dgvCategorias.AllowUserToResizeColumns = False
        Me.dgvCategorias.AllowUserToResizeRows = False
        Me.dgvCategorias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCategorias.ColumnHeadersVisible = False
        Me.dgvCategorias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdCategoriaTorneo, Me.NombreCategoriaTorneo, Me.Usuario, Me.Password, Me.IdSucursal, Me.NoSePuedeEliminar})
        Me.dgvCategorias.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvCategorias.Location = New System.Drawing.Point(11, 46)
        Me.dgvCategorias.Name = "dgvCategorias"
        Me.dgvCategorias.RowHeadersVisible = False
        Me.dgvCategorias.RowHeadersWidth = 21
        Me.dgvCategorias.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.dgvCategorias.RowTemplate.Height = 20
        Me.dgvCategorias.Size = New System.Drawing.Size(208, 221)
        Me.dgvCategorias.TabIndex = 3
        '
        'IdCategoriaTorneo
        '
        Me.IdCategoriaTorneo.DataPropertyName = "IdCategoriaTorneo"
        Me.IdCategoriaTorneo.HeaderText = "Id"
        Me.IdCategoriaTorneo.Name = "IdCategoriaTorneo"
        Me.IdCategoriaTorneo.Visible = False
        Me.IdCategoriaTorneo.Width = 50
        '
        'NombreCategoriaTorneo
        '
        Me.NombreCategoriaTorneo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NombreCategoriaTorneo.DataPropertyName = "NombreCategoriaTorneo"
        Me.NombreCategoriaTorneo.HeaderText = "Nombre"
        Me.NombreCategoriaTorneo.Name = "NombreCategoriaTorneo"
        '
        'Usuario
        '
        Me.Usuario.DataPropertyName = "Usuario"
        Me.Usuario.HeaderText = "Usuario"
        Me.Usuario.Name = "Usuario"
        Me.Usuario.Visible = False
        '
        'Password
        '
        Me.Password.DataPropertyName = "Password"
        Me.Password.HeaderText = "Password"
        Me.Password.Name = "Password"
        Me.Password.Visible = False
        '
        'IdSucursal
        '
        Me.IdSucursal.DataPropertyName = "IdSucursal"
        Me.IdSucursal.HeaderText = "IdSucursal"
        Me.IdSucursal.Name = "IdSucursal"
        Me.IdSucursal.Visible = False
        '
        'NoSePuedeEliminar
        '
        Me.NoSePuedeEliminar.DataPropertyName = "NoSePuedeEliminar"
        Me.NoSePuedeEliminar.HeaderText = "NoSePuedeEliminar"
        Me.NoSePuedeEliminar.Name = "NoSePuedeEliminar"
        Me.NoSePuedeEliminar.Visible = False
        '
        'bscCategoriaTorneo
        '
        Me.bscCategoriaTorneo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bscCategoriaTorneo.AyudaAncho = 608
        Me.bscCategoriaTorneo.BindearPropiedadControl = Nothing
        Me.bscCategoriaTorneo.BindearPropiedadEntidad = Nothing
        Me.bscCategoriaTorneo.ColumnasAlineacion = Nothing
        Me.bscCategoriaTorneo.ColumnasAncho = Nothing
        Me.bscCategoriaTorneo.ColumnasFormato = Nothing
        Me.bscCategoriaTorneo.ColumnasOcultas = Nothing
        Me.bscCategoriaTorneo.ColumnasTitulos = Nothing
        Me.bscCategoriaTorneo.Datos = Nothing
        Me.bscCategoriaTorneo.FilaDevuelta = Nothing
        Me.bscCategoriaTorneo.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCategoriaTorneo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCategoriaTorneo.IsDecimal = False
        Me.bscCategoriaTorneo.IsNumber = False
        Me.bscCategoriaTorneo.IsPK = False
        Me.bscCategoriaTorneo.IsRequired = False
        Me.bscCategoriaTorneo.Key = ""
        Me.bscCategoriaTorneo.LabelAsoc = Nothing
        Me.bscCategoriaTorneo.Location = New System.Drawing.Point(11, 20)
        Me.bscCategoriaTorneo.MaxLengh = "32767"
        Me.bscCategoriaTorneo.Name = "bscCategoriaTorneo"
        Me.bscCategoriaTorneo.Permitido = True
        Me.bscCategoriaTorneo.Selecciono = False
        Me.bscCategoriaTorneo.Size = New System.Drawing.Size(156, 20)
        Me.bscCategoriaTorneo.TabIndex = 0
        Me.bscCategoriaTorneo.Titulo = Nothing
        '
        'btnEliminarCategoria
        '
        Me.btnEliminarCategoria.ImageIndex = 1
        Me.btnEliminarCategoria.ImageList = Me.imlIconos
        Me.btnEliminarCategoria.Location = New System.Drawing.Point(196, 17)
        Me.btnEliminarCategoria.Name = "btnEliminarCategoria"
        Me.btnEliminarCategoria.Size = New System.Drawing.Size(23, 23)
        Me.btnEliminarCategoria.TabIndex = 2
        Me.btnEliminarCategoria.UseVisualStyleBackColor = True
        '
        'btnAgregarCategoria
        '
        Me.btnAgregarCategoria.ImageIndex = 0
        Me.btnAgregarCategoria.ImageList = Me.imlIconos
        Me.btnAgregarCategoria.Location = New System.Drawing.Point(173, 17)
        Me.btnAgregarCategoria.Name = "btnAgregarCategoria"
        Me.btnAgregarCategoria.Size = New System.Drawing.Size(23, 23)
        Me.btnAgregarCategoria.TabIndex = 1
        Me.btnAgregarCategoria.UseVisualStyleBackColor = True
        '
        'chbEstado
        '
        Me.chbEstado.AutoSize = True
        Me.chbEstado.BindearPropiedadControl = "Checked"
        Me.chbEstado.BindearPropiedadEntidad = "Estado"
        Me.chbEstado.Checked = True
        Me.chbEstado.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEstado.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEstado.IsPK = False
        Me.chbEstado.IsRequired = False
        Me.chbEstado.Key = Nothing
        Me.chbEstado.LabelAsoc = Nothing
        Me.chbEstado.Location = New System.Drawing.Point(269, 29)
        Me.chbEstado.Name = "chbEstado"
        Me.chbEstado.Size = New System.Drawing.Size(56, 17)
        Me.chbEstado.TabIndex = 8
        Me.chbEstado.Text = "Activo"
        Me.chbEstado.UseVisualStyleBackColor = True
        '
        'lblFechaFin
        '
        Me.lblFechaFin.AutoSize = True
        Me.lblFechaFin.Location = New System.Drawing.Point(471, 308)
        Me.lblFechaFin.Name = "lblFechaFin"
        Me.lblFechaFin.Size = New System.Drawing.Size(54, 13)
        Me.lblFechaFin.TabIndex = 15
        Me.lblFechaFin.Text = "Fecha Fin"
        '
        'dtpFechaFin
        '
        Me.dtpFechaFin.BindearPropiedadControl = "Value"
        Me.dtpFechaFin.BindearPropiedadEntidad = "FechaFin"
        Me.dtpFechaFin.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaFin.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaFin.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaFin.IsPK = True
        Me.dtpFechaFin.IsRequired = True
        Me.dtpFechaFin.Key = ""
        Me.dtpFechaFin.LabelAsoc = Me.lblFechaFin
        Me.dtpFechaFin.Location = New System.Drawing.Point(474, 324)
        Me.dtpFechaFin.Name = "dtpFechaFin"
        Me.dtpFechaFin.Size = New System.Drawing.Size(84, 20)
        Me.dtpFechaFin.TabIndex = 6
        '
        'lblFechaInicio
        '
        Me.lblFechaInicio.AutoSize = True
        Me.lblFechaInicio.Location = New System.Drawing.Point(339, 308)
        Me.lblFechaInicio.Name = "lblFechaInicio"
        Me.lblFechaInicio.Size = New System.Drawing.Size(65, 13)
        Me.lblFechaInicio.TabIndex = 14
        Me.lblFechaInicio.Text = "Fecha Inicio"
        '
        'dtpFechaInicio
        '
        Me.dtpFechaInicio.BindearPropiedadControl = "Value"
        Me.dtpFechaInicio.BindearPropiedadEntidad = "FechaInicio"
        Me.dtpFechaInicio.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaInicio.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaInicio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaInicio.IsPK = True
        Me.dtpFechaInicio.IsRequired = True
        Me.dtpFechaInicio.Key = ""
        Me.dtpFechaInicio.LabelAsoc = Me.lblFechaInicio
        Me.dtpFechaInicio.Location = New System.Drawing.Point(342, 324)
        Me.dtpFechaInicio.Name = "dtpFechaInicio"
        Me.dtpFechaInicio.Size = New System.Drawing.Size(84, 20)
        Me.dtpFechaInicio.TabIndex = 5
        '
        'txtId
        '
        Me.txtId.BindearPropiedadControl = "Text"
        Me.txtId.BindearPropiedadEntidad = "IdTorneo"
        Me.txtId.ForeColorFocus = System.Drawing.Color.Red
        Me.txtId.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtId.Formato = ""
        Me.txtId.IsDecimal = False
        Me.txtId.IsNumber = True
        Me.txtId.IsPK = True
        Me.txtId.IsRequired = True
        Me.txtId.Key = ""
        Me.txtId.LabelAsoc = Me.lblNroDoc
        Me.txtId.Location = New System.Drawing.Point(80, 23)
        Me.txtId.MaxLength = 12
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(86, 20)
        Me.txtId.TabIndex = 0
        Me.txtId.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNroDoc
        '
        Me.lblNroDoc.AutoSize = True
        Me.lblNroDoc.Location = New System.Drawing.Point(15, 30)
        Me.lblNroDoc.Name = "lblNroDoc"
        Me.lblNroDoc.Size = New System.Drawing.Size(40, 13)
        Me.lblNroDoc.TabIndex = 9
        Me.lblNroDoc.Text = "Código"
        '
        'lblCategoria
        '
        Me.lblCategoria.AutoSize = True
        Me.lblCategoria.Location = New System.Drawing.Point(15, 83)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(80, 13)
        Me.lblCategoria.TabIndex = 11
        Me.lblCategoria.Text = "Tipo de Torneo"
        '
        'cmbTipoTorneo
        '
        Me.cmbTipoTorneo.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoTorneo.BindearPropiedadEntidad = "TipoTorneo.IdTipoTorneo"
        Me.cmbTipoTorneo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoTorneo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoTorneo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoTorneo.FormattingEnabled = True
        Me.cmbTipoTorneo.IsPK = False
        Me.cmbTipoTorneo.IsRequired = True
        Me.cmbTipoTorneo.Key = Nothing
        Me.cmbTipoTorneo.LabelAsoc = Me.lblCategoria
        Me.cmbTipoTorneo.Location = New System.Drawing.Point(101, 74)
        Me.cmbTipoTorneo.Name = "cmbTipoTorneo"
        Me.cmbTipoTorneo.Size = New System.Drawing.Size(162, 21)
        Me.cmbTipoTorneo.TabIndex = 2
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(15, 56)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 10
        Me.lblNombre.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.BindearPropiedadControl = "Text"
        Me.txtNombre.BindearPropiedadEntidad = "NombreTorneo"
        Me.txtNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombre.Formato = ""
        Me.txtNombre.IsDecimal = False
        Me.txtNombre.IsNumber = False
        Me.txtNombre.IsPK = False
        Me.txtNombre.IsRequired = True
        Me.txtNombre.Key = ""
        Me.txtNombre.LabelAsoc = Me.lblNombre
        Me.txtNombre.Location = New System.Drawing.Point(82, 49)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(243, 20)
        Me.txtNombre.TabIndex = 1
        '
        'lnkAgregarTodasTarifas
        '
        Me.lnkAgregarTodasTarifas.AutoSize = True
        Me.lnkAgregarTodasTarifas.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lnkAgregarTodasTarifas.Location = New System.Drawing.Point(12, 390)
        Me.lnkAgregarTodasTarifas.Name = "lnkAgregarTodasTarifas"
        Me.lnkAgregarTodasTarifas.Size = New System.Drawing.Size(120, 13)
        Me.lnkAgregarTodasTarifas.TabIndex = 53
        Me.lnkAgregarTodasTarifas.TabStop = True
        Me.lnkAgregarTodasTarifas.Text = "Agregar todas las tarifas"
        '
        'TorneosDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 425)
        Me.Controls.Add(Me.lnkAgregarTodasTarifas)
        Me.Controls.Add(Me.grbTorneo)
        Me.Name = "TorneosDetalle"
        Me.Text = "Torneo"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.grbTorneo, 0)
        Me.Controls.SetChildIndex(Me.lnkAgregarTodasTarifas, 0)
        Me.grbTorneo.ResumeLayout(False)
        Me.grbTorneo.PerformLayout()
        Me.grbTarifas.ResumeLayout(False)
        Me.grbTarifas.PerformLayout()
        CType(Me.dgvTarifas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbCategorias.ResumeLayout(False)
        CType(Me.dgvCategorias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCategoria As Brivitia.Controles.Label
    Friend WithEvents cmbTipoTorneo As Brivitia.Controles.ComboBox
    Friend WithEvents grbTorneo As System.Windows.Forms.GroupBox
    Friend WithEvents txtId As Brivitia.Controles.TextBox
    Friend WithEvents lblNroDoc As Brivitia.Controles.Label
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents txtNombre As Brivitia.Controles.TextBox
    Friend WithEvents lblFechaFin As Brivitia.Controles.Label
    Friend WithEvents dtpFechaFin As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaInicio As Brivitia.Controles.Label
    Friend WithEvents dtpFechaInicio As Brivitia.Controles.DateTimePicker
    Friend WithEvents chbEstado As Brivitia.Controles.CheckBox
    Friend WithEvents grbCategorias As System.Windows.Forms.GroupBox
    Friend WithEvents btnEliminarCategoria As Brivitia.Controles.Button
    Friend WithEvents btnAgregarCategoria As Brivitia.Controles.Button
    Friend WithEvents imlIconos As System.Windows.Forms.ImageList
    Friend WithEvents bscCategoriaTorneo As Brivitia.Controles.Buscador
    Friend WithEvents dgvCategorias As Brivitia.Controles.DataGridView
    Friend WithEvents txtMaximoJugadores As Brivitia.Controles.TextBox
    Friend WithEvents lblMaximoJugadores As Brivitia.Controles.Label
    Friend WithEvents IdCategoriaTorneo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreCategoriaTorneo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Usuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Password As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoSePuedeEliminar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grbTarifas As System.Windows.Forms.GroupBox
    Friend WithEvents txtMontoTarifa As Brivitia.Controles.TextBox
    Friend WithEvents dgvTarifas As Brivitia.Controles.DataGridView
    Friend WithEvents bscTarifas As Brivitia.Controles.Buscador
    Friend WithEvents btnEliminartarifa As Brivitia.Controles.Button
    Friend WithEvents btnAgregarTarifa As Brivitia.Controles.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Monto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdTorneo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lnkAgregarTodasTarifas As System.Windows.Forms.LinkLabel

End Class
