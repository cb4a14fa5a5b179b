Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdministrarVisitasTrabajos
    Inherits Brivitia.SiCAP.Win.BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdministrarVisitasTrabajos))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bscNroDocPersona = New Brivitia.Controles.Buscador()
        Me.lblNroDocPropietario = New Brivitia.Controles.Label()
        Me.bscPersonaNombre = New Brivitia.Controles.Buscador()
        Me.cmbTipoDocPersona = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocPropietario = New Brivitia.Controles.Label()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.cmbMotivoIngreso = New Brivitia.Controles.ComboBox()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.dtpIngreso = New Brivitia.Controles.DateTimePicker()
        Me.dtpEgreso = New Brivitia.Controles.DateTimePicker()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.btnEliminarPersona = New Brivitia.Controles.Button()
        Me.btnInsertarPersona = New Brivitia.Controles.Button()
        Me.dgvVisitantes = New Brivitia.Controles.DataGridView()
        Me.colTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNroDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Activo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFoto = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colFechaUltimoAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipoDocVisitante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFechaNacimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIdLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Localidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCelular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCorreoElectronico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colObservacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFechaAlta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdTipoAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbEliminarVisitaTrabajo = New System.Windows.Forms.ToolStripButton()
        Me.Label4 = New Brivitia.Controles.Label()
        Me.bscNroDocEmpleado = New Brivitia.Controles.Buscador()
        Me.Label5 = New Brivitia.Controles.Label()
        Me.bscEmpleadoNombre = New Brivitia.Controles.Buscador()
        Me.cmbTipoDocEmpleado = New Brivitia.Controles.ComboBox()
        Me.Label6 = New Brivitia.Controles.Label()
        Me.grbEmpleado = New System.Windows.Forms.GroupBox()
        CType(Me.dgvVisitantes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.grbEmpleado.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(525, 462)
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(611, 462)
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
        Me.bscNroDocPersona.FilaDevuelta = Nothing
        Me.bscNroDocPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocPersona.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocPersona.IsDecimal = False
        Me.bscNroDocPersona.IsNumber = True
        Me.bscNroDocPersona.IsPK = False
        Me.bscNroDocPersona.IsRequired = False
        Me.bscNroDocPersona.Key = ""
        Me.bscNroDocPersona.LabelAsoc = Me.lblNroDocPropietario
        Me.bscNroDocPersona.Location = New System.Drawing.Point(193, 141)
        Me.bscNroDocPersona.MaxLengh = "32767"
        Me.bscNroDocPersona.Name = "bscNroDocPersona"
        Me.bscNroDocPersona.Permitido = True
        Me.bscNroDocPersona.Selecciono = False
        Me.bscNroDocPersona.Size = New System.Drawing.Size(113, 20)
        Me.bscNroDocPersona.TabIndex = 9
        Me.bscNroDocPersona.Titulo = Nothing
        '
        'lblNroDocPropietario
        '
        Me.lblNroDocPropietario.AutoSize = True
        Me.lblNroDocPropietario.Location = New System.Drawing.Point(137, 144)
        Me.lblNroDocPropietario.Name = "lblNroDocPropietario"
        Me.lblNroDocPropietario.Size = New System.Drawing.Size(53, 13)
        Me.lblNroDocPropietario.TabIndex = 8
        Me.lblNroDocPropietario.Text = "Nro. Doc."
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
        Me.bscPersonaNombre.Location = New System.Drawing.Point(357, 142)
        Me.bscPersonaNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPersonaNombre.MaxLengh = "32767"
        Me.bscPersonaNombre.Name = "bscPersonaNombre"
        Me.bscPersonaNombre.Permitido = True
        Me.bscPersonaNombre.Selecciono = False
        Me.bscPersonaNombre.Size = New System.Drawing.Size(210, 20)
        Me.bscPersonaNombre.TabIndex = 10
        Me.bscPersonaNombre.Titulo = Nothing
        '
        'cmbTipoDocPersona
        '
        Me.cmbTipoDocPersona.BindearPropiedadControl = ""
        Me.cmbTipoDocPersona.BindearPropiedadEntidad = ""
        Me.cmbTipoDocPersona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocPersona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocPersona.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocPersona.FormattingEnabled = True
        Me.cmbTipoDocPersona.IsPK = False
        Me.cmbTipoDocPersona.IsRequired = False
        Me.cmbTipoDocPersona.Key = Nothing
        Me.cmbTipoDocPersona.LabelAsoc = Me.lblTipoDocPropietario
        Me.cmbTipoDocPersona.Location = New System.Drawing.Point(74, 140)
        Me.cmbTipoDocPersona.Name = "cmbTipoDocPersona"
        Me.cmbTipoDocPersona.Size = New System.Drawing.Size(55, 21)
        Me.cmbTipoDocPersona.TabIndex = 7
        Me.cmbTipoDocPersona.TabStop = False
        '
        'lblTipoDocPropietario
        '
        Me.lblTipoDocPropietario.AutoSize = True
        Me.lblTipoDocPropietario.Location = New System.Drawing.Point(20, 144)
        Me.lblTipoDocPropietario.Name = "lblTipoDocPropietario"
        Me.lblTipoDocPropietario.Size = New System.Drawing.Size(51, 13)
        Me.lblTipoDocPropietario.TabIndex = 6
        Me.lblTipoDocPropietario.Text = "Tip. Doc."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(310, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Nombre"
        '
        'cmbMotivoIngreso
        '
        Me.cmbMotivoIngreso.BindearPropiedadControl = "SelectedValue"
        Me.cmbMotivoIngreso.BindearPropiedadEntidad = "IdMotivoIngreso"
        Me.cmbMotivoIngreso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMotivoIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbMotivoIngreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbMotivoIngreso.FormattingEnabled = True
        Me.cmbMotivoIngreso.IsPK = False
        Me.cmbMotivoIngreso.IsRequired = False
        Me.cmbMotivoIngreso.Key = Nothing
        Me.cmbMotivoIngreso.LabelAsoc = Nothing
        Me.cmbMotivoIngreso.Location = New System.Drawing.Point(112, 51)
        Me.cmbMotivoIngreso.Name = "cmbMotivoIngreso"
        Me.cmbMotivoIngreso.Size = New System.Drawing.Size(174, 21)
        Me.cmbMotivoIngreso.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Motivo de Ingreso"
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Location = New System.Drawing.Point(241, 101)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 59
        Me.lblHasta.Text = "Hasta"
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.Location = New System.Drawing.Point(20, 101)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 58
        Me.lblDesde.Text = "Desde"
        '
        'dtpIngreso
        '
        Me.dtpIngreso.BindearPropiedadControl = "Value"
        Me.dtpIngreso.BindearPropiedadEntidad = "FechaIngreso"
        Me.dtpIngreso.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpIngreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpIngreso.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpIngreso.IsPK = False
        Me.dtpIngreso.IsRequired = False
        Me.dtpIngreso.Key = ""
        Me.dtpIngreso.LabelAsoc = Me.lblDesde
        Me.dtpIngreso.Location = New System.Drawing.Point(61, 98)
        Me.dtpIngreso.Name = "dtpIngreso"
        Me.dtpIngreso.Size = New System.Drawing.Size(129, 20)
        Me.dtpIngreso.TabIndex = 60
        '
        'dtpEgreso
        '
        Me.dtpEgreso.BindearPropiedadControl = "Value"
        Me.dtpEgreso.BindearPropiedadEntidad = "FechaEgreso"
        Me.dtpEgreso.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpEgreso.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpEgreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpEgreso.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEgreso.IsPK = False
        Me.dtpEgreso.IsRequired = False
        Me.dtpEgreso.Key = ""
        Me.dtpEgreso.LabelAsoc = Me.lblHasta
        Me.dtpEgreso.Location = New System.Drawing.Point(282, 98)
        Me.dtpEgreso.Name = "dtpEgreso"
        Me.dtpEgreso.Size = New System.Drawing.Size(131, 20)
        Me.dtpEgreso.TabIndex = 62
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 306)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Comentarios"
        '
        'btnEliminarPersona
        '
        Me.btnEliminarPersona.Image = CType(resources.GetObject("btnEliminarPersona.Image"), System.Drawing.Image)
        Me.btnEliminarPersona.Location = New System.Drawing.Point(654, 126)
        Me.btnEliminarPersona.Name = "btnEliminarPersona"
        Me.btnEliminarPersona.Size = New System.Drawing.Size(37, 37)
        Me.btnEliminarPersona.TabIndex = 66
        Me.btnEliminarPersona.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEliminarPersona.UseVisualStyleBackColor = True
        '
        'btnInsertarPersona
        '
        Me.btnInsertarPersona.Image = CType(resources.GetObject("btnInsertarPersona.Image"), System.Drawing.Image)
        Me.btnInsertarPersona.Location = New System.Drawing.Point(617, 126)
        Me.btnInsertarPersona.Name = "btnInsertarPersona"
        Me.btnInsertarPersona.Size = New System.Drawing.Size(37, 37)
        Me.btnInsertarPersona.TabIndex = 65
        Me.btnInsertarPersona.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnInsertarPersona.UseVisualStyleBackColor = True
        '
        'dgvVisitantes
        '
        Me.dgvVisitantes.AllowUserToAddRows = False
        Me.dgvVisitantes.AllowUserToDeleteRows = False
        Me.dgvVisitantes.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVisitantes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvVisitantes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVisitantes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipoDoc, Me.colNroDoc, Me.colNombre, Me.Activo, Me.colFoto, Me.colFechaUltimoAcceso, Me.colTipoDocVisitante, Me.colUsuario, Me.colPassword, Me.colIdSucursal, Me.colFechaNacimiento, Me.colDireccion, Me.colIdLocalidad, Me.Localidad, Me.colCelular, Me.colTelefono, Me.colCorreoElectronico, Me.colObservacion, Me.colFechaAlta, Me.IdTipoAcceso, Me.Proveedor})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVisitantes.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvVisitantes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvVisitantes.Location = New System.Drawing.Point(23, 170)
        Me.dgvVisitantes.Name = "dgvVisitantes"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVisitantes.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvVisitantes.RowHeadersVisible = False
        Me.dgvVisitantes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVisitantes.Size = New System.Drawing.Size(668, 126)
        Me.dgvVisitantes.TabIndex = 67
        '
        'colTipoDoc
        '
        Me.colTipoDoc.DataPropertyName = "TipoDocPersona"
        Me.colTipoDoc.HeaderText = "Tipo Doc."
        Me.colTipoDoc.Name = "colTipoDoc"
        Me.colTipoDoc.ReadOnly = True
        Me.colTipoDoc.Visible = False
        Me.colTipoDoc.Width = 80
        '
        'colNroDoc
        '
        Me.colNroDoc.DataPropertyName = "NroDocPersona"
        Me.colNroDoc.HeaderText = "Nro. Doc."
        Me.colNroDoc.Name = "colNroDoc"
        Me.colNroDoc.ReadOnly = True
        Me.colNroDoc.Width = 90
        '
        'colNombre
        '
        Me.colNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNombre.DataPropertyName = "NombrePersona"
        Me.colNombre.HeaderText = "Nombre"
        Me.colNombre.Name = "colNombre"
        Me.colNombre.ReadOnly = True
        '
        'Activo
        '
        Me.Activo.DataPropertyName = "Activo"
        Me.Activo.HeaderText = "Activo"
        Me.Activo.Name = "Activo"
        Me.Activo.Visible = False
        '
        'colFoto
        '
        Me.colFoto.DataPropertyName = "Foto"
        Me.colFoto.HeaderText = "Foto"
        Me.colFoto.Name = "colFoto"
        Me.colFoto.ReadOnly = True
        Me.colFoto.Visible = False
        Me.colFoto.Width = 80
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
        '
        'colTelefono
        '
        Me.colTelefono.DataPropertyName = "Telefono"
        Me.colTelefono.HeaderText = "Telefono"
        Me.colTelefono.Name = "colTelefono"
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
        'IdTipoAcceso
        '
        Me.IdTipoAcceso.DataPropertyName = "IdTipoAcceso"
        Me.IdTipoAcceso.HeaderText = "Tipo Acceso"
        Me.IdTipoAcceso.Name = "IdTipoAcceso"
        Me.IdTipoAcceso.Visible = False
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.Visible = False
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = "Comentarios"
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Nothing
        Me.txtObservacion.Location = New System.Drawing.Point(23, 322)
        Me.txtObservacion.MaxLength = 200
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(669, 123)
        Me.txtObservacion.TabIndex = 68
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEliminarVisitaTrabajo})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(704, 31)
        Me.tstBarra.TabIndex = 69
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbEliminarVisitaTrabajo
        '
        Me.tsbEliminarVisitaTrabajo.ForeColor = System.Drawing.Color.Black
        Me.tsbEliminarVisitaTrabajo.Image = My.Resources.Resources.delete_32
        Me.tsbEliminarVisitaTrabajo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarVisitaTrabajo.Name = "tsbEliminarVisitaTrabajo"
        Me.tsbEliminarVisitaTrabajo.Size = New System.Drawing.Size(154, 28)
        Me.tsbEliminarVisitaTrabajo.Text = "Eliminar Visita/Trabajo"
        Me.tsbEliminarVisitaTrabajo.ToolTipText = "Generación de Liquidación"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(176, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "Nombre"
        '
        'bscNroDocEmpleado
        '
        Me.bscNroDocEmpleado.AyudaAncho = 608
        Me.bscNroDocEmpleado.BindearPropiedadControl = "Text"
        Me.bscNroDocEmpleado.BindearPropiedadEntidad = "NroDocPersona"
        Me.bscNroDocEmpleado.ColumnasAlineacion = Nothing
        Me.bscNroDocEmpleado.ColumnasAncho = Nothing
        Me.bscNroDocEmpleado.ColumnasFormato = Nothing
        Me.bscNroDocEmpleado.ColumnasOcultas = Nothing
        Me.bscNroDocEmpleado.ColumnasTitulos = Nothing
        Me.bscNroDocEmpleado.Datos = Nothing
        Me.bscNroDocEmpleado.FilaDevuelta = Nothing
        Me.bscNroDocEmpleado.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocEmpleado.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocEmpleado.IsDecimal = False
        Me.bscNroDocEmpleado.IsNumber = True
        Me.bscNroDocEmpleado.IsPK = False
        Me.bscNroDocEmpleado.IsRequired = False
        Me.bscNroDocEmpleado.Key = ""
        Me.bscNroDocEmpleado.LabelAsoc = Me.Label5
        Me.bscNroDocEmpleado.Location = New System.Drawing.Point(66, 34)
        Me.bscNroDocEmpleado.MaxLengh = "32767"
        Me.bscNroDocEmpleado.Name = "bscNroDocEmpleado"
        Me.bscNroDocEmpleado.Permitido = True
        Me.bscNroDocEmpleado.Selecciono = False
        Me.bscNroDocEmpleado.Size = New System.Drawing.Size(111, 20)
        Me.bscNroDocEmpleado.TabIndex = 73
        Me.bscNroDocEmpleado.Titulo = Nothing
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(63, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "Nro. Doc."
        '
        'bscEmpleadoNombre
        '
        Me.bscEmpleadoNombre.AyudaAncho = 608
        Me.bscEmpleadoNombre.BindearPropiedadControl = "Text"
        Me.bscEmpleadoNombre.BindearPropiedadEntidad = "NombrePersona"
        Me.bscEmpleadoNombre.ColumnasAlineacion = Nothing
        Me.bscEmpleadoNombre.ColumnasAncho = Nothing
        Me.bscEmpleadoNombre.ColumnasFormato = Nothing
        Me.bscEmpleadoNombre.ColumnasOcultas = Nothing
        Me.bscEmpleadoNombre.ColumnasTitulos = Nothing
        Me.bscEmpleadoNombre.Datos = Nothing
        Me.bscEmpleadoNombre.FilaDevuelta = Nothing
        Me.bscEmpleadoNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscEmpleadoNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscEmpleadoNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscEmpleadoNombre.IsDecimal = False
        Me.bscEmpleadoNombre.IsNumber = False
        Me.bscEmpleadoNombre.IsPK = False
        Me.bscEmpleadoNombre.IsRequired = False
        Me.bscEmpleadoNombre.Key = ""
        Me.bscEmpleadoNombre.LabelAsoc = Nothing
        Me.bscEmpleadoNombre.Location = New System.Drawing.Point(179, 34)
        Me.bscEmpleadoNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscEmpleadoNombre.MaxLengh = "32767"
        Me.bscEmpleadoNombre.Name = "bscEmpleadoNombre"
        Me.bscEmpleadoNombre.Permitido = True
        Me.bscEmpleadoNombre.Selecciono = False
        Me.bscEmpleadoNombre.Size = New System.Drawing.Size(210, 20)
        Me.bscEmpleadoNombre.TabIndex = 74
        Me.bscEmpleadoNombre.Titulo = Nothing
        '
        'cmbTipoDocEmpleado
        '
        Me.cmbTipoDocEmpleado.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocEmpleado.BindearPropiedadEntidad = "TipoDocPersona.TipoDocumento"
        Me.cmbTipoDocEmpleado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocEmpleado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocEmpleado.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocEmpleado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocEmpleado.FormattingEnabled = True
        Me.cmbTipoDocEmpleado.IsPK = False
        Me.cmbTipoDocEmpleado.IsRequired = False
        Me.cmbTipoDocEmpleado.Key = Nothing
        Me.cmbTipoDocEmpleado.LabelAsoc = Me.Label6
        Me.cmbTipoDocEmpleado.Location = New System.Drawing.Point(8, 33)
        Me.cmbTipoDocEmpleado.Name = "cmbTipoDocEmpleado"
        Me.cmbTipoDocEmpleado.Size = New System.Drawing.Size(55, 21)
        Me.cmbTipoDocEmpleado.TabIndex = 71
        Me.cmbTipoDocEmpleado.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 70
        Me.Label6.Text = "Tip. Doc."
        '
        'grbEmpleado
        '
        Me.grbEmpleado.Controls.Add(Me.cmbTipoDocEmpleado)
        Me.grbEmpleado.Controls.Add(Me.Label4)
        Me.grbEmpleado.Controls.Add(Me.Label6)
        Me.grbEmpleado.Controls.Add(Me.bscNroDocEmpleado)
        Me.grbEmpleado.Controls.Add(Me.Label5)
        Me.grbEmpleado.Controls.Add(Me.bscEmpleadoNombre)
        Me.grbEmpleado.Location = New System.Drawing.Point(297, 29)
        Me.grbEmpleado.Name = "grbEmpleado"
        Me.grbEmpleado.Size = New System.Drawing.Size(394, 63)
        Me.grbEmpleado.TabIndex = 76
        Me.grbEmpleado.TabStop = False
        Me.grbEmpleado.Text = "Empleado"
        Me.grbEmpleado.Visible = False
        '
        'AdministrarVisitasTrabajos
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 504)
        Me.Controls.Add(Me.grbEmpleado)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.btnEliminarPersona)
        Me.Controls.Add(Me.btnInsertarPersona)
        Me.Controls.Add(Me.dgvVisitantes)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpEgreso)
        Me.Controls.Add(Me.dtpIngreso)
        Me.Controls.Add(Me.lblHasta)
        Me.Controls.Add(Me.lblDesde)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbMotivoIngreso)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bscNroDocPersona)
        Me.Controls.Add(Me.bscPersonaNombre)
        Me.Controls.Add(Me.lblNroDocPropietario)
        Me.Controls.Add(Me.cmbTipoDocPersona)
        Me.Controls.Add(Me.lblTipoDocPropietario)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AdministrarVisitasTrabajos"
        Me.Text = "Administrar Visitas/Trabajos"
        Me.Controls.SetChildIndex(Me.lblTipoDocPropietario, 0)
        Me.Controls.SetChildIndex(Me.cmbTipoDocPersona, 0)
        Me.Controls.SetChildIndex(Me.lblNroDocPropietario, 0)
        Me.Controls.SetChildIndex(Me.bscPersonaNombre, 0)
        Me.Controls.SetChildIndex(Me.bscNroDocPersona, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.cmbMotivoIngreso, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.lblDesde, 0)
        Me.Controls.SetChildIndex(Me.lblHasta, 0)
        Me.Controls.SetChildIndex(Me.dtpIngreso, 0)
        Me.Controls.SetChildIndex(Me.dtpEgreso, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.dgvVisitantes, 0)
        Me.Controls.SetChildIndex(Me.btnInsertarPersona, 0)
        Me.Controls.SetChildIndex(Me.btnEliminarPersona, 0)
        Me.Controls.SetChildIndex(Me.txtObservacion, 0)
        Me.Controls.SetChildIndex(Me.tstBarra, 0)
        Me.Controls.SetChildIndex(Me.grbEmpleado, 0)
        CType(Me.dgvVisitantes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbEmpleado.ResumeLayout(False)
        Me.grbEmpleado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bscNroDocPersona As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocPropietario As Brivitia.Controles.Label
    Friend WithEvents bscPersonaNombre As Brivitia.Controles.Buscador
    Friend WithEvents cmbTipoDocPersona As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocPropietario As Brivitia.Controles.Label
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents cmbMotivoIngreso As Brivitia.Controles.ComboBox
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Friend WithEvents dtpIngreso As Brivitia.Controles.DateTimePicker
    Friend WithEvents dtpEgreso As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents btnEliminarPersona As Brivitia.Controles.Button
    Friend WithEvents btnInsertarPersona As Brivitia.Controles.Button
    Friend WithEvents dgvVisitantes As Brivitia.Controles.DataGridView
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbEliminarVisitaTrabajo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label4 As Brivitia.Controles.Label
    Friend WithEvents bscNroDocEmpleado As Brivitia.Controles.Buscador
    Friend WithEvents Label5 As Brivitia.Controles.Label
    Friend WithEvents bscEmpleadoNombre As Brivitia.Controles.Buscador
    Friend WithEvents cmbTipoDocEmpleado As Brivitia.Controles.ComboBox
    Friend WithEvents Label6 As Brivitia.Controles.Label
    Friend WithEvents grbEmpleado As System.Windows.Forms.GroupBox
    Friend WithEvents colTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNroDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Activo As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents IdTipoAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
