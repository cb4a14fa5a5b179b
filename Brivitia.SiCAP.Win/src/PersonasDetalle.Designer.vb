Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PersonasDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PersonasDetalle))
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.txtNombre = New Brivitia.Controles.TextBox()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDoc = New Brivitia.Controles.Label()
        Me.txtNroDoc = New Brivitia.Controles.TextBox()
        Me.lblNroDoc = New Brivitia.Controles.Label()
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog()
        Me.chbActivo = New Brivitia.Controles.CheckBox()
        Me.tbpFoto = New System.Windows.Forms.TabPage()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbImprimirCredencial = New System.Windows.Forms.ToolStripButton()
        Me.btnLimpiarImagen = New Brivitia.Controles.Button()
        Me.btnBuscarImagen = New Brivitia.Controles.Button()
        Me.pcbFoto = New System.Windows.Forms.PictureBox()
        Me.tbpDatos = New System.Windows.Forms.TabPage()
        Me.btnHuellasDigitales = New System.Windows.Forms.Button()
        Me.llbHuellasDigitales = New System.Windows.Forms.LinkLabel()
        Me.lblControlaVtoInduccSeg = New Brivitia.Controles.Label()
        Me.dtpFechaVtoInduccSeguridad = New Brivitia.Controles.DateTimePicker()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.cmbAreasComunes = New Brivitia.Controles.ComboBox()
        Me.grbProveedor = New System.Windows.Forms.GroupBox()
        Me.bscCodigoProv = New Brivitia.Controles.Buscador()
        Me.lblNroDocProveedor = New Brivitia.Controles.Label()
        Me.bscProveedor = New Brivitia.Controles.Buscador()
        Me.lblNombreProveedor = New Brivitia.Controles.Label()
        Me.lblTipoAcceso = New Brivitia.Controles.Label()
        Me.cmbTipoAcceso = New Brivitia.Controles.ComboBox()
        Me.dtpFechaAlta = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaAlta = New Brivitia.Controles.Label()
        Me.lblFechaNacimiento = New Brivitia.Controles.Label()
        Me.dtpFechaNacimiento = New Brivitia.Controles.DateTimePicker()
        Me.tbpUbicacion = New System.Windows.Forms.TabPage()
        Me.txtDireccion = New Brivitia.Controles.TextBox()
        Me.lblDireccion = New Brivitia.Controles.Label()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.lblObservacion = New Brivitia.Controles.Label()
        Me.txtCorreoElectronico = New Brivitia.Controles.TextBox()
        Me.lblCorreoElectronico = New Brivitia.Controles.Label()
        Me.txtTelefono = New Brivitia.Controles.TextBox()
        Me.lblTelefono = New Brivitia.Controles.Label()
        Me.txtCelular = New Brivitia.Controles.TextBox()
        Me.lblCelular = New Brivitia.Controles.Label()
        Me.cmbLocalidad = New Brivitia.Controles.ComboBox()
        Me.lblLocalidad = New Brivitia.Controles.Label()
        Me.tbcSocio = New System.Windows.Forms.TabControl()
        Me.tbpFoto.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpDatos.SuspendLayout()
        Me.grbProveedor.SuspendLayout()
        Me.tbpUbicacion.SuspendLayout()
        Me.tbcSocio.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(325, 333)
        Me.btnAceptar.TabIndex = 8
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(411, 333)
        Me.btnCancelar.TabIndex = 9
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.LabelAsoc = Nothing
        Me.lblNombre.Location = New System.Drawing.Point(182, 11)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 4
        Me.lblNombre.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.BindearPropiedadControl = "Text"
        Me.txtNombre.BindearPropiedadEntidad = "NombrePersona"
        Me.txtNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombre.Formato = ""
        Me.txtNombre.IsDecimal = False
        Me.txtNombre.IsNumber = False
        Me.txtNombre.IsPK = False
        Me.txtNombre.IsRequired = True
        Me.txtNombre.Key = ""
        Me.txtNombre.LabelAsoc = Me.lblNombre
        Me.txtNombre.Location = New System.Drawing.Point(185, 29)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(307, 20)
        Me.txtNombre.TabIndex = 5
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDoc.BindearPropiedadEntidad = "TipoDocPersona.TipoDocumento"
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = True
        Me.cmbTipoDoc.IsRequired = True
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Me.lblTipoDoc
        Me.cmbTipoDoc.Location = New System.Drawing.Point(14, 28)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(62, 21)
        Me.cmbTipoDoc.TabIndex = 1
        '
        'lblTipoDoc
        '
        Me.lblTipoDoc.AutoSize = True
        Me.lblTipoDoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTipoDoc.LabelAsoc = Nothing
        Me.lblTipoDoc.Location = New System.Drawing.Point(9, 12)
        Me.lblTipoDoc.Name = "lblTipoDoc"
        Me.lblTipoDoc.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDoc.TabIndex = 0
        Me.lblTipoDoc.Text = "Tipo Doc."
        '
        'txtNroDoc
        '
        Me.txtNroDoc.BindearPropiedadControl = "Text"
        Me.txtNroDoc.BindearPropiedadEntidad = "NroDocPersona"
        Me.txtNroDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroDoc.Formato = ""
        Me.txtNroDoc.IsDecimal = False
        Me.txtNroDoc.IsNumber = True
        Me.txtNroDoc.IsPK = True
        Me.txtNroDoc.IsRequired = True
        Me.txtNroDoc.Key = ""
        Me.txtNroDoc.LabelAsoc = Me.lblNroDoc
        Me.txtNroDoc.Location = New System.Drawing.Point(81, 29)
        Me.txtNroDoc.MaxLength = 12
        Me.txtNroDoc.Name = "txtNroDoc"
        Me.txtNroDoc.Size = New System.Drawing.Size(100, 20)
        Me.txtNroDoc.TabIndex = 3
        Me.txtNroDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNroDoc
        '
        Me.lblNroDoc.AutoSize = True
        Me.lblNroDoc.LabelAsoc = Nothing
        Me.lblNroDoc.Location = New System.Drawing.Point(78, 11)
        Me.lblNroDoc.Name = "lblNroDoc"
        Me.lblNroDoc.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDoc.TabIndex = 2
        Me.lblNroDoc.Text = "Nro. Documento"
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "jpg files|*.jpg"
        '
        'chbActivo
        '
        Me.chbActivo.AutoSize = True
        Me.chbActivo.BindearPropiedadControl = "Checked"
        Me.chbActivo.BindearPropiedadEntidad = "Activo"
        Me.chbActivo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbActivo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbActivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbActivo.IsPK = False
        Me.chbActivo.IsRequired = False
        Me.chbActivo.Key = Nothing
        Me.chbActivo.LabelAsoc = Nothing
        Me.chbActivo.Location = New System.Drawing.Point(435, 7)
        Me.chbActivo.Name = "chbActivo"
        Me.chbActivo.Size = New System.Drawing.Size(56, 17)
        Me.chbActivo.TabIndex = 6
        Me.chbActivo.Text = "Activo"
        Me.chbActivo.UseVisualStyleBackColor = True
        '
        'tbpFoto
        '
        Me.tbpFoto.BackColor = System.Drawing.SystemColors.Control
        Me.tbpFoto.Controls.Add(Me.ToolStrip2)
        Me.tbpFoto.Controls.Add(Me.btnLimpiarImagen)
        Me.tbpFoto.Controls.Add(Me.btnBuscarImagen)
        Me.tbpFoto.Controls.Add(Me.pcbFoto)
        Me.tbpFoto.Location = New System.Drawing.Point(4, 22)
        Me.tbpFoto.Name = "tbpFoto"
        Me.tbpFoto.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpFoto.Size = New System.Drawing.Size(470, 242)
        Me.tbpFoto.TabIndex = 2
        Me.tbpFoto.Text = "Foto"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbImprimirCredencial})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(464, 31)
        Me.ToolStrip2.TabIndex = 11
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbImprimirCredencial
        '
        Me.tsbImprimirCredencial.Image = Global.My.Resources.Resources.id_card2
        Me.tsbImprimirCredencial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimirCredencial.Name = "tsbImprimirCredencial"
        Me.tsbImprimirCredencial.Size = New System.Drawing.Size(140, 28)
        Me.tsbImprimirCredencial.Text = "Imprimir Credencial"
        '
        'btnLimpiarImagen
        '
        Me.btnLimpiarImagen.Location = New System.Drawing.Point(53, 203)
        Me.btnLimpiarImagen.Name = "btnLimpiarImagen"
        Me.btnLimpiarImagen.Size = New System.Drawing.Size(111, 33)
        Me.btnLimpiarImagen.TabIndex = 3
        Me.btnLimpiarImagen.Text = "&Limpiar imagen"
        Me.btnLimpiarImagen.UseVisualStyleBackColor = True
        '
        'btnBuscarImagen
        '
        Me.btnBuscarImagen.Location = New System.Drawing.Point(53, 164)
        Me.btnBuscarImagen.Name = "btnBuscarImagen"
        Me.btnBuscarImagen.Size = New System.Drawing.Size(111, 33)
        Me.btnBuscarImagen.TabIndex = 2
        Me.btnBuscarImagen.Text = "&Buscar imagen"
        Me.btnBuscarImagen.UseVisualStyleBackColor = True
        '
        'pcbFoto
        '
        Me.pcbFoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFoto.Location = New System.Drawing.Point(170, 37)
        Me.pcbFoto.Name = "pcbFoto"
        Me.pcbFoto.Size = New System.Drawing.Size(262, 199)
        Me.pcbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFoto.TabIndex = 0
        Me.pcbFoto.TabStop = False
        '
        'tbpDatos
        '
        Me.tbpDatos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpDatos.Controls.Add(Me.btnHuellasDigitales)
        Me.tbpDatos.Controls.Add(Me.llbHuellasDigitales)
        Me.tbpDatos.Controls.Add(Me.lblControlaVtoInduccSeg)
        Me.tbpDatos.Controls.Add(Me.dtpFechaVtoInduccSeguridad)
        Me.tbpDatos.Controls.Add(Me.Label1)
        Me.tbpDatos.Controls.Add(Me.cmbAreasComunes)
        Me.tbpDatos.Controls.Add(Me.grbProveedor)
        Me.tbpDatos.Controls.Add(Me.lblTipoAcceso)
        Me.tbpDatos.Controls.Add(Me.cmbTipoAcceso)
        Me.tbpDatos.Controls.Add(Me.dtpFechaAlta)
        Me.tbpDatos.Controls.Add(Me.lblFechaNacimiento)
        Me.tbpDatos.Controls.Add(Me.lblFechaAlta)
        Me.tbpDatos.Controls.Add(Me.dtpFechaNacimiento)
        Me.tbpDatos.Location = New System.Drawing.Point(4, 22)
        Me.tbpDatos.Name = "tbpDatos"
        Me.tbpDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpDatos.Size = New System.Drawing.Size(470, 242)
        Me.tbpDatos.TabIndex = 0
        Me.tbpDatos.Text = "Datos Adicionales"
        '
        'btnHuellasDigitales
        '
        Me.btnHuellasDigitales.Location = New System.Drawing.Point(234, 43)
        Me.btnHuellasDigitales.Name = "btnHuellasDigitales"
        Me.btnHuellasDigitales.Size = New System.Drawing.Size(128, 23)
        Me.btnHuellasDigitales.TabIndex = 13
        Me.btnHuellasDigitales.Text = "Huellas Digitales"
        Me.btnHuellasDigitales.UseVisualStyleBackColor = True
        '
        'llbHuellasDigitales
        '
        Me.llbHuellasDigitales.AutoSize = True
        Me.llbHuellasDigitales.Location = New System.Drawing.Point(245, 27)
        Me.llbHuellasDigitales.Name = "llbHuellasDigitales"
        Me.llbHuellasDigitales.Size = New System.Drawing.Size(85, 13)
        Me.llbHuellasDigitales.TabIndex = 12
        Me.llbHuellasDigitales.TabStop = True
        Me.llbHuellasDigitales.Text = "Huellas Digitales"
        Me.llbHuellasDigitales.Visible = False
        '
        'lblControlaVtoInduccSeg
        '
        Me.lblControlaVtoInduccSeg.AutoSize = True
        Me.lblControlaVtoInduccSeg.LabelAsoc = Nothing
        Me.lblControlaVtoInduccSeg.Location = New System.Drawing.Point(235, 99)
        Me.lblControlaVtoInduccSeg.Name = "lblControlaVtoInduccSeg"
        Me.lblControlaVtoInduccSeg.Size = New System.Drawing.Size(127, 13)
        Me.lblControlaVtoInduccSeg.TabIndex = 6
        Me.lblControlaVtoInduccSeg.Text = "Vto. Inducción Seguridad"
        Me.lblControlaVtoInduccSeg.Visible = False
        '
        'dtpFechaVtoInduccSeguridad
        '
        Me.dtpFechaVtoInduccSeguridad.BindearPropiedadControl = "Value"
        Me.dtpFechaVtoInduccSeguridad.BindearPropiedadEntidad = "FechaVtoInduccSeguridad"
        Me.dtpFechaVtoInduccSeguridad.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVtoInduccSeguridad.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVtoInduccSeguridad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVtoInduccSeguridad.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVtoInduccSeguridad.IsPK = False
        Me.dtpFechaVtoInduccSeguridad.IsRequired = True
        Me.dtpFechaVtoInduccSeguridad.Key = ""
        Me.dtpFechaVtoInduccSeguridad.LabelAsoc = Me.lblControlaVtoInduccSeg
        Me.dtpFechaVtoInduccSeguridad.Location = New System.Drawing.Point(365, 96)
        Me.dtpFechaVtoInduccSeguridad.Name = "dtpFechaVtoInduccSeguridad"
        Me.dtpFechaVtoInduccSeguridad.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaVtoInduccSeguridad.TabIndex = 7
        Me.dtpFechaVtoInduccSeguridad.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(20, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Sector"
        '
        'cmbAreasComunes
        '
        Me.cmbAreasComunes.BindearPropiedadControl = "SelectedValue"
        Me.cmbAreasComunes.BindearPropiedadEntidad = "IdAreaComun"
        Me.cmbAreasComunes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreasComunes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAreasComunes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbAreasComunes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbAreasComunes.FormattingEnabled = True
        Me.cmbAreasComunes.IsPK = False
        Me.cmbAreasComunes.IsRequired = True
        Me.cmbAreasComunes.Key = Nothing
        Me.cmbAreasComunes.LabelAsoc = Me.Label1
        Me.cmbAreasComunes.Location = New System.Drawing.Point(85, 131)
        Me.cmbAreasComunes.Name = "cmbAreasComunes"
        Me.cmbAreasComunes.Size = New System.Drawing.Size(140, 21)
        Me.cmbAreasComunes.TabIndex = 9
        '
        'grbProveedor
        '
        Me.grbProveedor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbProveedor.Controls.Add(Me.bscCodigoProv)
        Me.grbProveedor.Controls.Add(Me.bscProveedor)
        Me.grbProveedor.Controls.Add(Me.lblNroDocProveedor)
        Me.grbProveedor.Controls.Add(Me.lblNombreProveedor)
        Me.grbProveedor.Enabled = False
        Me.grbProveedor.Location = New System.Drawing.Point(6, 170)
        Me.grbProveedor.Name = "grbProveedor"
        Me.grbProveedor.Size = New System.Drawing.Size(458, 69)
        Me.grbProveedor.TabIndex = 10
        Me.grbProveedor.TabStop = False
        Me.grbProveedor.Text = "Proveedor"
        '
        'bscCodigoProv
        '
        Me.bscCodigoProv.AyudaAncho = 608
        Me.bscCodigoProv.BindearPropiedadControl = ""
        Me.bscCodigoProv.BindearPropiedadEntidad = ""
        Me.bscCodigoProv.ColumnasAlineacion = Nothing
        Me.bscCodigoProv.ColumnasAncho = Nothing
        Me.bscCodigoProv.ColumnasFormato = Nothing
        Me.bscCodigoProv.ColumnasOcultas = Nothing
        Me.bscCodigoProv.ColumnasTitulos = Nothing
        Me.bscCodigoProv.Datos = Nothing
        Me.bscCodigoProv.FilaDevuelta = Nothing
        Me.bscCodigoProv.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoProv.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoProv.IsDecimal = False
        Me.bscCodigoProv.IsNumber = True
        Me.bscCodigoProv.IsPK = False
        Me.bscCodigoProv.IsRequired = False
        Me.bscCodigoProv.Key = ""
        Me.bscCodigoProv.LabelAsoc = Me.lblNroDocProveedor
        Me.bscCodigoProv.Location = New System.Drawing.Point(6, 33)
        Me.bscCodigoProv.MaxLengh = "32767"
        Me.bscCodigoProv.Name = "bscCodigoProv"
        Me.bscCodigoProv.Permitido = True
        Me.bscCodigoProv.Selecciono = False
        Me.bscCodigoProv.Size = New System.Drawing.Size(116, 20)
        Me.bscCodigoProv.TabIndex = 1
        Me.bscCodigoProv.Titulo = Nothing
        '
        'lblNroDocProveedor
        '
        Me.lblNroDocProveedor.AutoSize = True
        Me.lblNroDocProveedor.LabelAsoc = Nothing
        Me.lblNroDocProveedor.Location = New System.Drawing.Point(5, 18)
        Me.lblNroDocProveedor.Name = "lblNroDocProveedor"
        Me.lblNroDocProveedor.Size = New System.Drawing.Size(40, 13)
        Me.lblNroDocProveedor.TabIndex = 4
        Me.lblNroDocProveedor.Text = "Código"
        '
        'bscProveedor
        '
        Me.bscProveedor.AyudaAncho = 608
        Me.bscProveedor.BindearPropiedadControl = "Text"
        Me.bscProveedor.BindearPropiedadEntidad = "Proveedor.NombreProveedor"
        Me.bscProveedor.ColumnasAlineacion = Nothing
        Me.bscProveedor.ColumnasAncho = Nothing
        Me.bscProveedor.ColumnasFormato = Nothing
        Me.bscProveedor.ColumnasOcultas = Nothing
        Me.bscProveedor.ColumnasTitulos = Nothing
        Me.bscProveedor.Datos = Nothing
        Me.bscProveedor.FilaDevuelta = Nothing
        Me.bscProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscProveedor.ForeColorFocus = System.Drawing.Color.Red
        Me.bscProveedor.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscProveedor.IsDecimal = False
        Me.bscProveedor.IsNumber = False
        Me.bscProveedor.IsPK = False
        Me.bscProveedor.IsRequired = False
        Me.bscProveedor.Key = ""
        Me.bscProveedor.LabelAsoc = Me.lblNombreProveedor
        Me.bscProveedor.Location = New System.Drawing.Point(129, 33)
        Me.bscProveedor.Margin = New System.Windows.Forms.Padding(4)
        Me.bscProveedor.MaxLengh = "32767"
        Me.bscProveedor.Name = "bscProveedor"
        Me.bscProveedor.Permitido = True
        Me.bscProveedor.Selecciono = False
        Me.bscProveedor.Size = New System.Drawing.Size(325, 20)
        Me.bscProveedor.TabIndex = 2
        Me.bscProveedor.Titulo = Nothing
        '
        'lblNombreProveedor
        '
        Me.lblNombreProveedor.AutoSize = True
        Me.lblNombreProveedor.LabelAsoc = Nothing
        Me.lblNombreProveedor.Location = New System.Drawing.Point(128, 18)
        Me.lblNombreProveedor.Name = "lblNombreProveedor"
        Me.lblNombreProveedor.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreProveedor.TabIndex = 1
        Me.lblNombreProveedor.Text = "Nombre"
        '
        'lblTipoAcceso
        '
        Me.lblTipoAcceso.AutoSize = True
        Me.lblTipoAcceso.LabelAsoc = Nothing
        Me.lblTipoAcceso.Location = New System.Drawing.Point(15, 100)
        Me.lblTipoAcceso.Name = "lblTipoAcceso"
        Me.lblTipoAcceso.Size = New System.Drawing.Size(67, 13)
        Me.lblTipoAcceso.TabIndex = 4
        Me.lblTipoAcceso.Text = "Tipo Acceso"
        '
        'cmbTipoAcceso
        '
        Me.cmbTipoAcceso.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoAcceso.BindearPropiedadEntidad = "IdTipoAcceso"
        Me.cmbTipoAcceso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoAcceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoAcceso.FormattingEnabled = True
        Me.cmbTipoAcceso.IsPK = False
        Me.cmbTipoAcceso.IsRequired = True
        Me.cmbTipoAcceso.Key = Nothing
        Me.cmbTipoAcceso.LabelAsoc = Me.lblTipoAcceso
        Me.cmbTipoAcceso.Location = New System.Drawing.Point(85, 95)
        Me.cmbTipoAcceso.Name = "cmbTipoAcceso"
        Me.cmbTipoAcceso.Size = New System.Drawing.Size(140, 21)
        Me.cmbTipoAcceso.TabIndex = 5
        '
        'dtpFechaAlta
        '
        Me.dtpFechaAlta.BindearPropiedadControl = "Value"
        Me.dtpFechaAlta.BindearPropiedadEntidad = "FechaAlta"
        Me.dtpFechaAlta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaAlta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaAlta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaAlta.IsPK = True
        Me.dtpFechaAlta.IsRequired = True
        Me.dtpFechaAlta.Key = ""
        Me.dtpFechaAlta.LabelAsoc = Me.lblFechaAlta
        Me.dtpFechaAlta.Location = New System.Drawing.Point(85, 20)
        Me.dtpFechaAlta.Name = "dtpFechaAlta"
        Me.dtpFechaAlta.Size = New System.Drawing.Size(89, 20)
        Me.dtpFechaAlta.TabIndex = 1
        '
        'lblFechaAlta
        '
        Me.lblFechaAlta.AutoSize = True
        Me.lblFechaAlta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFechaAlta.LabelAsoc = Nothing
        Me.lblFechaAlta.Location = New System.Drawing.Point(15, 26)
        Me.lblFechaAlta.Name = "lblFechaAlta"
        Me.lblFechaAlta.Size = New System.Drawing.Size(25, 13)
        Me.lblFechaAlta.TabIndex = 0
        Me.lblFechaAlta.Text = "Alta"
        '
        'lblFechaNacimiento
        '
        Me.lblFechaNacimiento.AutoSize = True
        Me.lblFechaNacimiento.LabelAsoc = Nothing
        Me.lblFechaNacimiento.Location = New System.Drawing.Point(15, 61)
        Me.lblFechaNacimiento.Name = "lblFechaNacimiento"
        Me.lblFechaNacimiento.Size = New System.Drawing.Size(63, 13)
        Me.lblFechaNacimiento.TabIndex = 2
        Me.lblFechaNacimiento.Text = "Fecha Nac."
        '
        'dtpFechaNacimiento
        '
        Me.dtpFechaNacimiento.BindearPropiedadControl = "Value"
        Me.dtpFechaNacimiento.BindearPropiedadEntidad = "FechaNacimiento"
        Me.dtpFechaNacimiento.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaNacimiento.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaNacimiento.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaNacimiento.IsPK = False
        Me.dtpFechaNacimiento.IsRequired = True
        Me.dtpFechaNacimiento.Key = ""
        Me.dtpFechaNacimiento.LabelAsoc = Me.lblFechaNacimiento
        Me.dtpFechaNacimiento.Location = New System.Drawing.Point(85, 58)
        Me.dtpFechaNacimiento.Name = "dtpFechaNacimiento"
        Me.dtpFechaNacimiento.Size = New System.Drawing.Size(89, 20)
        Me.dtpFechaNacimiento.TabIndex = 3
        '
        'tbpUbicacion
        '
        Me.tbpUbicacion.BackColor = System.Drawing.SystemColors.Control
        Me.tbpUbicacion.Controls.Add(Me.txtDireccion)
        Me.tbpUbicacion.Controls.Add(Me.txtObservacion)
        Me.tbpUbicacion.Controls.Add(Me.txtCorreoElectronico)
        Me.tbpUbicacion.Controls.Add(Me.txtTelefono)
        Me.tbpUbicacion.Controls.Add(Me.txtCelular)
        Me.tbpUbicacion.Controls.Add(Me.lblDireccion)
        Me.tbpUbicacion.Controls.Add(Me.lblObservacion)
        Me.tbpUbicacion.Controls.Add(Me.cmbLocalidad)
        Me.tbpUbicacion.Controls.Add(Me.lblLocalidad)
        Me.tbpUbicacion.Controls.Add(Me.lblTelefono)
        Me.tbpUbicacion.Controls.Add(Me.lblCorreoElectronico)
        Me.tbpUbicacion.Controls.Add(Me.lblCelular)
        Me.tbpUbicacion.Location = New System.Drawing.Point(4, 22)
        Me.tbpUbicacion.Name = "tbpUbicacion"
        Me.tbpUbicacion.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpUbicacion.Size = New System.Drawing.Size(470, 242)
        Me.tbpUbicacion.TabIndex = 1
        Me.tbpUbicacion.Text = "Ubicación"
        '
        'txtDireccion
        '
        Me.txtDireccion.BindearPropiedadControl = "Text"
        Me.txtDireccion.BindearPropiedadEntidad = "Direccion"
        Me.txtDireccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDireccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDireccion.Formato = ""
        Me.txtDireccion.IsDecimal = False
        Me.txtDireccion.IsNumber = False
        Me.txtDireccion.IsPK = False
        Me.txtDireccion.IsRequired = True
        Me.txtDireccion.Key = ""
        Me.txtDireccion.LabelAsoc = Me.lblDireccion
        Me.txtDireccion.Location = New System.Drawing.Point(68, 15)
        Me.txtDireccion.MaxLength = 50
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(363, 20)
        Me.txtDireccion.TabIndex = 0
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDireccion.LabelAsoc = Nothing
        Me.lblDireccion.Location = New System.Drawing.Point(10, 18)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(52, 13)
        Me.lblDireccion.TabIndex = 13
        Me.lblDireccion.Text = "Dirección"
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = "Observacion"
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Me.lblObservacion
        Me.txtObservacion.Location = New System.Drawing.Point(15, 164)
        Me.txtObservacion.MaxLength = 200
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(416, 72)
        Me.txtObservacion.TabIndex = 5
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.LabelAsoc = Nothing
        Me.lblObservacion.Location = New System.Drawing.Point(12, 148)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(67, 13)
        Me.lblObservacion.TabIndex = 22
        Me.lblObservacion.Text = "Observación"
        '
        'txtCorreoElectronico
        '
        Me.txtCorreoElectronico.BindearPropiedadControl = "Text"
        Me.txtCorreoElectronico.BindearPropiedadEntidad = "CorreoElectronico"
        Me.txtCorreoElectronico.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCorreoElectronico.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCorreoElectronico.Formato = ""
        Me.txtCorreoElectronico.IsDecimal = False
        Me.txtCorreoElectronico.IsNumber = False
        Me.txtCorreoElectronico.IsPK = False
        Me.txtCorreoElectronico.IsRequired = False
        Me.txtCorreoElectronico.Key = ""
        Me.txtCorreoElectronico.LabelAsoc = Me.lblCorreoElectronico
        Me.txtCorreoElectronico.Location = New System.Drawing.Point(69, 121)
        Me.txtCorreoElectronico.MaxLength = 100
        Me.txtCorreoElectronico.Name = "txtCorreoElectronico"
        Me.txtCorreoElectronico.Size = New System.Drawing.Size(362, 20)
        Me.txtCorreoElectronico.TabIndex = 4
        '
        'lblCorreoElectronico
        '
        Me.lblCorreoElectronico.AutoSize = True
        Me.lblCorreoElectronico.LabelAsoc = Nothing
        Me.lblCorreoElectronico.Location = New System.Drawing.Point(10, 124)
        Me.lblCorreoElectronico.Name = "lblCorreoElectronico"
        Me.lblCorreoElectronico.Size = New System.Drawing.Size(51, 13)
        Me.lblCorreoElectronico.TabIndex = 25
        Me.lblCorreoElectronico.Text = "Correo E."
        '
        'txtTelefono
        '
        Me.txtTelefono.BindearPropiedadControl = "Text"
        Me.txtTelefono.BindearPropiedadEntidad = "Telefono"
        Me.txtTelefono.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTelefono.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTelefono.Formato = ""
        Me.txtTelefono.IsDecimal = False
        Me.txtTelefono.IsNumber = False
        Me.txtTelefono.IsPK = False
        Me.txtTelefono.IsRequired = False
        Me.txtTelefono.Key = ""
        Me.txtTelefono.LabelAsoc = Me.lblTelefono
        Me.txtTelefono.Location = New System.Drawing.Point(69, 69)
        Me.txtTelefono.MaxLength = 50
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(362, 20)
        Me.txtTelefono.TabIndex = 2
        '
        'lblTelefono
        '
        Me.lblTelefono.AutoSize = True
        Me.lblTelefono.LabelAsoc = Nothing
        Me.lblTelefono.Location = New System.Drawing.Point(9, 70)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefono.TabIndex = 16
        Me.lblTelefono.Text = "Teléfono"
        '
        'txtCelular
        '
        Me.txtCelular.BindearPropiedadControl = "Text"
        Me.txtCelular.BindearPropiedadEntidad = "Celular"
        Me.txtCelular.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCelular.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCelular.Formato = ""
        Me.txtCelular.IsDecimal = False
        Me.txtCelular.IsNumber = False
        Me.txtCelular.IsPK = False
        Me.txtCelular.IsRequired = False
        Me.txtCelular.Key = ""
        Me.txtCelular.LabelAsoc = Me.lblCelular
        Me.txtCelular.Location = New System.Drawing.Point(68, 95)
        Me.txtCelular.MaxLength = 50
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Size = New System.Drawing.Size(363, 20)
        Me.txtCelular.TabIndex = 3
        '
        'lblCelular
        '
        Me.lblCelular.AutoSize = True
        Me.lblCelular.LabelAsoc = Nothing
        Me.lblCelular.Location = New System.Drawing.Point(10, 98)
        Me.lblCelular.Name = "lblCelular"
        Me.lblCelular.Size = New System.Drawing.Size(39, 13)
        Me.lblCelular.TabIndex = 17
        Me.lblCelular.Text = "Celular"
        '
        'cmbLocalidad
        '
        Me.cmbLocalidad.BindearPropiedadControl = "SelectedValue"
        Me.cmbLocalidad.BindearPropiedadEntidad = "Localidad.IdLocalidad"
        Me.cmbLocalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbLocalidad.FormattingEnabled = True
        Me.cmbLocalidad.IsPK = False
        Me.cmbLocalidad.IsRequired = True
        Me.cmbLocalidad.Key = Nothing
        Me.cmbLocalidad.LabelAsoc = Me.lblLocalidad
        Me.cmbLocalidad.Location = New System.Drawing.Point(69, 41)
        Me.cmbLocalidad.Name = "cmbLocalidad"
        Me.cmbLocalidad.Size = New System.Drawing.Size(210, 21)
        Me.cmbLocalidad.TabIndex = 1
        '
        'lblLocalidad
        '
        Me.lblLocalidad.AutoSize = True
        Me.lblLocalidad.LabelAsoc = Nothing
        Me.lblLocalidad.Location = New System.Drawing.Point(10, 45)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.Size = New System.Drawing.Size(53, 13)
        Me.lblLocalidad.TabIndex = 14
        Me.lblLocalidad.Text = "Localidad"
        '
        'tbcSocio
        '
        Me.tbcSocio.Controls.Add(Me.tbpUbicacion)
        Me.tbcSocio.Controls.Add(Me.tbpDatos)
        Me.tbcSocio.Controls.Add(Me.tbpFoto)
        Me.tbcSocio.Location = New System.Drawing.Point(14, 59)
        Me.tbcSocio.Name = "tbcSocio"
        Me.tbcSocio.SelectedIndex = 0
        Me.tbcSocio.Size = New System.Drawing.Size(478, 268)
        Me.tbcSocio.TabIndex = 7
        '
        'PersonasDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(504, 368)
        Me.Controls.Add(Me.chbActivo)
        Me.Controls.Add(Me.tbcSocio)
        Me.Controls.Add(Me.cmbTipoDoc)
        Me.Controls.Add(Me.lblTipoDoc)
        Me.Controls.Add(Me.lblNroDoc)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNroDoc)
        Me.Controls.Add(Me.txtNombre)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PersonasDetalle"
        Me.Text = "Persona"
        Me.Controls.SetChildIndex(Me.txtNombre, 0)
        Me.Controls.SetChildIndex(Me.txtNroDoc, 0)
        Me.Controls.SetChildIndex(Me.lblNombre, 0)
        Me.Controls.SetChildIndex(Me.lblNroDoc, 0)
        Me.Controls.SetChildIndex(Me.lblTipoDoc, 0)
        Me.Controls.SetChildIndex(Me.cmbTipoDoc, 0)
        Me.Controls.SetChildIndex(Me.tbcSocio, 0)
        Me.Controls.SetChildIndex(Me.chbActivo, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.tbpFoto.ResumeLayout(False)
        Me.tbpFoto.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpDatos.ResumeLayout(False)
        Me.tbpDatos.PerformLayout()
        Me.grbProveedor.ResumeLayout(False)
        Me.grbProveedor.PerformLayout()
        Me.tbpUbicacion.ResumeLayout(False)
        Me.tbpUbicacion.PerformLayout()
        Me.tbcSocio.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents txtNombre As Brivitia.Controles.TextBox
    Friend WithEvents cmbTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDoc As Brivitia.Controles.Label
    Friend WithEvents txtNroDoc As Brivitia.Controles.TextBox
    Friend WithEvents lblNroDoc As Brivitia.Controles.Label
    Friend WithEvents ofdArchivos As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chbActivo As Brivitia.Controles.CheckBox
    Friend WithEvents tbpFoto As System.Windows.Forms.TabPage
    Friend WithEvents btnLimpiarImagen As Brivitia.Controles.Button
    Friend WithEvents btnBuscarImagen As Brivitia.Controles.Button
    Friend WithEvents pcbFoto As System.Windows.Forms.PictureBox
    Friend WithEvents tbpDatos As System.Windows.Forms.TabPage
    Friend WithEvents llbHuellasDigitales As System.Windows.Forms.LinkLabel
    Friend WithEvents lblControlaVtoInduccSeg As Brivitia.Controles.Label
    Friend WithEvents dtpFechaVtoInduccSeguridad As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents cmbAreasComunes As Brivitia.Controles.ComboBox
    Friend WithEvents grbProveedor As System.Windows.Forms.GroupBox
    Friend WithEvents bscCodigoProv As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocProveedor As Brivitia.Controles.Label
    Friend WithEvents bscProveedor As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreProveedor As Brivitia.Controles.Label
    Friend WithEvents lblTipoAcceso As Brivitia.Controles.Label
    Friend WithEvents cmbTipoAcceso As Brivitia.Controles.ComboBox
    Friend WithEvents dtpFechaAlta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaAlta As Brivitia.Controles.Label
    Friend WithEvents lblFechaNacimiento As Brivitia.Controles.Label
    Friend WithEvents dtpFechaNacimiento As Brivitia.Controles.DateTimePicker
    Friend WithEvents tbpUbicacion As System.Windows.Forms.TabPage
    Friend WithEvents txtDireccion As Brivitia.Controles.TextBox
    Friend WithEvents lblDireccion As Brivitia.Controles.Label
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents lblObservacion As Brivitia.Controles.Label
    Friend WithEvents txtCorreoElectronico As Brivitia.Controles.TextBox
    Friend WithEvents lblCorreoElectronico As Brivitia.Controles.Label
    Friend WithEvents txtTelefono As Brivitia.Controles.TextBox
    Friend WithEvents lblTelefono As Brivitia.Controles.Label
    Friend WithEvents txtCelular As Brivitia.Controles.TextBox
    Friend WithEvents lblCelular As Brivitia.Controles.Label
    Friend WithEvents cmbLocalidad As Brivitia.Controles.ComboBox
    Friend WithEvents lblLocalidad As Brivitia.Controles.Label
    Friend WithEvents tbcSocio As System.Windows.Forms.TabControl
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbImprimirCredencial As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnHuellasDigitales As System.Windows.Forms.Button

End Class
End Namespace
