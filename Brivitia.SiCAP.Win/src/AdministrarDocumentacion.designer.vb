Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdministrarDocumentacion
    Inherits Brivitia.SiCAP.Win.BaseDetalle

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdministrarDocumentacion))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bscNroDocPersona = New Brivitia.Controles.Buscador()
        Me.lblNroDocPropietario = New Brivitia.Controles.Label()
        Me.bscPersonaNombre = New Brivitia.Controles.Buscador()
        Me.cmbTipoDocPersona = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocPropietario = New Brivitia.Controles.Label()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.btnEliminarPersona = New Brivitia.Controles.Button()
        Me.btnInsertarPersona = New Brivitia.Controles.Button()
        Me.dgvVisitantes = New Brivitia.Controles.DataGridView()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.cmbTipoDocumentoControl = New Brivitia.Controles.ComboBox()
        Me.dtpFechaIngreso = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaIngreso = New Brivitia.Controles.Label()
        Me.Personas = New System.Windows.Forms.GroupBox()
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
        Me.IdAreaComun = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvVisitantes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Personas.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(525, 435)
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancelar.Location = New System.Drawing.Point(611, 435)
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
        Me.bscNroDocPersona.IsPK = True
        Me.bscNroDocPersona.IsRequired = False
        Me.bscNroDocPersona.Key = ""
        Me.bscNroDocPersona.LabelAsoc = Me.lblNroDocPropietario
        Me.bscNroDocPersona.Location = New System.Drawing.Point(184, 29)
        Me.bscNroDocPersona.MaxLengh = "32767"
        Me.bscNroDocPersona.Name = "bscNroDocPersona"
        Me.bscNroDocPersona.Permitido = True
        Me.bscNroDocPersona.Selecciono = False
        Me.bscNroDocPersona.Size = New System.Drawing.Size(114, 20)
        Me.bscNroDocPersona.TabIndex = 9
        Me.bscNroDocPersona.Titulo = Nothing
        '
        'lblNroDocPropietario
        '
        Me.lblNroDocPropietario.AutoSize = True
        Me.lblNroDocPropietario.LabelAsoc = Nothing
        Me.lblNroDocPropietario.Location = New System.Drawing.Point(129, 32)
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
        Me.bscPersonaNombre.IsPK = True
        Me.bscPersonaNombre.IsRequired = False
        Me.bscPersonaNombre.Key = ""
        Me.bscPersonaNombre.LabelAsoc = Nothing
        Me.bscPersonaNombre.Location = New System.Drawing.Point(351, 30)
        Me.bscPersonaNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPersonaNombre.MaxLengh = "32767"
        Me.bscPersonaNombre.Name = "bscPersonaNombre"
        Me.bscPersonaNombre.Permitido = True
        Me.bscPersonaNombre.Selecciono = False
        Me.bscPersonaNombre.Size = New System.Drawing.Size(227, 20)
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
        Me.cmbTipoDocPersona.IsPK = True
        Me.cmbTipoDocPersona.IsRequired = False
        Me.cmbTipoDocPersona.Key = Nothing
        Me.cmbTipoDocPersona.LabelAsoc = Me.lblTipoDocPropietario
        Me.cmbTipoDocPersona.Location = New System.Drawing.Point(60, 28)
        Me.cmbTipoDocPersona.Name = "cmbTipoDocPersona"
        Me.cmbTipoDocPersona.Size = New System.Drawing.Size(64, 21)
        Me.cmbTipoDocPersona.TabIndex = 7
        Me.cmbTipoDocPersona.TabStop = False
        '
        'lblTipoDocPropietario
        '
        Me.lblTipoDocPropietario.AutoSize = True
        Me.lblTipoDocPropietario.LabelAsoc = Nothing
        Me.lblTipoDocPropietario.Location = New System.Drawing.Point(6, 32)
        Me.lblTipoDocPropietario.Name = "lblTipoDocPropietario"
        Me.lblTipoDocPropietario.Size = New System.Drawing.Size(51, 13)
        Me.lblTipoDocPropietario.TabIndex = 6
        Me.lblTipoDocPropietario.Text = "Tip. Doc."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(304, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Nombre"
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.LabelAsoc = Nothing
        Me.lblHasta.Location = New System.Drawing.Point(203, 74)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(72, 13)
        Me.lblHasta.TabIndex = 59
        Me.lblHasta.Text = "Validez Hasta"
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.LabelAsoc = Nothing
        Me.lblDesde.Location = New System.Drawing.Point(11, 74)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(75, 13)
        Me.lblDesde.TabIndex = 58
        Me.lblDesde.Text = "Validez Desde"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = "Value"
        Me.dtpDesde.BindearPropiedadEntidad = "FechaDesde"
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(89, 71)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpDesde.TabIndex = 60
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = "Value"
        Me.dtpHasta.BindearPropiedadEntidad = "FechaHasta"
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy "
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(278, 71)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(98, 20)
        Me.dtpHasta.TabIndex = 62
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.LabelAsoc = Nothing
        Me.Label3.Location = New System.Drawing.Point(10, 352)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Detalle"
        '
        'btnEliminarPersona
        '
        Me.btnEliminarPersona.Image = CType(resources.GetObject("btnEliminarPersona.Image"), System.Drawing.Image)
        Me.btnEliminarPersona.Location = New System.Drawing.Point(625, 16)
        Me.btnEliminarPersona.Name = "btnEliminarPersona"
        Me.btnEliminarPersona.Size = New System.Drawing.Size(37, 37)
        Me.btnEliminarPersona.TabIndex = 66
        Me.btnEliminarPersona.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEliminarPersona.UseVisualStyleBackColor = True
        '
        'btnInsertarPersona
        '
        Me.btnInsertarPersona.Image = CType(resources.GetObject("btnInsertarPersona.Image"), System.Drawing.Image)
        Me.btnInsertarPersona.Location = New System.Drawing.Point(582, 16)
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
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVisitantes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvVisitantes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVisitantes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipoDoc, Me.colNroDoc, Me.colNombre, Me.Activo, Me.colFoto, Me.colFechaUltimoAcceso, Me.colTipoDocVisitante, Me.colUsuario, Me.colPassword, Me.colIdSucursal, Me.colFechaNacimiento, Me.colDireccion, Me.colIdLocalidad, Me.Localidad, Me.colCelular, Me.colTelefono, Me.colCorreoElectronico, Me.colObservacion, Me.colFechaAlta, Me.IdTipoAcceso, Me.Proveedor, Me.IdAreaComun, Me.IdProveedor})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVisitantes.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvVisitantes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvVisitantes.Location = New System.Drawing.Point(10, 59)
        Me.dgvVisitantes.Name = "dgvVisitantes"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVisitantes.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvVisitantes.RowHeadersVisible = False
        Me.dgvVisitantes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVisitantes.Size = New System.Drawing.Size(652, 171)
        Me.dgvVisitantes.TabIndex = 67
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = "Detalle"
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Nothing
        Me.txtObservacion.Location = New System.Drawing.Point(12, 368)
        Me.txtObservacion.MaxLength = 200
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(680, 58)
        Me.txtObservacion.TabIndex = 68
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.LabelAsoc = Nothing
        Me.Label2.Location = New System.Drawing.Point(10, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 13)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "Tipo Documento a Controlar"
        '
        'cmbTipoDocumentoControl
        '
        Me.cmbTipoDocumentoControl.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocumentoControl.BindearPropiedadEntidad = "IdTipoDocumentoControl"
        Me.cmbTipoDocumentoControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocumentoControl.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocumentoControl.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocumentoControl.FormattingEnabled = True
        Me.cmbTipoDocumentoControl.IsPK = True
        Me.cmbTipoDocumentoControl.IsRequired = False
        Me.cmbTipoDocumentoControl.Key = Nothing
        Me.cmbTipoDocumentoControl.LabelAsoc = Nothing
        Me.cmbTipoDocumentoControl.Location = New System.Drawing.Point(153, 27)
        Me.cmbTipoDocumentoControl.Name = "cmbTipoDocumentoControl"
        Me.cmbTipoDocumentoControl.Size = New System.Drawing.Size(284, 21)
        Me.cmbTipoDocumentoControl.TabIndex = 69
        '
        'dtpFechaIngreso
        '
        Me.dtpFechaIngreso.BindearPropiedadControl = "Value"
        Me.dtpFechaIngreso.BindearPropiedadEntidad = "FechaIngreso"
        Me.dtpFechaIngreso.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaIngreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaIngreso.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaIngreso.IsPK = True
        Me.dtpFechaIngreso.IsRequired = False
        Me.dtpFechaIngreso.Key = ""
        Me.dtpFechaIngreso.LabelAsoc = Me.lblFechaIngreso
        Me.dtpFechaIngreso.Location = New System.Drawing.Point(594, 28)
        Me.dtpFechaIngreso.Name = "dtpFechaIngreso"
        Me.dtpFechaIngreso.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaIngreso.TabIndex = 72
        '
        'lblFechaIngreso
        '
        Me.lblFechaIngreso.AutoSize = True
        Me.lblFechaIngreso.LabelAsoc = Nothing
        Me.lblFechaIngreso.Location = New System.Drawing.Point(498, 31)
        Me.lblFechaIngreso.Name = "lblFechaIngreso"
        Me.lblFechaIngreso.Size = New System.Drawing.Size(90, 13)
        Me.lblFechaIngreso.TabIndex = 71
        Me.lblFechaIngreso.Text = "Fecha de Ingreso"
        '
        'Personas
        '
        Me.Personas.Controls.Add(Me.bscPersonaNombre)
        Me.Personas.Controls.Add(Me.lblTipoDocPropietario)
        Me.Personas.Controls.Add(Me.cmbTipoDocPersona)
        Me.Personas.Controls.Add(Me.lblNroDocPropietario)
        Me.Personas.Controls.Add(Me.bscNroDocPersona)
        Me.Personas.Controls.Add(Me.Label1)
        Me.Personas.Controls.Add(Me.btnEliminarPersona)
        Me.Personas.Controls.Add(Me.dgvVisitantes)
        Me.Personas.Controls.Add(Me.btnInsertarPersona)
        Me.Personas.Location = New System.Drawing.Point(12, 108)
        Me.Personas.Name = "Personas"
        Me.Personas.Size = New System.Drawing.Size(679, 236)
        Me.Personas.TabIndex = 73
        Me.Personas.TabStop = False
        Me.Personas.Text = "Personas"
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
        'IdAreaComun
        '
        Me.IdAreaComun.DataPropertyName = "IdAreaComun"
        Me.IdAreaComun.HeaderText = "IdAreaComun"
        Me.IdAreaComun.Name = "IdAreaComun"
        Me.IdAreaComun.Visible = False
        '
        'IdProveedor
        '
        Me.IdProveedor.DataPropertyName = "IdProveedor"
        Me.IdProveedor.HeaderText = "IdProveedor"
        Me.IdProveedor.Name = "IdProveedor"
        Me.IdProveedor.Visible = False
        '
        'AdministrarDocumentacion
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 477)
        Me.Controls.Add(Me.Personas)
        Me.Controls.Add(Me.dtpFechaIngreso)
        Me.Controls.Add(Me.lblFechaIngreso)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbTipoDocumentoControl)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpHasta)
        Me.Controls.Add(Me.dtpDesde)
        Me.Controls.Add(Me.lblHasta)
        Me.Controls.Add(Me.lblDesde)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AdministrarDocumentacion"
        Me.Text = "Administrar Documentos a Controlar"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.lblDesde, 0)
        Me.Controls.SetChildIndex(Me.lblHasta, 0)
        Me.Controls.SetChildIndex(Me.dtpDesde, 0)
        Me.Controls.SetChildIndex(Me.dtpHasta, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.txtObservacion, 0)
        Me.Controls.SetChildIndex(Me.cmbTipoDocumentoControl, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.lblFechaIngreso, 0)
        Me.Controls.SetChildIndex(Me.dtpFechaIngreso, 0)
        Me.Controls.SetChildIndex(Me.Personas, 0)
        CType(Me.dgvVisitantes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Personas.ResumeLayout(False)
        Me.Personas.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bscNroDocPersona As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocPropietario As Brivitia.Controles.Label
    Friend WithEvents bscPersonaNombre As Brivitia.Controles.Buscador
    Friend WithEvents cmbTipoDocPersona As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocPropietario As Brivitia.Controles.Label
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents btnEliminarPersona As Brivitia.Controles.Button
    Friend WithEvents btnInsertarPersona As Brivitia.Controles.Button
    Friend WithEvents dgvVisitantes As Brivitia.Controles.DataGridView
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDocumentoControl As Brivitia.Controles.ComboBox
    Friend WithEvents dtpFechaIngreso As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaIngreso As Brivitia.Controles.Label
    Friend WithEvents Personas As System.Windows.Forms.GroupBox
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
    Friend WithEvents IdAreaComun As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
