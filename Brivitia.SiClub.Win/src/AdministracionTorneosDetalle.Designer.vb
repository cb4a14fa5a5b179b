<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdministracionTorneosDetalle
    Inherits Brivitia.Win.BaseDetalle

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
        Me.grbTorneo = New System.Windows.Forms.GroupBox()
        Me.txtMatricula = New Brivitia.Controles.TextBox()
        Me.lblMontoAbonado = New Brivitia.Controles.Label()
        Me.lblMatricula = New Brivitia.Controles.Label()
        Me.cmbTarifa = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocumento = New Brivitia.Controles.Label()
        Me.lblTarifa = New Brivitia.Controles.Label()
        Me.txtEdad = New Brivitia.Controles.TextBox()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.lblCategoriaSocio = New Brivitia.Controles.Label()
        Me.txtCategoria = New Brivitia.Controles.TextBox()
        Me.chbEsVisita = New Brivitia.Controles.CheckBox()
        Me.cmbCategorias = New Brivitia.Controles.ComboBox()
        Me.bscNroDoc = New Brivitia.Controles.Buscador()
        Me.lblNroDocumento = New Brivitia.Controles.Label()
        Me.bscSocio = New Brivitia.Controles.Buscador()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblCategoria = New Brivitia.Controles.Label()
        Me.txtMontoAbonado = New Brivitia.Controles.TextBox()
        Me.txtHandicap = New Brivitia.Controles.TextBox()
        Me.lblHandicap = New Brivitia.Controles.Label()
        Me.lblFechaInscipcion = New Brivitia.Controles.Label()
        Me.dtpFechaInscripcion = New Brivitia.Controles.DateTimePicker()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.txtNombreTorneo = New Brivitia.Controles.TextBox()
        Me.lnkActualizarInfo = New System.Windows.Forms.LinkLabel()
        Me.grbTorneo.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(357, 190)
        Me.btnAceptar.TabIndex = 1
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(443, 190)
        '
        'grbTorneo
        '
        Me.grbTorneo.Controls.Add(Me.txtMatricula)
        Me.grbTorneo.Controls.Add(Me.lblMatricula)
        Me.grbTorneo.Controls.Add(Me.cmbTarifa)
        Me.grbTorneo.Controls.Add(Me.lblTarifa)
        Me.grbTorneo.Controls.Add(Me.txtEdad)
        Me.grbTorneo.Controls.Add(Me.Label3)
        Me.grbTorneo.Controls.Add(Me.lblCategoriaSocio)
        Me.grbTorneo.Controls.Add(Me.txtCategoria)
        Me.grbTorneo.Controls.Add(Me.chbEsVisita)
        Me.grbTorneo.Controls.Add(Me.cmbCategorias)
        Me.grbTorneo.Controls.Add(Me.bscNroDoc)
        Me.grbTorneo.Controls.Add(Me.bscSocio)
        Me.grbTorneo.Controls.Add(Me.lblNroDocumento)
        Me.grbTorneo.Controls.Add(Me.cmbTipoDoc)
        Me.grbTorneo.Controls.Add(Me.lblTipoDocumento)
        Me.grbTorneo.Controls.Add(Me.Label2)
        Me.grbTorneo.Controls.Add(Me.lblCategoria)
        Me.grbTorneo.Controls.Add(Me.txtMontoAbonado)
        Me.grbTorneo.Controls.Add(Me.lblMontoAbonado)
        Me.grbTorneo.Controls.Add(Me.txtHandicap)
        Me.grbTorneo.Controls.Add(Me.lblHandicap)
        Me.grbTorneo.Controls.Add(Me.lblFechaInscipcion)
        Me.grbTorneo.Controls.Add(Me.dtpFechaInscripcion)
        Me.grbTorneo.Controls.Add(Me.lblNombre)
        Me.grbTorneo.Controls.Add(Me.txtNombreTorneo)
        Me.grbTorneo.Location = New System.Drawing.Point(12, 12)
        Me.grbTorneo.Name = "grbTorneo"
        Me.grbTorneo.Size = New System.Drawing.Size(512, 172)
        Me.grbTorneo.TabIndex = 0
        Me.grbTorneo.TabStop = False
        '
        'txtMatricula
        '
        Me.txtMatricula.BindearPropiedadControl = ""
        Me.txtMatricula.BindearPropiedadEntidad = ""
        Me.txtMatricula.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMatricula.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMatricula.Formato = "0"
        Me.txtMatricula.IsDecimal = True
        Me.txtMatricula.IsNumber = True
        Me.txtMatricula.IsPK = False
        Me.txtMatricula.IsRequired = False
        Me.txtMatricula.Key = ""
        Me.txtMatricula.LabelAsoc = Me.lblMontoAbonado
        Me.txtMatricula.Location = New System.Drawing.Point(127, 99)
        Me.txtMatricula.MaxLength = 15
        Me.txtMatricula.Name = "txtMatricula"
        Me.txtMatricula.ReadOnly = True
        Me.txtMatricula.Size = New System.Drawing.Size(60, 20)
        Me.txtMatricula.TabIndex = 24
        Me.txtMatricula.Text = "0"
        Me.txtMatricula.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMontoAbonado
        '
        Me.lblMontoAbonado.Location = New System.Drawing.Point(175, 127)
        Me.lblMontoAbonado.Name = "lblMontoAbonado"
        Me.lblMontoAbonado.Size = New System.Drawing.Size(60, 19)
        Me.lblMontoAbonado.TabIndex = 12
        Me.lblMontoAbonado.Text = "Monto"
        '
        'lblMatricula
        '
        Me.lblMatricula.AutoSize = True
        Me.lblMatricula.Location = New System.Drawing.Point(100, 104)
        Me.lblMatricula.Name = "lblMatricula"
        Me.lblMatricula.Size = New System.Drawing.Size(28, 13)
        Me.lblMatricula.TabIndex = 23
        Me.lblMatricula.Text = "Mat."
        '
        'cmbTarifa
        '
        Me.cmbTarifa.BindearPropiedadControl = "SelectedValue"
        Me.cmbTarifa.BindearPropiedadEntidad = "TarifaGolf.IdTarifaGolf"
        Me.cmbTarifa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTarifa.Enabled = False
        Me.cmbTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTarifa.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTarifa.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTarifa.FormattingEnabled = True
        Me.cmbTarifa.IsPK = False
        Me.cmbTarifa.IsRequired = False
        Me.cmbTarifa.Key = Nothing
        Me.cmbTarifa.LabelAsoc = Me.lblTipoDocumento
        Me.cmbTarifa.Location = New System.Drawing.Point(19, 143)
        Me.cmbTarifa.Name = "cmbTarifa"
        Me.cmbTarifa.Size = New System.Drawing.Size(150, 21)
        Me.cmbTarifa.TabIndex = 21
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.AutoSize = True
        Me.lblTipoDocumento.Location = New System.Drawing.Point(16, 57)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDocumento.TabIndex = 9
        Me.lblTipoDocumento.Text = "Tipo Doc."
        '
        'lblTarifa
        '
        Me.lblTarifa.AutoSize = True
        Me.lblTarifa.Location = New System.Drawing.Point(20, 127)
        Me.lblTarifa.Name = "lblTarifa"
        Me.lblTarifa.Size = New System.Drawing.Size(34, 13)
        Me.lblTarifa.TabIndex = 22
        Me.lblTarifa.Text = "Tarifa"
        '
        'txtEdad
        '
        Me.txtEdad.BindearPropiedadControl = ""
        Me.txtEdad.BindearPropiedadEntidad = ""
        Me.txtEdad.ForeColorFocus = System.Drawing.Color.Red
        Me.txtEdad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtEdad.Formato = "0.00"
        Me.txtEdad.IsDecimal = True
        Me.txtEdad.IsNumber = True
        Me.txtEdad.IsPK = False
        Me.txtEdad.IsRequired = False
        Me.txtEdad.Key = ""
        Me.txtEdad.LabelAsoc = Me.lblMontoAbonado
        Me.txtEdad.Location = New System.Drawing.Point(50, 100)
        Me.txtEdad.MaxLength = 15
        Me.txtEdad.Name = "txtEdad"
        Me.txtEdad.ReadOnly = True
        Me.txtEdad.Size = New System.Drawing.Size(43, 20)
        Me.txtEdad.TabIndex = 20
        Me.txtEdad.Text = "0"
        Me.txtEdad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Edad"
        '
        'lblCategoriaSocio
        '
        Me.lblCategoriaSocio.AutoSize = True
        Me.lblCategoriaSocio.Location = New System.Drawing.Point(189, 103)
        Me.lblCategoriaSocio.Name = "lblCategoriaSocio"
        Me.lblCategoriaSocio.Size = New System.Drawing.Size(56, 13)
        Me.lblCategoriaSocio.TabIndex = 18
        Me.lblCategoriaSocio.Text = "Cat. Socio"
        '
        'txtCategoria
        '
        Me.txtCategoria.BindearPropiedadControl = ""
        Me.txtCategoria.BindearPropiedadEntidad = ""
        Me.txtCategoria.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCategoria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCategoria.Formato = ""
        Me.txtCategoria.IsDecimal = False
        Me.txtCategoria.IsNumber = False
        Me.txtCategoria.IsPK = False
        Me.txtCategoria.IsRequired = False
        Me.txtCategoria.Key = ""
        Me.txtCategoria.LabelAsoc = Me.lblCategoriaSocio
        Me.txtCategoria.Location = New System.Drawing.Point(251, 99)
        Me.txtCategoria.MaxLength = 100
        Me.txtCategoria.Name = "txtCategoria"
        Me.txtCategoria.ReadOnly = True
        Me.txtCategoria.Size = New System.Drawing.Size(176, 20)
        Me.txtCategoria.TabIndex = 17
        Me.txtCategoria.TabStop = False
        '
        'chbEsVisita
        '
        Me.chbEsVisita.AutoSize = True
        Me.chbEsVisita.BindearPropiedadControl = Nothing
        Me.chbEsVisita.BindearPropiedadEntidad = Nothing
        Me.chbEsVisita.Enabled = False
        Me.chbEsVisita.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEsVisita.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEsVisita.IsPK = False
        Me.chbEsVisita.IsRequired = False
        Me.chbEsVisita.Key = Nothing
        Me.chbEsVisita.LabelAsoc = Nothing
        Me.chbEsVisita.Location = New System.Drawing.Point(433, 102)
        Me.chbEsVisita.Name = "chbEsVisita"
        Me.chbEsVisita.Size = New System.Drawing.Size(66, 17)
        Me.chbEsVisita.TabIndex = 16
        Me.chbEsVisita.TabStop = False
        Me.chbEsVisita.Text = "Es Visita"
        Me.chbEsVisita.UseVisualStyleBackColor = True
        '
        'cmbCategorias
        '
        Me.cmbCategorias.BindearPropiedadControl = "SelectedValue"
        Me.cmbCategorias.BindearPropiedadEntidad = "CategoriaTorneo.IdCategoriaTorneo"
        Me.cmbCategorias.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategorias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategorias.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCategorias.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCategorias.FormattingEnabled = True
        Me.cmbCategorias.IsPK = False
        Me.cmbCategorias.IsRequired = False
        Me.cmbCategorias.Key = Nothing
        Me.cmbCategorias.LabelAsoc = Me.lblTipoDocumento
        Me.cmbCategorias.Location = New System.Drawing.Point(228, 144)
        Me.cmbCategorias.Name = "cmbCategorias"
        Me.cmbCategorias.Size = New System.Drawing.Size(133, 21)
        Me.cmbCategorias.TabIndex = 5
        '
        'bscNroDoc
        '
        Me.bscNroDoc.AyudaAncho = 608
        Me.bscNroDoc.BindearPropiedadControl = "Text"
        Me.bscNroDoc.BindearPropiedadEntidad = "Socio.NroDocSocio"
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
        Me.bscNroDoc.IsPK = True
        Me.bscNroDoc.IsRequired = False
        Me.bscNroDoc.Key = ""
        Me.bscNroDoc.LabelAsoc = Me.lblNroDocumento
        Me.bscNroDoc.Location = New System.Drawing.Point(99, 72)
        Me.bscNroDoc.MaxLengh = "32767"
        Me.bscNroDoc.Name = "bscNroDoc"
        Me.bscNroDoc.Permitido = True
        Me.bscNroDoc.Selecciono = False
        Me.bscNroDoc.Size = New System.Drawing.Size(110, 23)
        Me.bscNroDoc.TabIndex = 2
        Me.bscNroDoc.Titulo = Nothing
        '
        'lblNroDocumento
        '
        Me.lblNroDocumento.AutoSize = True
        Me.lblNroDocumento.Location = New System.Drawing.Point(98, 57)
        Me.lblNroDocumento.Name = "lblNroDocumento"
        Me.lblNroDocumento.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDocumento.TabIndex = 10
        Me.lblNroDocumento.Text = "Nro. Documento"
        '
        'bscSocio
        '
        Me.bscSocio.AutoSize = True
        Me.bscSocio.AyudaAncho = 608
        Me.bscSocio.BindearPropiedadControl = "Text"
        Me.bscSocio.BindearPropiedadEntidad = "Socio.NombreSocio"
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
        Me.bscSocio.IsPK = True
        Me.bscSocio.IsRequired = False
        Me.bscSocio.Key = ""
        Me.bscSocio.LabelAsoc = Me.Label2
        Me.bscSocio.Location = New System.Drawing.Point(216, 72)
        Me.bscSocio.Margin = New System.Windows.Forms.Padding(4)
        Me.bscSocio.MaxLengh = "32767"
        Me.bscSocio.Name = "bscSocio"
        Me.bscSocio.Permitido = True
        Me.bscSocio.Selecciono = False
        Me.bscSocio.Size = New System.Drawing.Size(279, 23)
        Me.bscSocio.TabIndex = 3
        Me.bscSocio.Titulo = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(213, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Nombre"
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDoc.BindearPropiedadEntidad = "Socio.TipoDocSocio.TipoDocumento"
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = True
        Me.cmbTipoDoc.IsRequired = False
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Me.lblTipoDocumento
        Me.cmbTipoDoc.Location = New System.Drawing.Point(19, 72)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(74, 21)
        Me.cmbTipoDoc.TabIndex = 1
        '
        'lblCategoria
        '
        Me.lblCategoria.AutoSize = True
        Me.lblCategoria.Location = New System.Drawing.Point(225, 127)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(54, 13)
        Me.lblCategoria.TabIndex = 13
        Me.lblCategoria.Text = "Categoría"
        '
        'txtMontoAbonado
        '
        Me.txtMontoAbonado.BindearPropiedadControl = "Text"
        Me.txtMontoAbonado.BindearPropiedadEntidad = "MontoAbonado"
        Me.txtMontoAbonado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMontoAbonado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMontoAbonado.Formato = "0.00"
        Me.txtMontoAbonado.IsDecimal = True
        Me.txtMontoAbonado.IsNumber = True
        Me.txtMontoAbonado.IsPK = False
        Me.txtMontoAbonado.IsRequired = False
        Me.txtMontoAbonado.Key = ""
        Me.txtMontoAbonado.LabelAsoc = Me.lblMontoAbonado
        Me.txtMontoAbonado.Location = New System.Drawing.Point(175, 144)
        Me.txtMontoAbonado.MaxLength = 15
        Me.txtMontoAbonado.Name = "txtMontoAbonado"
        Me.txtMontoAbonado.Size = New System.Drawing.Size(47, 20)
        Me.txtMontoAbonado.TabIndex = 4
        Me.txtMontoAbonado.Text = "0.00"
        Me.txtMontoAbonado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHandicap
        '
        Me.txtHandicap.BindearPropiedadControl = "Text"
        Me.txtHandicap.BindearPropiedadEntidad = "Handicap"
        Me.txtHandicap.Enabled = False
        Me.txtHandicap.ForeColorFocus = System.Drawing.Color.Red
        Me.txtHandicap.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtHandicap.Formato = "0.00"
        Me.txtHandicap.IsDecimal = False
        Me.txtHandicap.IsNumber = True
        Me.txtHandicap.IsPK = False
        Me.txtHandicap.IsRequired = False
        Me.txtHandicap.Key = ""
        Me.txtHandicap.LabelAsoc = Me.lblHandicap
        Me.txtHandicap.Location = New System.Drawing.Point(365, 145)
        Me.txtHandicap.MaxLength = 15
        Me.txtHandicap.Name = "txtHandicap"
        Me.txtHandicap.Size = New System.Drawing.Size(40, 20)
        Me.txtHandicap.TabIndex = 6
        Me.txtHandicap.Text = "0"
        Me.txtHandicap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHandicap
        '
        Me.lblHandicap.AutoSize = True
        Me.lblHandicap.Location = New System.Drawing.Point(358, 129)
        Me.lblHandicap.Name = "lblHandicap"
        Me.lblHandicap.Size = New System.Drawing.Size(53, 13)
        Me.lblHandicap.TabIndex = 14
        Me.lblHandicap.Text = "Handicap"
        '
        'lblFechaInscipcion
        '
        Me.lblFechaInscipcion.AutoSize = True
        Me.lblFechaInscipcion.Location = New System.Drawing.Point(408, 129)
        Me.lblFechaInscipcion.Name = "lblFechaInscipcion"
        Me.lblFechaInscipcion.Size = New System.Drawing.Size(91, 13)
        Me.lblFechaInscipcion.TabIndex = 15
        Me.lblFechaInscipcion.Text = "Fecha Inscripción"
        '
        'dtpFechaInscripcion
        '
        Me.dtpFechaInscripcion.BindearPropiedadControl = "Value"
        Me.dtpFechaInscripcion.BindearPropiedadEntidad = "FechaInscripcion"
        Me.dtpFechaInscripcion.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaInscripcion.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaInscripcion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaInscripcion.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaInscripcion.IsPK = False
        Me.dtpFechaInscripcion.IsRequired = True
        Me.dtpFechaInscripcion.Key = ""
        Me.dtpFechaInscripcion.LabelAsoc = Me.lblFechaInscipcion
        Me.dtpFechaInscripcion.Location = New System.Drawing.Point(411, 145)
        Me.dtpFechaInscripcion.Name = "dtpFechaInscripcion"
        Me.dtpFechaInscripcion.Size = New System.Drawing.Size(84, 20)
        Me.dtpFechaInscripcion.TabIndex = 7
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(18, 17)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(41, 13)
        Me.lblNombre.TabIndex = 8
        Me.lblNombre.Text = "Torneo"
        '
        'txtNombreTorneo
        '
        Me.txtNombreTorneo.BindearPropiedadControl = "Text"
        Me.txtNombreTorneo.BindearPropiedadEntidad = "Torneo.NombreTorneo"
        Me.txtNombreTorneo.Enabled = False
        Me.txtNombreTorneo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreTorneo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreTorneo.Formato = ""
        Me.txtNombreTorneo.IsDecimal = False
        Me.txtNombreTorneo.IsNumber = False
        Me.txtNombreTorneo.IsPK = False
        Me.txtNombreTorneo.IsRequired = True
        Me.txtNombreTorneo.Key = ""
        Me.txtNombreTorneo.LabelAsoc = Me.lblNombre
        Me.txtNombreTorneo.Location = New System.Drawing.Point(18, 33)
        Me.txtNombreTorneo.MaxLength = 100
        Me.txtNombreTorneo.Name = "txtNombreTorneo"
        Me.txtNombreTorneo.Size = New System.Drawing.Size(477, 20)
        Me.txtNombreTorneo.TabIndex = 0
        '
        'lnkActualizarInfo
        '
        Me.lnkActualizarInfo.AutoSize = True
        Me.lnkActualizarInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lnkActualizarInfo.Location = New System.Drawing.Point(14, 187)
        Me.lnkActualizarInfo.Name = "lnkActualizarInfo"
        Me.lnkActualizarInfo.Size = New System.Drawing.Size(72, 13)
        Me.lnkActualizarInfo.TabIndex = 52
        Me.lnkActualizarInfo.TabStop = True
        Me.lnkActualizarInfo.Text = "Actualizar info"
        Me.lnkActualizarInfo.Visible = False
        '
        'AdministracionTorneosDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 225)
        Me.Controls.Add(Me.lnkActualizarInfo)
        Me.Controls.Add(Me.grbTorneo)
        Me.Name = "AdministracionTorneosDetalle"
        Me.Text = "Jugador"
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.grbTorneo, 0)
        Me.Controls.SetChildIndex(Me.lnkActualizarInfo, 0)
        Me.grbTorneo.ResumeLayout(False)
        Me.grbTorneo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbTorneo As System.Windows.Forms.GroupBox
    Friend WithEvents txtMontoAbonado As Brivitia.Controles.TextBox
    Friend WithEvents lblMontoAbonado As Brivitia.Controles.Label
    Friend WithEvents txtHandicap As Brivitia.Controles.TextBox
    Friend WithEvents lblHandicap As Brivitia.Controles.Label
    Friend WithEvents lblFechaInscipcion As Brivitia.Controles.Label
    Friend WithEvents dtpFechaInscripcion As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents txtNombreTorneo As Brivitia.Controles.TextBox
    Friend WithEvents lblCategoria As Brivitia.Controles.Label
    Friend WithEvents bscNroDoc As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocumento As Brivitia.Controles.Label
    Friend WithEvents bscSocio As Brivitia.Controles.Buscador
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocumento As Brivitia.Controles.Label
    Friend WithEvents cmbCategorias As Brivitia.Controles.ComboBox
    Friend WithEvents chbEsVisita As Brivitia.Controles.CheckBox
    Friend WithEvents lblCategoriaSocio As Brivitia.Controles.Label
    Friend WithEvents txtCategoria As Brivitia.Controles.TextBox
    Friend WithEvents txtEdad As Brivitia.Controles.TextBox
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents cmbTarifa As Brivitia.Controles.ComboBox
    Friend WithEvents lblTarifa As Brivitia.Controles.Label
    Friend WithEvents txtMatricula As Brivitia.Controles.TextBox
    Friend WithEvents lblMatricula As Brivitia.Controles.Label
    Friend WithEvents lnkActualizarInfo As System.Windows.Forms.LinkLabel
End Class
