Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlertasInforme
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AlertasInforme))
        Me.grbPendientes = New System.Windows.Forms.GroupBox
        Me.lblPrioridad = New Brivitia.Controles.Label
        Me.cboPrioridad = New Brivitia.Controles.ComboBox
        Me.lblTelefonoTenedor = New System.Windows.Forms.Label
        Me.cmbTelefonoTenedor = New Brivitia.Controles.ComboBox
        Me.chbTipoDeVehiculo = New Brivitia.Controles.CheckBox
        Me.cmbTipoDeNotificacion = New Brivitia.Controles.ComboBox
        Me.chbTipoDeNotificacion = New Brivitia.Controles.CheckBox
        Me.cmbTipoDeVehiculo = New Brivitia.Controles.ComboBox
        Me.cmbLocalidades = New Brivitia.Controles.ComboBox
        Me.chbPorLocalidad = New Brivitia.Controles.CheckBox
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker
        Me.lblHasta = New Brivitia.Controles.Label
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker
        Me.lblDesde = New Brivitia.Controles.Label
        Me.stsPie = New System.Windows.Forms.StatusStrip
        Me.tssPie = New System.Windows.Forms.ToolStripStatusLabel
        Me.dgvDatos = New Brivitia.Controles.DataGridView
        Me.gNombreLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gTitular = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gPatenteVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gMotivoAlerta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gFechaAlerta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gPassword = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gIdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gDato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gDesactivar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gIdAlerta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gTipoNotificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gIdDato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Deuda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gPrioridadAlta = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.btnBuscar2 = New Brivitia.Controles.Button
        Me.grbPendientes.SuspendLayout()
        Me.stsPie.SuspendLayout()
        CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.btnBuscar2)
        Me.grbPendientes.Controls.Add(Me.lblPrioridad)
        Me.grbPendientes.Controls.Add(Me.cboPrioridad)
        Me.grbPendientes.Controls.Add(Me.lblTelefonoTenedor)
        Me.grbPendientes.Controls.Add(Me.cmbTelefonoTenedor)
        Me.grbPendientes.Controls.Add(Me.chbTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.cmbTipoDeNotificacion)
        Me.grbPendientes.Controls.Add(Me.chbTipoDeNotificacion)
        Me.grbPendientes.Controls.Add(Me.cmbTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.cmbLocalidades)
        Me.grbPendientes.Controls.Add(Me.chbPorLocalidad)
        Me.grbPendientes.Controls.Add(Me.dtpHasta)
        Me.grbPendientes.Controls.Add(Me.dtpDesde)
        Me.grbPendientes.Controls.Add(Me.lblHasta)
        Me.grbPendientes.Controls.Add(Me.lblDesde)
        Me.grbPendientes.Location = New System.Drawing.Point(12, 32)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(1119, 66)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'lblPrioridad
        '
        Me.lblPrioridad.AutoSize = True
        Me.lblPrioridad.Location = New System.Drawing.Point(716, 15)
        Me.lblPrioridad.Name = "lblPrioridad"
        Me.lblPrioridad.Size = New System.Drawing.Size(48, 13)
        Me.lblPrioridad.TabIndex = 8
        Me.lblPrioridad.Text = "Prioridad"
        '
        'cboPrioridad
        '
        Me.cboPrioridad.BindearPropiedadControl = Nothing
        Me.cboPrioridad.BindearPropiedadEntidad = Nothing
        Me.cboPrioridad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrioridad.ForeColorFocus = System.Drawing.Color.Red
        Me.cboPrioridad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboPrioridad.FormattingEnabled = True
        Me.cboPrioridad.IsPK = False
        Me.cboPrioridad.IsRequired = False
        Me.cboPrioridad.Key = Nothing
        Me.cboPrioridad.LabelAsoc = Me.lblPrioridad
        Me.cboPrioridad.Location = New System.Drawing.Point(719, 31)
        Me.cboPrioridad.Name = "cboPrioridad"
        Me.cboPrioridad.Size = New System.Drawing.Size(89, 21)
        Me.cboPrioridad.TabIndex = 9
        '
        'lblTelefonoTenedor
        '
        Me.lblTelefonoTenedor.AutoSize = True
        Me.lblTelefonoTenedor.Location = New System.Drawing.Point(532, 15)
        Me.lblTelefonoTenedor.Name = "lblTelefonoTenedor"
        Me.lblTelefonoTenedor.Size = New System.Drawing.Size(92, 13)
        Me.lblTelefonoTenedor.TabIndex = 6
        Me.lblTelefonoTenedor.Text = "Telefono Tenedor"
        '
        'cmbTelefonoTenedor
        '
        Me.cmbTelefonoTenedor.BindearPropiedadControl = Nothing
        Me.cmbTelefonoTenedor.BindearPropiedadEntidad = Nothing
        Me.cmbTelefonoTenedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTelefonoTenedor.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTelefonoTenedor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTelefonoTenedor.FormattingEnabled = True
        Me.cmbTelefonoTenedor.IsPK = False
        Me.cmbTelefonoTenedor.IsRequired = False
        Me.cmbTelefonoTenedor.Key = Nothing
        Me.cmbTelefonoTenedor.LabelAsoc = Nothing
        Me.cmbTelefonoTenedor.Location = New System.Drawing.Point(535, 31)
        Me.cmbTelefonoTenedor.Name = "cmbTelefonoTenedor"
        Me.cmbTelefonoTenedor.Size = New System.Drawing.Size(174, 21)
        Me.cmbTelefonoTenedor.TabIndex = 7
        '
        'chbTipoDeVehiculo
        '
        Me.chbTipoDeVehiculo.AutoSize = True
        Me.chbTipoDeVehiculo.BindearPropiedadControl = Nothing
        Me.chbTipoDeVehiculo.BindearPropiedadEntidad = Nothing
        Me.chbTipoDeVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbTipoDeVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTipoDeVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTipoDeVehiculo.IsPK = False
        Me.chbTipoDeVehiculo.IsRequired = False
        Me.chbTipoDeVehiculo.Key = Nothing
        Me.chbTipoDeVehiculo.LabelAsoc = Nothing
        Me.chbTipoDeVehiculo.Location = New System.Drawing.Point(6, 15)
        Me.chbTipoDeVehiculo.Name = "chbTipoDeVehiculo"
        Me.chbTipoDeVehiculo.Size = New System.Drawing.Size(124, 17)
        Me.chbTipoDeVehiculo.TabIndex = 0
        Me.chbTipoDeVehiculo.Text = "Por Tipo De Vehiculo"
        Me.chbTipoDeVehiculo.UseVisualStyleBackColor = True
        '
        'cmbTipoDeNotificacion
        '
        Me.cmbTipoDeNotificacion.BindearPropiedadControl = Nothing
        Me.cmbTipoDeNotificacion.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDeNotificacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDeNotificacion.Enabled = False
        Me.cmbTipoDeNotificacion.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDeNotificacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDeNotificacion.FormattingEnabled = True
        Me.cmbTipoDeNotificacion.IsPK = False
        Me.cmbTipoDeNotificacion.IsRequired = False
        Me.cmbTipoDeNotificacion.Key = Nothing
        Me.cmbTipoDeNotificacion.LabelAsoc = Nothing
        Me.cmbTipoDeNotificacion.Location = New System.Drawing.Point(355, 31)
        Me.cmbTipoDeNotificacion.Name = "cmbTipoDeNotificacion"
        Me.cmbTipoDeNotificacion.Size = New System.Drawing.Size(174, 21)
        Me.cmbTipoDeNotificacion.TabIndex = 5
        '
        'chbTipoDeNotificacion
        '
        Me.chbTipoDeNotificacion.AutoSize = True
        Me.chbTipoDeNotificacion.BindearPropiedadControl = Nothing
        Me.chbTipoDeNotificacion.BindearPropiedadEntidad = Nothing
        Me.chbTipoDeNotificacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbTipoDeNotificacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTipoDeNotificacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTipoDeNotificacion.IsPK = False
        Me.chbTipoDeNotificacion.IsRequired = False
        Me.chbTipoDeNotificacion.Key = Nothing
        Me.chbTipoDeNotificacion.LabelAsoc = Nothing
        Me.chbTipoDeNotificacion.Location = New System.Drawing.Point(355, 15)
        Me.chbTipoDeNotificacion.Name = "chbTipoDeNotificacion"
        Me.chbTipoDeNotificacion.Size = New System.Drawing.Size(137, 17)
        Me.chbTipoDeNotificacion.TabIndex = 4
        Me.chbTipoDeNotificacion.Text = "Por Tipo De Notificacion"
        Me.chbTipoDeNotificacion.UseVisualStyleBackColor = True
        '
        'cmbTipoDeVehiculo
        '
        Me.cmbTipoDeVehiculo.BindearPropiedadControl = Nothing
        Me.cmbTipoDeVehiculo.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDeVehiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDeVehiculo.Enabled = False
        Me.cmbTipoDeVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDeVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDeVehiculo.FormattingEnabled = True
        Me.cmbTipoDeVehiculo.IsPK = False
        Me.cmbTipoDeVehiculo.IsRequired = False
        Me.cmbTipoDeVehiculo.Key = Nothing
        Me.cmbTipoDeVehiculo.LabelAsoc = Nothing
        Me.cmbTipoDeVehiculo.Location = New System.Drawing.Point(6, 33)
        Me.cmbTipoDeVehiculo.Name = "cmbTipoDeVehiculo"
        Me.cmbTipoDeVehiculo.Size = New System.Drawing.Size(159, 21)
        Me.cmbTipoDeVehiculo.TabIndex = 1
        '
        'cmbLocalidades
        '
        Me.cmbLocalidades.BindearPropiedadControl = Nothing
        Me.cmbLocalidades.BindearPropiedadEntidad = Nothing
        Me.cmbLocalidades.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocalidades.Enabled = False
        Me.cmbLocalidades.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbLocalidades.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbLocalidades.FormattingEnabled = True
        Me.cmbLocalidades.IsPK = False
        Me.cmbLocalidades.IsRequired = False
        Me.cmbLocalidades.Key = Nothing
        Me.cmbLocalidades.LabelAsoc = Nothing
        Me.cmbLocalidades.Location = New System.Drawing.Point(175, 32)
        Me.cmbLocalidades.Name = "cmbLocalidades"
        Me.cmbLocalidades.Size = New System.Drawing.Size(174, 21)
        Me.cmbLocalidades.TabIndex = 3
        '
        'chbPorLocalidad
        '
        Me.chbPorLocalidad.AutoSize = True
        Me.chbPorLocalidad.BindearPropiedadControl = Nothing
        Me.chbPorLocalidad.BindearPropiedadEntidad = Nothing
        Me.chbPorLocalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbPorLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPorLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPorLocalidad.IsPK = False
        Me.chbPorLocalidad.IsRequired = False
        Me.chbPorLocalidad.Key = Nothing
        Me.chbPorLocalidad.LabelAsoc = Nothing
        Me.chbPorLocalidad.Location = New System.Drawing.Point(175, 16)
        Me.chbPorLocalidad.Name = "chbPorLocalidad"
        Me.chbPorLocalidad.Size = New System.Drawing.Size(90, 17)
        Me.chbPorLocalidad.TabIndex = 2
        Me.chbPorLocalidad.Text = "Por Localidad"
        Me.chbPorLocalidad.UseVisualStyleBackColor = True
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = Nothing
        Me.dtpHasta.BindearPropiedadEntidad = Nothing
        Me.dtpHasta.Checked = False
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(885, 38)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.ShowCheckBox = True
        Me.dtpHasta.Size = New System.Drawing.Size(115, 20)
        Me.dtpHasta.TabIndex = 13
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Location = New System.Drawing.Point(844, 42)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 12
        Me.lblHasta.Text = "Hasta"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = Nothing
        Me.dtpDesde.BindearPropiedadEntidad = Nothing
        Me.dtpDesde.Checked = False
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(885, 15)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.ShowCheckBox = True
        Me.dtpDesde.Size = New System.Drawing.Size(115, 20)
        Me.dtpDesde.TabIndex = 11
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.Location = New System.Drawing.Point(844, 19)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 10
        Me.lblDesde.Text = "Desde"
        '
        'stsPie
        '
        Me.stsPie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssPie})
        Me.stsPie.Location = New System.Drawing.Point(0, 464)
        Me.stsPie.Name = "stsPie"
        Me.stsPie.Size = New System.Drawing.Size(1131, 22)
        Me.stsPie.TabIndex = 2
        Me.stsPie.Text = "StatusStrip1"
        '
        'tssPie
        '
        Me.tssPie.Name = "tssPie"
        Me.tssPie.Size = New System.Drawing.Size(1116, 17)
        Me.tssPie.Spring = True
        Me.tssPie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgvDatos
        '
        Me.dgvDatos.AllowUserToAddRows = False
        Me.dgvDatos.AllowUserToDeleteRows = False
        Me.dgvDatos.AllowUserToResizeRows = False
        Me.dgvDatos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gNombreLocalidad, Me.gTitular, Me.gPatenteVehiculo, Me.gMotivoAlerta, Me.gFechaAlerta, Me.gUsuario, Me.gPassword, Me.gIdSucursal, Me.gDato, Me.gDesactivar, Me.gIdAlerta, Me.gTipoNotificacion, Me.gIdDato, Me.Deuda, Me.gPrioridadAlta})
        Me.dgvDatos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDatos.Location = New System.Drawing.Point(0, 104)
        Me.dgvDatos.Name = "dgvDatos"
        Me.dgvDatos.RowHeadersVisible = False
        Me.dgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDatos.Size = New System.Drawing.Size(1131, 357)
        Me.dgvDatos.TabIndex = 1
        '
        'gNombreLocalidad
        '
        Me.gNombreLocalidad.DataPropertyName = "NombreLocalidad"
        Me.gNombreLocalidad.HeaderText = "Municipio"
        Me.gNombreLocalidad.Name = "gNombreLocalidad"
        Me.gNombreLocalidad.ReadOnly = True
        Me.gNombreLocalidad.Width = 200
        '
        'gTitular
        '
        Me.gTitular.DataPropertyName = "Titular"
        Me.gTitular.HeaderText = "Titular"
        Me.gTitular.Name = "gTitular"
        Me.gTitular.ReadOnly = True
        Me.gTitular.Width = 302
        '
        'gPatenteVehiculo
        '
        Me.gPatenteVehiculo.DataPropertyName = "PatenteVehiculo"
        Me.gPatenteVehiculo.HeaderText = "Patente"
        Me.gPatenteVehiculo.Name = "gPatenteVehiculo"
        Me.gPatenteVehiculo.ReadOnly = True
        '
        'gMotivoAlerta
        '
        Me.gMotivoAlerta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.gMotivoAlerta.DataPropertyName = "MotivoAlerta"
        Me.gMotivoAlerta.HeaderText = "Motivo Alerta"
        Me.gMotivoAlerta.Name = "gMotivoAlerta"
        Me.gMotivoAlerta.ReadOnly = True
        '
        'gFechaAlerta
        '
        Me.gFechaAlerta.DataPropertyName = "FechaAlerta"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.gFechaAlerta.DefaultCellStyle = DataGridViewCellStyle1
        Me.gFechaAlerta.HeaderText = "Fecha"
        Me.gFechaAlerta.Name = "gFechaAlerta"
        Me.gFechaAlerta.Width = 75
        '
        'gUsuario
        '
        Me.gUsuario.DataPropertyName = "Usuario"
        Me.gUsuario.HeaderText = "gUsuario"
        Me.gUsuario.Name = "gUsuario"
        Me.gUsuario.ReadOnly = True
        Me.gUsuario.Visible = False
        '
        'gPassword
        '
        Me.gPassword.DataPropertyName = "Password"
        Me.gPassword.HeaderText = "gPassword"
        Me.gPassword.Name = "gPassword"
        Me.gPassword.ReadOnly = True
        Me.gPassword.Visible = False
        '
        'gIdSucursal
        '
        Me.gIdSucursal.DataPropertyName = "IdSucursal"
        Me.gIdSucursal.HeaderText = "gIdSucursal"
        Me.gIdSucursal.Name = "gIdSucursal"
        Me.gIdSucursal.ReadOnly = True
        Me.gIdSucursal.Visible = False
        '
        'gDato
        '
        Me.gDato.DataPropertyName = "Dato"
        Me.gDato.HeaderText = "gDato"
        Me.gDato.Name = "gDato"
        Me.gDato.ReadOnly = True
        Me.gDato.Visible = False
        '
        'gDesactivar
        '
        Me.gDesactivar.DataPropertyName = "Desactivar"
        Me.gDesactivar.HeaderText = "gDesactivar"
        Me.gDesactivar.Name = "gDesactivar"
        Me.gDesactivar.ReadOnly = True
        Me.gDesactivar.Visible = False
        '
        'gIdAlerta
        '
        Me.gIdAlerta.DataPropertyName = "IdAlerta"
        Me.gIdAlerta.HeaderText = "gIdAlerta"
        Me.gIdAlerta.Name = "gIdAlerta"
        Me.gIdAlerta.ReadOnly = True
        Me.gIdAlerta.Visible = False
        '
        'gTipoNotificacion
        '
        Me.gTipoNotificacion.DataPropertyName = "TipoNotificacion"
        Me.gTipoNotificacion.HeaderText = "Tipo De Notificacion"
        Me.gTipoNotificacion.Name = "gTipoNotificacion"
        Me.gTipoNotificacion.ReadOnly = True
        Me.gTipoNotificacion.Width = 150
        '
        'gIdDato
        '
        Me.gIdDato.DataPropertyName = "IdDato"
        Me.gIdDato.HeaderText = "IdDato"
        Me.gIdDato.Name = "gIdDato"
        Me.gIdDato.Visible = False
        '
        'Deuda
        '
        Me.Deuda.DataPropertyName = "totalDeuda"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.Deuda.DefaultCellStyle = DataGridViewCellStyle2
        Me.Deuda.HeaderText = "Deuda"
        Me.Deuda.Name = "Deuda"
        Me.Deuda.Width = 80
        '
        'gPrioridadAlta
        '
        Me.gPrioridadAlta.DataPropertyName = "PrioridadAlta"
        Me.gPrioridadAlta.HeaderText = "Prior. Alta"
        Me.gPrioridadAlta.Name = "gPrioridadAlta"
        Me.gPrioridadAlta.ReadOnly = True
        Me.gPrioridadAlta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gPrioridadAlta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.gPrioridadAlta.Width = 50
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(1131, 29)
        Me.tstBarra.TabIndex = 3
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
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
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'btnBuscar2
        '
        Me.btnBuscar2.Image = My.Resources.Resources.view
        Me.btnBuscar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar2.Location = New System.Drawing.Point(1012, 13)
        Me.btnBuscar2.Name = "btnBuscar2"
        Me.btnBuscar2.Size = New System.Drawing.Size(100, 45)
        Me.btnBuscar2.TabIndex = 33
        Me.btnBuscar2.Text = "&Buscar"
        Me.btnBuscar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscar2.UseVisualStyleBackColor = True
        '
        'AlertasInforme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1131, 486)
        Me.Controls.Add(Me.grbPendientes)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.dgvDatos)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "AlertasInforme"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Alertas"
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        Me.stsPie.ResumeLayout(False)
        Me.stsPie.PerformLayout()
        CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvDatos As Brivitia.Controles.DataGridView
    Friend WithEvents stsPie As System.Windows.Forms.StatusStrip
    Friend WithEvents tssPie As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLocalidades As Brivitia.Controles.ComboBox
    Friend WithEvents chbPorLocalidad As Brivitia.Controles.CheckBox
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDeVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents cmbTipoDeNotificacion As Brivitia.Controles.ComboBox
    Friend WithEvents chbTipoDeNotificacion As Brivitia.Controles.CheckBox
    Friend WithEvents chbTipoDeVehiculo As Brivitia.Controles.CheckBox
    Friend WithEvents lblTelefonoTenedor As System.Windows.Forms.Label
    Friend WithEvents cmbTelefonoTenedor As Brivitia.Controles.ComboBox
    Friend WithEvents lblPrioridad As Brivitia.Controles.Label
    Friend WithEvents cboPrioridad As Brivitia.Controles.ComboBox
    Friend WithEvents gNombreLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gTitular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPatenteVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gMotivoAlerta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gFechaAlerta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gIdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gDesactivar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gIdAlerta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gTipoNotificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gIdDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Deuda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPrioridadAlta As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnBuscar2 As Brivitia.Controles.Button
End Class
End Namespace
