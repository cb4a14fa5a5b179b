Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VehiculosDetalle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VehiculosDetalle))
        Me.txtPatenteVehiculo = New Brivitia.Controles.TextBox()
        Me.lblPatenteVehiculo = New Brivitia.Controles.Label()
        Me.lblColor = New Brivitia.Controles.Label()
        Me.txtColor = New Brivitia.Controles.TextBox()
        Me.cmbMarcaVehiculo = New Brivitia.Controles.ComboBox()
        Me.lblMarcaVehiculo = New Brivitia.Controles.Label()
        Me.lnkMarcaVehiculo = New Brivitia.Controles.LinkLabel()
        Me.lnkModeloVehiculo = New Brivitia.Controles.LinkLabel()
        Me.lblModelo = New Brivitia.Controles.Label()
        Me.lblVencimientoSeguro = New Brivitia.Controles.Label()
        Me.dtpVencimientoSeguro = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaUltimoIngreso = New Brivitia.Controles.Label()
        Me.dtpFechaUltimoIngreso = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaUltimoEgreso = New Brivitia.Controles.Label()
        Me.dtpFechaUltimoEgreso = New Brivitia.Controles.DateTimePicker()
        Me.cmbModeloVehiculo = New Brivitia.Controles.ComboBox()
        Me.lblTipoAcceso = New Brivitia.Controles.Label()
        Me.cmbTipoAcceso = New Brivitia.Controles.ComboBox()
        Me.grbChofer = New System.Windows.Forms.GroupBox()
        Me.bscPersonaNombre = New Brivitia.Controles.Buscador()
        Me.bscPropietarioNroDoc = New Brivitia.Controles.Buscador()
        Me.lblPropietarioNroDoc = New Brivitia.Controles.Label()
        Me.cmbPropietarioTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblPropietarioTipoDoc = New Brivitia.Controles.Label()
        Me.bscCliente = New Brivitia.Controles.Buscador2()
        Me.lblNombrePropietario = New Brivitia.Controles.Label()
        Me.lblNroDocPropietario = New Brivitia.Controles.Label()
        Me.bscCodigoCliente = New Brivitia.Controles.Buscador2()
        Me.dtpVTV = New Brivitia.Controles.DateTimePicker()
        Me.dtpRUTA = New Brivitia.Controles.DateTimePicker()
        Me.chbRUTA = New System.Windows.Forms.CheckBox()
        Me.chbVTV = New System.Windows.Forms.CheckBox()
        Me.chbActivo = New Brivitia.Controles.CheckBox()
        Me.grbChofer.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(301, 361)
        Me.btnAceptar.TabIndex = 24
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(387, 361)
        Me.btnCancelar.TabIndex = 25
        '
        'txtPatenteVehiculo
        '
        Me.txtPatenteVehiculo.BindearPropiedadControl = "Text"
        Me.txtPatenteVehiculo.BindearPropiedadEntidad = "PatenteVehiculo"
        Me.txtPatenteVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPatenteVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPatenteVehiculo.Formato = ""
        Me.txtPatenteVehiculo.IsDecimal = False
        Me.txtPatenteVehiculo.IsNumber = False
        Me.txtPatenteVehiculo.IsPK = True
        Me.txtPatenteVehiculo.IsRequired = True
        Me.txtPatenteVehiculo.Key = ""
        Me.txtPatenteVehiculo.LabelAsoc = Me.lblPatenteVehiculo
        Me.txtPatenteVehiculo.Location = New System.Drawing.Point(96, 16)
        Me.txtPatenteVehiculo.MaxLength = 8
        Me.txtPatenteVehiculo.Name = "txtPatenteVehiculo"
        Me.txtPatenteVehiculo.Size = New System.Drawing.Size(79, 20)
        Me.txtPatenteVehiculo.TabIndex = 1
        '
        'lblPatenteVehiculo
        '
        Me.lblPatenteVehiculo.AutoSize = True
        Me.lblPatenteVehiculo.LabelAsoc = Nothing
        Me.lblPatenteVehiculo.Location = New System.Drawing.Point(12, 18)
        Me.lblPatenteVehiculo.Name = "lblPatenteVehiculo"
        Me.lblPatenteVehiculo.Size = New System.Drawing.Size(44, 13)
        Me.lblPatenteVehiculo.TabIndex = 0
        Me.lblPatenteVehiculo.Text = "Patente"
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.LabelAsoc = Nothing
        Me.lblColor.Location = New System.Drawing.Point(12, 110)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(31, 13)
        Me.lblColor.TabIndex = 8
        Me.lblColor.Text = "Color"
        '
        'txtColor
        '
        Me.txtColor.BindearPropiedadControl = "Text"
        Me.txtColor.BindearPropiedadEntidad = "Color"
        Me.txtColor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtColor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtColor.Formato = ""
        Me.txtColor.IsDecimal = False
        Me.txtColor.IsNumber = False
        Me.txtColor.IsPK = False
        Me.txtColor.IsRequired = True
        Me.txtColor.Key = ""
        Me.txtColor.LabelAsoc = Me.lblColor
        Me.txtColor.Location = New System.Drawing.Point(96, 106)
        Me.txtColor.MaxLength = 20
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(144, 20)
        Me.txtColor.TabIndex = 9
        '
        'cmbMarcaVehiculo
        '
        Me.cmbMarcaVehiculo.BindearPropiedadControl = ""
        Me.cmbMarcaVehiculo.BindearPropiedadEntidad = ""
        Me.cmbMarcaVehiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMarcaVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMarcaVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbMarcaVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbMarcaVehiculo.FormattingEnabled = True
        Me.cmbMarcaVehiculo.IsPK = False
        Me.cmbMarcaVehiculo.IsRequired = True
        Me.cmbMarcaVehiculo.Key = Nothing
        Me.cmbMarcaVehiculo.LabelAsoc = Me.lblMarcaVehiculo
        Me.cmbMarcaVehiculo.Location = New System.Drawing.Point(96, 45)
        Me.cmbMarcaVehiculo.Name = "cmbMarcaVehiculo"
        Me.cmbMarcaVehiculo.Size = New System.Drawing.Size(144, 21)
        Me.cmbMarcaVehiculo.TabIndex = 3
        '
        'lblMarcaVehiculo
        '
        Me.lblMarcaVehiculo.AutoSize = True
        Me.lblMarcaVehiculo.LabelAsoc = Nothing
        Me.lblMarcaVehiculo.Location = New System.Drawing.Point(246, 48)
        Me.lblMarcaVehiculo.Name = "lblMarcaVehiculo"
        Me.lblMarcaVehiculo.Size = New System.Drawing.Size(37, 13)
        Me.lblMarcaVehiculo.TabIndex = 4
        Me.lblMarcaVehiculo.Text = "Marca"
        Me.lblMarcaVehiculo.Visible = False
        '
        'lnkMarcaVehiculo
        '
        Me.lnkMarcaVehiculo.AutoSize = True
        Me.lnkMarcaVehiculo.Location = New System.Drawing.Point(12, 48)
        Me.lnkMarcaVehiculo.Name = "lnkMarcaVehiculo"
        Me.lnkMarcaVehiculo.Size = New System.Drawing.Size(37, 13)
        Me.lnkMarcaVehiculo.TabIndex = 2
        Me.lnkMarcaVehiculo.TabStop = True
        Me.lnkMarcaVehiculo.Text = "Marca"
        '
        'lnkModeloVehiculo
        '
        Me.lnkModeloVehiculo.AutoSize = True
        Me.lnkModeloVehiculo.Location = New System.Drawing.Point(12, 79)
        Me.lnkModeloVehiculo.Name = "lnkModeloVehiculo"
        Me.lnkModeloVehiculo.Size = New System.Drawing.Size(42, 13)
        Me.lnkModeloVehiculo.TabIndex = 5
        Me.lnkModeloVehiculo.TabStop = True
        Me.lnkModeloVehiculo.Text = "Modelo"
        '
        'lblModelo
        '
        Me.lblModelo.AutoSize = True
        Me.lblModelo.LabelAsoc = Nothing
        Me.lblModelo.Location = New System.Drawing.Point(246, 79)
        Me.lblModelo.Name = "lblModelo"
        Me.lblModelo.Size = New System.Drawing.Size(42, 13)
        Me.lblModelo.TabIndex = 7
        Me.lblModelo.Text = "Modelo"
        Me.lblModelo.Visible = False
        '
        'lblVencimientoSeguro
        '
        Me.lblVencimientoSeguro.AutoSize = True
        Me.lblVencimientoSeguro.LabelAsoc = Nothing
        Me.lblVencimientoSeguro.Location = New System.Drawing.Point(12, 139)
        Me.lblVencimientoSeguro.Name = "lblVencimientoSeguro"
        Me.lblVencimientoSeguro.Size = New System.Drawing.Size(72, 13)
        Me.lblVencimientoSeguro.TabIndex = 10
        Me.lblVencimientoSeguro.Text = "Venc. Seguro"
        '
        'dtpVencimientoSeguro
        '
        Me.dtpVencimientoSeguro.BindearPropiedadControl = "Value"
        Me.dtpVencimientoSeguro.BindearPropiedadEntidad = "VencimientoSeguro"
        Me.dtpVencimientoSeguro.CustomFormat = "dd/MM/yyyy"
        Me.dtpVencimientoSeguro.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpVencimientoSeguro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpVencimientoSeguro.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpVencimientoSeguro.IsPK = False
        Me.dtpVencimientoSeguro.IsRequired = True
        Me.dtpVencimientoSeguro.Key = ""
        Me.dtpVencimientoSeguro.LabelAsoc = Me.lblVencimientoSeguro
        Me.dtpVencimientoSeguro.Location = New System.Drawing.Point(96, 135)
        Me.dtpVencimientoSeguro.Name = "dtpVencimientoSeguro"
        Me.dtpVencimientoSeguro.Size = New System.Drawing.Size(89, 20)
        Me.dtpVencimientoSeguro.TabIndex = 11
        '
        'lblFechaUltimoIngreso
        '
        Me.lblFechaUltimoIngreso.AutoSize = True
        Me.lblFechaUltimoIngreso.LabelAsoc = Nothing
        Me.lblFechaUltimoIngreso.Location = New System.Drawing.Point(12, 248)
        Me.lblFechaUltimoIngreso.Name = "lblFechaUltimoIngreso"
        Me.lblFechaUltimoIngreso.Size = New System.Drawing.Size(74, 13)
        Me.lblFechaUltimoIngreso.TabIndex = 18
        Me.lblFechaUltimoIngreso.Text = "Ultimo Ingreso"
        '
        'dtpFechaUltimoIngreso
        '
        Me.dtpFechaUltimoIngreso.BindearPropiedadControl = "Value"
        Me.dtpFechaUltimoIngreso.BindearPropiedadEntidad = "FechaUltimoIngreso"
        Me.dtpFechaUltimoIngreso.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpFechaUltimoIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaUltimoIngreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaUltimoIngreso.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaUltimoIngreso.IsPK = False
        Me.dtpFechaUltimoIngreso.IsRequired = True
        Me.dtpFechaUltimoIngreso.Key = ""
        Me.dtpFechaUltimoIngreso.LabelAsoc = Me.lblFechaUltimoIngreso
        Me.dtpFechaUltimoIngreso.Location = New System.Drawing.Point(96, 244)
        Me.dtpFechaUltimoIngreso.Name = "dtpFechaUltimoIngreso"
        Me.dtpFechaUltimoIngreso.Size = New System.Drawing.Size(130, 20)
        Me.dtpFechaUltimoIngreso.TabIndex = 19
        Me.dtpFechaUltimoIngreso.Visible = False
        '
        'lblFechaUltimoEgreso
        '
        Me.lblFechaUltimoEgreso.AutoSize = True
        Me.lblFechaUltimoEgreso.LabelAsoc = Nothing
        Me.lblFechaUltimoEgreso.Location = New System.Drawing.Point(262, 250)
        Me.lblFechaUltimoEgreso.Name = "lblFechaUltimoEgreso"
        Me.lblFechaUltimoEgreso.Size = New System.Drawing.Size(72, 13)
        Me.lblFechaUltimoEgreso.TabIndex = 20
        Me.lblFechaUltimoEgreso.Text = "Ultimo Egreso"
        '
        'dtpFechaUltimoEgreso
        '
        Me.dtpFechaUltimoEgreso.BindearPropiedadControl = "Value"
        Me.dtpFechaUltimoEgreso.BindearPropiedadEntidad = "FechaUltimoEgreso"
        Me.dtpFechaUltimoEgreso.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpFechaUltimoEgreso.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaUltimoEgreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaUltimoEgreso.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaUltimoEgreso.IsPK = False
        Me.dtpFechaUltimoEgreso.IsRequired = True
        Me.dtpFechaUltimoEgreso.Key = ""
        Me.dtpFechaUltimoEgreso.LabelAsoc = Me.lblFechaUltimoEgreso
        Me.dtpFechaUltimoEgreso.Location = New System.Drawing.Point(340, 244)
        Me.dtpFechaUltimoEgreso.Name = "dtpFechaUltimoEgreso"
        Me.dtpFechaUltimoEgreso.Size = New System.Drawing.Size(127, 20)
        Me.dtpFechaUltimoEgreso.TabIndex = 21
        Me.dtpFechaUltimoEgreso.Visible = False
        '
        'cmbModeloVehiculo
        '
        Me.cmbModeloVehiculo.BindearPropiedadControl = ""
        Me.cmbModeloVehiculo.BindearPropiedadEntidad = ""
        Me.cmbModeloVehiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModeloVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModeloVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbModeloVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbModeloVehiculo.FormattingEnabled = True
        Me.cmbModeloVehiculo.IsPK = False
        Me.cmbModeloVehiculo.IsRequired = True
        Me.cmbModeloVehiculo.Key = Nothing
        Me.cmbModeloVehiculo.LabelAsoc = Me.lblModelo
        Me.cmbModeloVehiculo.Location = New System.Drawing.Point(96, 76)
        Me.cmbModeloVehiculo.Name = "cmbModeloVehiculo"
        Me.cmbModeloVehiculo.Size = New System.Drawing.Size(144, 21)
        Me.cmbModeloVehiculo.TabIndex = 6
        '
        'lblTipoAcceso
        '
        Me.lblTipoAcceso.AutoSize = True
        Me.lblTipoAcceso.LabelAsoc = Nothing
        Me.lblTipoAcceso.Location = New System.Drawing.Point(12, 218)
        Me.lblTipoAcceso.Name = "lblTipoAcceso"
        Me.lblTipoAcceso.Size = New System.Drawing.Size(67, 13)
        Me.lblTipoAcceso.TabIndex = 16
        Me.lblTipoAcceso.Text = "Tipo Acceso"
        '
        'cmbTipoAcceso
        '
        Me.cmbTipoAcceso.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoAcceso.BindearPropiedadEntidad = "TipoAcceso.IdTipoAcceso"
        Me.cmbTipoAcceso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoAcceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoAcceso.FormattingEnabled = True
        Me.cmbTipoAcceso.IsPK = False
        Me.cmbTipoAcceso.IsRequired = True
        Me.cmbTipoAcceso.Key = Nothing
        Me.cmbTipoAcceso.LabelAsoc = Me.lblTipoAcceso
        Me.cmbTipoAcceso.Location = New System.Drawing.Point(96, 215)
        Me.cmbTipoAcceso.Name = "cmbTipoAcceso"
        Me.cmbTipoAcceso.Size = New System.Drawing.Size(144, 21)
        Me.cmbTipoAcceso.TabIndex = 17
        '
        'grbChofer
        '
        Me.grbChofer.Controls.Add(Me.bscPersonaNombre)
        Me.grbChofer.Controls.Add(Me.bscPropietarioNroDoc)
        Me.grbChofer.Controls.Add(Me.lblPropietarioNroDoc)
        Me.grbChofer.Controls.Add(Me.cmbPropietarioTipoDoc)
        Me.grbChofer.Controls.Add(Me.lblPropietarioTipoDoc)
        Me.grbChofer.Controls.Add(Me.bscCliente)
        Me.grbChofer.Controls.Add(Me.lblNombrePropietario)
        Me.grbChofer.Controls.Add(Me.lblNroDocPropietario)
        Me.grbChofer.Controls.Add(Me.bscCodigoCliente)
        Me.grbChofer.Location = New System.Drawing.Point(15, 270)
        Me.grbChofer.Name = "grbChofer"
        Me.grbChofer.Size = New System.Drawing.Size(452, 82)
        Me.grbChofer.TabIndex = 22
        Me.grbChofer.TabStop = False
        Me.grbChofer.Text = "Chofer"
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
        Me.bscPersonaNombre.Location = New System.Drawing.Point(55, 51)
        Me.bscPersonaNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPersonaNombre.MaxLengh = "32767"
        Me.bscPersonaNombre.Name = "bscPersonaNombre"
        Me.bscPersonaNombre.Permitido = True
        Me.bscPersonaNombre.Selecciono = False
        Me.bscPersonaNombre.Size = New System.Drawing.Size(389, 20)
        Me.bscPersonaNombre.TabIndex = 26
        Me.bscPersonaNombre.Titulo = Nothing
        '
        'bscPropietarioNroDoc
        '
        Me.bscPropietarioNroDoc.AyudaAncho = 608
        Me.bscPropietarioNroDoc.BindearPropiedadControl = ""
        Me.bscPropietarioNroDoc.BindearPropiedadEntidad = ""
        Me.bscPropietarioNroDoc.ColumnasAlineacion = Nothing
        Me.bscPropietarioNroDoc.ColumnasAncho = Nothing
        Me.bscPropietarioNroDoc.ColumnasFormato = Nothing
        Me.bscPropietarioNroDoc.ColumnasOcultas = Nothing
        Me.bscPropietarioNroDoc.ColumnasTitulos = Nothing
        Me.bscPropietarioNroDoc.Datos = Nothing
        Me.bscPropietarioNroDoc.FilaDevuelta = Nothing
        Me.bscPropietarioNroDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPropietarioNroDoc.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPropietarioNroDoc.IsDecimal = False
        Me.bscPropietarioNroDoc.IsNumber = True
        Me.bscPropietarioNroDoc.IsPK = False
        Me.bscPropietarioNroDoc.IsRequired = False
        Me.bscPropietarioNroDoc.Key = ""
        Me.bscPropietarioNroDoc.LabelAsoc = Me.lblPropietarioNroDoc
        Me.bscPropietarioNroDoc.Location = New System.Drawing.Point(312, 21)
        Me.bscPropietarioNroDoc.MaxLengh = "32767"
        Me.bscPropietarioNroDoc.Name = "bscPropietarioNroDoc"
        Me.bscPropietarioNroDoc.Permitido = True
        Me.bscPropietarioNroDoc.Selecciono = False
        Me.bscPropietarioNroDoc.Size = New System.Drawing.Size(132, 20)
        Me.bscPropietarioNroDoc.TabIndex = 5
        Me.bscPropietarioNroDoc.Titulo = Nothing
        '
        'lblPropietarioNroDoc
        '
        Me.lblPropietarioNroDoc.AutoSize = True
        Me.lblPropietarioNroDoc.LabelAsoc = Nothing
        Me.lblPropietarioNroDoc.Location = New System.Drawing.Point(263, 24)
        Me.lblPropietarioNroDoc.Name = "lblPropietarioNroDoc"
        Me.lblPropietarioNroDoc.Size = New System.Drawing.Size(53, 13)
        Me.lblPropietarioNroDoc.TabIndex = 4
        Me.lblPropietarioNroDoc.Text = "Nro. Doc."
        '
        'cmbPropietarioTipoDoc
        '
        Me.cmbPropietarioTipoDoc.BindearPropiedadControl = ""
        Me.cmbPropietarioTipoDoc.BindearPropiedadEntidad = ""
        Me.cmbPropietarioTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPropietarioTipoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPropietarioTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPropietarioTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPropietarioTipoDoc.FormattingEnabled = True
        Me.cmbPropietarioTipoDoc.IsPK = False
        Me.cmbPropietarioTipoDoc.IsRequired = False
        Me.cmbPropietarioTipoDoc.Key = Nothing
        Me.cmbPropietarioTipoDoc.LabelAsoc = Me.lblPropietarioTipoDoc
        Me.cmbPropietarioTipoDoc.Location = New System.Drawing.Point(209, 20)
        Me.cmbPropietarioTipoDoc.Name = "cmbPropietarioTipoDoc"
        Me.cmbPropietarioTipoDoc.Size = New System.Drawing.Size(50, 21)
        Me.cmbPropietarioTipoDoc.TabIndex = 3
        Me.cmbPropietarioTipoDoc.TabStop = False
        '
        'lblPropietarioTipoDoc
        '
        Me.lblPropietarioTipoDoc.AutoSize = True
        Me.lblPropietarioTipoDoc.LabelAsoc = Nothing
        Me.lblPropietarioTipoDoc.Location = New System.Drawing.Point(156, 24)
        Me.lblPropietarioTipoDoc.Name = "lblPropietarioTipoDoc"
        Me.lblPropietarioTipoDoc.Size = New System.Drawing.Size(54, 13)
        Me.lblPropietarioTipoDoc.TabIndex = 2
        Me.lblPropietarioTipoDoc.Text = "Tipo Doc."
        '
        'bscCliente
        '
        Me.bscCliente.ActivarFiltroEnGrilla = True
        Me.bscCliente.AutoSize = True
        Me.bscCliente.BindearPropiedadControl = Nothing
        Me.bscCliente.BindearPropiedadEntidad = Nothing
        Me.bscCliente.ConfigBuscador = Nothing
        Me.bscCliente.Datos = Nothing
        Me.bscCliente.FilaDevuelta = Nothing
        Me.bscCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCliente.IsDecimal = False
        Me.bscCliente.IsNumber = False
        Me.bscCliente.IsPK = False
        Me.bscCliente.IsRequired = False
        Me.bscCliente.Key = ""
        Me.bscCliente.LabelAsoc = Nothing
        Me.bscCliente.Location = New System.Drawing.Point(55, 50)
        Me.bscCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.bscCliente.MaxLengh = "32767"
        Me.bscCliente.Name = "bscCliente"
        Me.bscCliente.Permitido = True
        Me.bscCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscCliente.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscCliente.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscCliente.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscCliente.Selecciono = False
        Me.bscCliente.Size = New System.Drawing.Size(389, 23)
        Me.bscCliente.TabIndex = 7
        '
        'lblNombrePropietario
        '
        Me.lblNombrePropietario.AutoSize = True
        Me.lblNombrePropietario.LabelAsoc = Nothing
        Me.lblNombrePropietario.Location = New System.Drawing.Point(9, 55)
        Me.lblNombrePropietario.Name = "lblNombrePropietario"
        Me.lblNombrePropietario.Size = New System.Drawing.Size(44, 13)
        Me.lblNombrePropietario.TabIndex = 6
        Me.lblNombrePropietario.Text = "Nombre"
        '
        'lblNroDocPropietario
        '
        Me.lblNroDocPropietario.AutoSize = True
        Me.lblNroDocPropietario.LabelAsoc = Nothing
        Me.lblNroDocPropietario.Location = New System.Drawing.Point(9, 23)
        Me.lblNroDocPropietario.Name = "lblNroDocPropietario"
        Me.lblNroDocPropietario.Size = New System.Drawing.Size(40, 13)
        Me.lblNroDocPropietario.TabIndex = 0
        Me.lblNroDocPropietario.Text = "Código"
        Me.lblNroDocPropietario.Visible = False
        '
        'bscCodigoCliente
        '
        Me.bscCodigoCliente.ActivarFiltroEnGrilla = True
        Me.bscCodigoCliente.BindearPropiedadControl = "Text"
        Me.bscCodigoCliente.BindearPropiedadEntidad = "Propietario.CodigoCliente"
        Me.bscCodigoCliente.ConfigBuscador = Nothing
        Me.bscCodigoCliente.Datos = Nothing
        Me.bscCodigoCliente.FilaDevuelta = Nothing
        Me.bscCodigoCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoCliente.IsDecimal = False
        Me.bscCodigoCliente.IsNumber = True
        Me.bscCodigoCliente.IsPK = False
        Me.bscCodigoCliente.IsRequired = False
        Me.bscCodigoCliente.Key = ""
        Me.bscCodigoCliente.LabelAsoc = Nothing
        Me.bscCodigoCliente.Location = New System.Drawing.Point(55, 20)
        Me.bscCodigoCliente.MaxLengh = "32767"
        Me.bscCodigoCliente.Name = "bscCodigoCliente"
        Me.bscCodigoCliente.Permitido = True
        Me.bscCodigoCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscCodigoCliente.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscCodigoCliente.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscCodigoCliente.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscCodigoCliente.Selecciono = False
        Me.bscCodigoCliente.Size = New System.Drawing.Size(97, 23)
        Me.bscCodigoCliente.TabIndex = 1
        Me.bscCodigoCliente.Visible = False
        '
        'dtpVTV
        '
        Me.dtpVTV.BindearPropiedadControl = "Value"
        Me.dtpVTV.BindearPropiedadEntidad = "VTV"
        Me.dtpVTV.CustomFormat = "dd/MM/yyyy"
        Me.dtpVTV.Enabled = False
        Me.dtpVTV.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpVTV.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpVTV.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpVTV.IsPK = False
        Me.dtpVTV.IsRequired = True
        Me.dtpVTV.Key = ""
        Me.dtpVTV.LabelAsoc = Nothing
        Me.dtpVTV.Location = New System.Drawing.Point(96, 187)
        Me.dtpVTV.Name = "dtpVTV"
        Me.dtpVTV.Size = New System.Drawing.Size(89, 20)
        Me.dtpVTV.TabIndex = 15
        '
        'dtpRUTA
        '
        Me.dtpRUTA.BindearPropiedadControl = "Value"
        Me.dtpRUTA.BindearPropiedadEntidad = "RUTA"
        Me.dtpRUTA.CustomFormat = "dd/MM/yyyy"
        Me.dtpRUTA.Enabled = False
        Me.dtpRUTA.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpRUTA.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpRUTA.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRUTA.IsPK = False
        Me.dtpRUTA.IsRequired = True
        Me.dtpRUTA.Key = ""
        Me.dtpRUTA.LabelAsoc = Nothing
        Me.dtpRUTA.Location = New System.Drawing.Point(96, 161)
        Me.dtpRUTA.Name = "dtpRUTA"
        Me.dtpRUTA.Size = New System.Drawing.Size(89, 20)
        Me.dtpRUTA.TabIndex = 13
        '
        'chbRUTA
        '
        Me.chbRUTA.AutoSize = True
        Me.chbRUTA.Location = New System.Drawing.Point(15, 164)
        Me.chbRUTA.Name = "chbRUTA"
        Me.chbRUTA.Size = New System.Drawing.Size(56, 17)
        Me.chbRUTA.TabIndex = 12
        Me.chbRUTA.Text = "RUTA"
        Me.chbRUTA.UseVisualStyleBackColor = True
        '
        'chbVTV
        '
        Me.chbVTV.AutoSize = True
        Me.chbVTV.Location = New System.Drawing.Point(15, 189)
        Me.chbVTV.Name = "chbVTV"
        Me.chbVTV.Size = New System.Drawing.Size(47, 17)
        Me.chbVTV.TabIndex = 14
        Me.chbVTV.Text = "VTV"
        Me.chbVTV.UseVisualStyleBackColor = True
        '
        'chbActivo
        '
        Me.chbActivo.AutoSize = True
        Me.chbActivo.BindearPropiedadControl = "Checked"
        Me.chbActivo.BindearPropiedadEntidad = "Activo"
        Me.chbActivo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbActivo.Checked = True
        Me.chbActivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbActivo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbActivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbActivo.IsPK = False
        Me.chbActivo.IsRequired = False
        Me.chbActivo.Key = Nothing
        Me.chbActivo.LabelAsoc = Nothing
        Me.chbActivo.Location = New System.Drawing.Point(403, 16)
        Me.chbActivo.Name = "chbActivo"
        Me.chbActivo.Size = New System.Drawing.Size(56, 17)
        Me.chbActivo.TabIndex = 23
        Me.chbActivo.Text = "Activo"
        Me.chbActivo.UseVisualStyleBackColor = True
        '
        'VehiculosDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(480, 403)
        Me.Controls.Add(Me.chbActivo)
        Me.Controls.Add(Me.chbVTV)
        Me.Controls.Add(Me.chbRUTA)
        Me.Controls.Add(Me.dtpRUTA)
        Me.Controls.Add(Me.dtpVTV)
        Me.Controls.Add(Me.grbChofer)
        Me.Controls.Add(Me.lblTipoAcceso)
        Me.Controls.Add(Me.cmbTipoAcceso)
        Me.Controls.Add(Me.cmbModeloVehiculo)
        Me.Controls.Add(Me.lblFechaUltimoEgreso)
        Me.Controls.Add(Me.dtpFechaUltimoEgreso)
        Me.Controls.Add(Me.lblFechaUltimoIngreso)
        Me.Controls.Add(Me.dtpFechaUltimoIngreso)
        Me.Controls.Add(Me.lblVencimientoSeguro)
        Me.Controls.Add(Me.dtpVencimientoSeguro)
        Me.Controls.Add(Me.lnkModeloVehiculo)
        Me.Controls.Add(Me.lblModelo)
        Me.Controls.Add(Me.lnkMarcaVehiculo)
        Me.Controls.Add(Me.cmbMarcaVehiculo)
        Me.Controls.Add(Me.lblMarcaVehiculo)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.txtColor)
        Me.Controls.Add(Me.lblPatenteVehiculo)
        Me.Controls.Add(Me.txtPatenteVehiculo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "VehiculosDetalle"
        Me.Text = "Vehiculo"
        Me.Controls.SetChildIndex(Me.btnCopiar, 0)
        Me.Controls.SetChildIndex(Me.btnAplicar, 0)
        Me.Controls.SetChildIndex(Me.txtPatenteVehiculo, 0)
        Me.Controls.SetChildIndex(Me.lblPatenteVehiculo, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.txtColor, 0)
        Me.Controls.SetChildIndex(Me.lblColor, 0)
        Me.Controls.SetChildIndex(Me.lblMarcaVehiculo, 0)
        Me.Controls.SetChildIndex(Me.cmbMarcaVehiculo, 0)
        Me.Controls.SetChildIndex(Me.lnkMarcaVehiculo, 0)
        Me.Controls.SetChildIndex(Me.lblModelo, 0)
        Me.Controls.SetChildIndex(Me.lnkModeloVehiculo, 0)
        Me.Controls.SetChildIndex(Me.dtpVencimientoSeguro, 0)
        Me.Controls.SetChildIndex(Me.lblVencimientoSeguro, 0)
        Me.Controls.SetChildIndex(Me.dtpFechaUltimoIngreso, 0)
        Me.Controls.SetChildIndex(Me.lblFechaUltimoIngreso, 0)
        Me.Controls.SetChildIndex(Me.dtpFechaUltimoEgreso, 0)
        Me.Controls.SetChildIndex(Me.lblFechaUltimoEgreso, 0)
        Me.Controls.SetChildIndex(Me.cmbModeloVehiculo, 0)
        Me.Controls.SetChildIndex(Me.cmbTipoAcceso, 0)
        Me.Controls.SetChildIndex(Me.lblTipoAcceso, 0)
        Me.Controls.SetChildIndex(Me.grbChofer, 0)
        Me.Controls.SetChildIndex(Me.dtpVTV, 0)
        Me.Controls.SetChildIndex(Me.dtpRUTA, 0)
        Me.Controls.SetChildIndex(Me.chbRUTA, 0)
        Me.Controls.SetChildIndex(Me.chbVTV, 0)
        Me.Controls.SetChildIndex(Me.chbActivo, 0)
        Me.grbChofer.ResumeLayout(False)
        Me.grbChofer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPatenteVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblPatenteVehiculo As Brivitia.Controles.Label
    Friend WithEvents lblColor As Brivitia.Controles.Label
    Friend WithEvents txtColor As Brivitia.Controles.TextBox
    Friend WithEvents cmbMarcaVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents lblMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents lnkMarcaVehiculo As Brivitia.Controles.LinkLabel
    Friend WithEvents lnkModeloVehiculo As Brivitia.Controles.LinkLabel
    Friend WithEvents lblModelo As Brivitia.Controles.Label
    Friend WithEvents lblVencimientoSeguro As Brivitia.Controles.Label
    Friend WithEvents dtpVencimientoSeguro As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaUltimoIngreso As Brivitia.Controles.Label
    Friend WithEvents dtpFechaUltimoIngreso As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaUltimoEgreso As Brivitia.Controles.Label
    Friend WithEvents dtpFechaUltimoEgreso As Brivitia.Controles.DateTimePicker
    Friend WithEvents cmbModeloVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoAcceso As Brivitia.Controles.Label
    Friend WithEvents cmbTipoAcceso As Brivitia.Controles.ComboBox
    Friend WithEvents grbChofer As System.Windows.Forms.GroupBox
    Friend WithEvents dtpVTV As Brivitia.Controles.DateTimePicker
    Friend WithEvents dtpRUTA As Brivitia.Controles.DateTimePicker
    Friend WithEvents chbRUTA As System.Windows.Forms.CheckBox
    Friend WithEvents chbVTV As System.Windows.Forms.CheckBox
    Friend WithEvents lblNroDocPropietario As Brivitia.Controles.Label
    Friend WithEvents bscCodigoCliente As Brivitia.Controles.Buscador2
    Friend WithEvents bscCliente As Brivitia.Controles.Buscador2
    Friend WithEvents lblNombrePropietario As Brivitia.Controles.Label
    Friend WithEvents bscPropietarioNroDoc As Brivitia.Controles.Buscador
    Friend WithEvents lblPropietarioNroDoc As Brivitia.Controles.Label
    Friend WithEvents cmbPropietarioTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblPropietarioTipoDoc As Brivitia.Controles.Label
    Friend WithEvents chbActivo As Brivitia.Controles.CheckBox
    Friend WithEvents bscPersonaNombre As Brivitia.Controles.Buscador
End Class
End Namespace
