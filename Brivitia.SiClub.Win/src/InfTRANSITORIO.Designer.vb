Imports Brivitia.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfTRANSITORIO
    Inherits Brivitia.Win.BaseForm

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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfTRANSITORIO))
        Me.dgvDetalle = New Brivitia.Controles.DataGridView()
        Me.FechaAuditoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pendiente2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroDocSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DireccionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreLocalidadDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TelefonoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaNacimientoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaAltaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DireccionCobroDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreCobradorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaBajaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreMotivoBajaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObservacionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CelularDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EMailDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreProfesionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdLocalidadDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdMotivoBajaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCobradorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdProfesionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCategoria1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataSetSociosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetSocios = New Brivitia.SiClub.Win.DataSetSocios()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BTNcobranza = New System.Windows.Forms.Button()
        Me.chbSocio = New Brivitia.Controles.CheckBox()
        Me.grbSaldo = New System.Windows.Forms.GroupBox()
        Me.optCambios = New Brivitia.Controles.RadioButton()
        Me.optBajas = New Brivitia.Controles.RadioButton()
        Me.optTodas = New Brivitia.Controles.RadioButton()
        Me.optAltas = New Brivitia.Controles.RadioButton()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.bscNroDoc = New Brivitia.Controles.Buscador()
        Me.lblNroDocumento = New Brivitia.Controles.Label()
        Me.bscSocio = New Brivitia.Controles.Buscador()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocumento = New Brivitia.Controles.Label()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.imgIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotal = New Brivitia.Controles.Label()
        Me.txtSaldo = New Brivitia.Controles.TextBox()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetSociosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetSocios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFiltros.SuspendLayout()
        Me.grbSaldo.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.stsStado.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvDetalle.AutoGenerateColumns = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FechaAuditoria, Me.Pendiente2, Me.Periodo3, Me.TipoDocSocio, Me.NroDocSocio, Me.NombreSocio, Me.DireccionDataGridViewTextBoxColumn, Me.NombreLocalidadDataGridViewTextBoxColumn, Me.TelefonoDataGridViewTextBoxColumn, Me.FechaNacimientoDataGridViewTextBoxColumn, Me.FechaAltaDataGridViewTextBoxColumn, Me.NombreCategoriaSocioDataGridViewTextBoxColumn, Me.DireccionCobroDataGridViewTextBoxColumn, Me.NombreCobradorDataGridViewTextBoxColumn, Me.FechaBajaDataGridViewTextBoxColumn, Me.NombreMotivoBajaDataGridViewTextBoxColumn, Me.ObservacionDataGridViewTextBoxColumn, Me.CelularDataGridViewTextBoxColumn, Me.EMailDataGridViewTextBoxColumn, Me.Periodo, Me.NombreProfesionDataGridViewTextBoxColumn, Me.IdLocalidadDataGridViewTextBoxColumn, Me.IdMotivoBajaDataGridViewTextBoxColumn, Me.IdCobradorDataGridViewTextBoxColumn, Me.IdProfesionDataGridViewTextBoxColumn, Me.IdCategoria1DataGridViewTextBoxColumn})
        Me.dgvDetalle.DataMember = "InfAuditoriaSocios"
        Me.dgvDetalle.DataSource = Me.DataSetSociosBindingSource
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDetalle.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDetalle.Location = New System.Drawing.Point(12, 166)
        Me.dgvDetalle.MultiSelect = False
        Me.dgvDetalle.Name = "dgvDetalle"
        Me.dgvDetalle.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvDetalle.RowHeadersVisible = False
        Me.dgvDetalle.RowHeadersWidth = 4
        Me.dgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDetalle.Size = New System.Drawing.Size(945, 331)
        Me.dgvDetalle.TabIndex = 10
        '
        'FechaAuditoria
        '
        Me.FechaAuditoria.DataPropertyName = "FechaAuditoria"
        Me.FechaAuditoria.HeaderText = "Fecha"
        Me.FechaAuditoria.Name = "FechaAuditoria"
        Me.FechaAuditoria.ReadOnly = True
        Me.FechaAuditoria.Width = 70
        '
        'Pendiente2
        '
        Me.Pendiente2.DataPropertyName = "OperacionAuditoria"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        Me.Pendiente2.DefaultCellStyle = DataGridViewCellStyle10
        Me.Pendiente2.HeaderText = "Ope"
        Me.Pendiente2.Name = "Pendiente2"
        Me.Pendiente2.ReadOnly = True
        Me.Pendiente2.Width = 30
        '
        'Periodo3
        '
        Me.Periodo3.DataPropertyName = "UsuarioAuditoria"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        Me.Periodo3.DefaultCellStyle = DataGridViewCellStyle11
        Me.Periodo3.HeaderText = "Usuario"
        Me.Periodo3.Name = "Periodo3"
        Me.Periodo3.ReadOnly = True
        Me.Periodo3.Width = 45
        '
        'TipoDocSocio
        '
        Me.TipoDocSocio.DataPropertyName = "TipoDocSocio"
        Me.TipoDocSocio.HeaderText = "Tipo"
        Me.TipoDocSocio.Name = "TipoDocSocio"
        Me.TipoDocSocio.ReadOnly = True
        Me.TipoDocSocio.Width = 35
        '
        'NroDocSocio
        '
        Me.NroDocSocio.DataPropertyName = "NroDocSocio"
        Me.NroDocSocio.HeaderText = "Documento"
        Me.NroDocSocio.Name = "NroDocSocio"
        Me.NroDocSocio.ReadOnly = True
        Me.NroDocSocio.Width = 70
        '
        'NombreSocio
        '
        Me.NombreSocio.DataPropertyName = "NombreSocio"
        Me.NombreSocio.HeaderText = "Nombre Socio"
        Me.NombreSocio.Name = "NombreSocio"
        Me.NombreSocio.ReadOnly = True
        Me.NombreSocio.Width = 215
        '
        'DireccionDataGridViewTextBoxColumn
        '
        Me.DireccionDataGridViewTextBoxColumn.DataPropertyName = "Direccion"
        Me.DireccionDataGridViewTextBoxColumn.HeaderText = "Direccion"
        Me.DireccionDataGridViewTextBoxColumn.Name = "DireccionDataGridViewTextBoxColumn"
        Me.DireccionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NombreLocalidadDataGridViewTextBoxColumn
        '
        Me.NombreLocalidadDataGridViewTextBoxColumn.DataPropertyName = "NombreLocalidad"
        Me.NombreLocalidadDataGridViewTextBoxColumn.HeaderText = "NombreLocalidad"
        Me.NombreLocalidadDataGridViewTextBoxColumn.Name = "NombreLocalidadDataGridViewTextBoxColumn"
        Me.NombreLocalidadDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TelefonoDataGridViewTextBoxColumn
        '
        Me.TelefonoDataGridViewTextBoxColumn.DataPropertyName = "Telefono"
        Me.TelefonoDataGridViewTextBoxColumn.HeaderText = "Telefono"
        Me.TelefonoDataGridViewTextBoxColumn.Name = "TelefonoDataGridViewTextBoxColumn"
        Me.TelefonoDataGridViewTextBoxColumn.ReadOnly = True
        Me.TelefonoDataGridViewTextBoxColumn.Width = 80
        '
        'FechaNacimientoDataGridViewTextBoxColumn
        '
        Me.FechaNacimientoDataGridViewTextBoxColumn.DataPropertyName = "FechaNacimiento"
        Me.FechaNacimientoDataGridViewTextBoxColumn.HeaderText = "F.Nac."
        Me.FechaNacimientoDataGridViewTextBoxColumn.Name = "FechaNacimientoDataGridViewTextBoxColumn"
        Me.FechaNacimientoDataGridViewTextBoxColumn.ReadOnly = True
        Me.FechaNacimientoDataGridViewTextBoxColumn.Width = 70
        '
        'FechaAltaDataGridViewTextBoxColumn
        '
        Me.FechaAltaDataGridViewTextBoxColumn.DataPropertyName = "FechaAlta"
        Me.FechaAltaDataGridViewTextBoxColumn.HeaderText = "FechaAlta"
        Me.FechaAltaDataGridViewTextBoxColumn.Name = "FechaAltaDataGridViewTextBoxColumn"
        Me.FechaAltaDataGridViewTextBoxColumn.ReadOnly = True
        Me.FechaAltaDataGridViewTextBoxColumn.Width = 70
        '
        'NombreCategoriaSocioDataGridViewTextBoxColumn
        '
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn.DataPropertyName = "NombreCategoriaSocio"
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn.HeaderText = "NombreCategoriaSocio"
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn.Name = "NombreCategoriaSocioDataGridViewTextBoxColumn"
        Me.NombreCategoriaSocioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DireccionCobroDataGridViewTextBoxColumn
        '
        Me.DireccionCobroDataGridViewTextBoxColumn.DataPropertyName = "DireccionCobro"
        Me.DireccionCobroDataGridViewTextBoxColumn.HeaderText = "DireccionCobro"
        Me.DireccionCobroDataGridViewTextBoxColumn.Name = "DireccionCobroDataGridViewTextBoxColumn"
        Me.DireccionCobroDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NombreCobradorDataGridViewTextBoxColumn
        '
        Me.NombreCobradorDataGridViewTextBoxColumn.DataPropertyName = "NombreCobrador"
        Me.NombreCobradorDataGridViewTextBoxColumn.HeaderText = "NombreCobrador"
        Me.NombreCobradorDataGridViewTextBoxColumn.Name = "NombreCobradorDataGridViewTextBoxColumn"
        Me.NombreCobradorDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FechaBajaDataGridViewTextBoxColumn
        '
        Me.FechaBajaDataGridViewTextBoxColumn.DataPropertyName = "FechaBaja"
        Me.FechaBajaDataGridViewTextBoxColumn.HeaderText = "FechaBaja"
        Me.FechaBajaDataGridViewTextBoxColumn.Name = "FechaBajaDataGridViewTextBoxColumn"
        Me.FechaBajaDataGridViewTextBoxColumn.ReadOnly = True
        Me.FechaBajaDataGridViewTextBoxColumn.Width = 70
        '
        'NombreMotivoBajaDataGridViewTextBoxColumn
        '
        Me.NombreMotivoBajaDataGridViewTextBoxColumn.DataPropertyName = "NombreMotivoBaja"
        Me.NombreMotivoBajaDataGridViewTextBoxColumn.HeaderText = "NombreMotivoBaja"
        Me.NombreMotivoBajaDataGridViewTextBoxColumn.Name = "NombreMotivoBajaDataGridViewTextBoxColumn"
        Me.NombreMotivoBajaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ObservacionDataGridViewTextBoxColumn
        '
        Me.ObservacionDataGridViewTextBoxColumn.DataPropertyName = "Observacion"
        Me.ObservacionDataGridViewTextBoxColumn.HeaderText = "Observacion"
        Me.ObservacionDataGridViewTextBoxColumn.Name = "ObservacionDataGridViewTextBoxColumn"
        Me.ObservacionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CelularDataGridViewTextBoxColumn
        '
        Me.CelularDataGridViewTextBoxColumn.DataPropertyName = "Celular"
        Me.CelularDataGridViewTextBoxColumn.HeaderText = "Celular"
        Me.CelularDataGridViewTextBoxColumn.Name = "CelularDataGridViewTextBoxColumn"
        Me.CelularDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EMailDataGridViewTextBoxColumn
        '
        Me.EMailDataGridViewTextBoxColumn.DataPropertyName = "EMail"
        Me.EMailDataGridViewTextBoxColumn.HeaderText = "EMail"
        Me.EMailDataGridViewTextBoxColumn.Name = "EMailDataGridViewTextBoxColumn"
        Me.EMailDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Periodo
        '
        Me.Periodo.DataPropertyName = "Sexo"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        Me.Periodo.DefaultCellStyle = DataGridViewCellStyle12
        Me.Periodo.HeaderText = "Sexo"
        Me.Periodo.Name = "Periodo"
        Me.Periodo.ReadOnly = True
        Me.Periodo.Width = 30
        '
        'NombreProfesionDataGridViewTextBoxColumn
        '
        Me.NombreProfesionDataGridViewTextBoxColumn.DataPropertyName = "NombreProfesion"
        Me.NombreProfesionDataGridViewTextBoxColumn.HeaderText = "NombreProfesion"
        Me.NombreProfesionDataGridViewTextBoxColumn.Name = "NombreProfesionDataGridViewTextBoxColumn"
        Me.NombreProfesionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'IdLocalidadDataGridViewTextBoxColumn
        '
        Me.IdLocalidadDataGridViewTextBoxColumn.DataPropertyName = "IdLocalidad"
        Me.IdLocalidadDataGridViewTextBoxColumn.HeaderText = "IdLocalidad"
        Me.IdLocalidadDataGridViewTextBoxColumn.Name = "IdLocalidadDataGridViewTextBoxColumn"
        Me.IdLocalidadDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdLocalidadDataGridViewTextBoxColumn.Visible = False
        Me.IdLocalidadDataGridViewTextBoxColumn.Width = 50
        '
        'IdMotivoBajaDataGridViewTextBoxColumn
        '
        Me.IdMotivoBajaDataGridViewTextBoxColumn.DataPropertyName = "IdMotivoBaja"
        Me.IdMotivoBajaDataGridViewTextBoxColumn.HeaderText = "IdMotivoBaja"
        Me.IdMotivoBajaDataGridViewTextBoxColumn.Name = "IdMotivoBajaDataGridViewTextBoxColumn"
        Me.IdMotivoBajaDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdMotivoBajaDataGridViewTextBoxColumn.Width = 50
        '
        'IdCobradorDataGridViewTextBoxColumn
        '
        Me.IdCobradorDataGridViewTextBoxColumn.DataPropertyName = "IdCobrador"
        Me.IdCobradorDataGridViewTextBoxColumn.HeaderText = "IdCobrador"
        Me.IdCobradorDataGridViewTextBoxColumn.Name = "IdCobradorDataGridViewTextBoxColumn"
        Me.IdCobradorDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdCobradorDataGridViewTextBoxColumn.Width = 50
        '
        'IdProfesionDataGridViewTextBoxColumn
        '
        Me.IdProfesionDataGridViewTextBoxColumn.DataPropertyName = "IdProfesion"
        Me.IdProfesionDataGridViewTextBoxColumn.HeaderText = "IdProfesion"
        Me.IdProfesionDataGridViewTextBoxColumn.Name = "IdProfesionDataGridViewTextBoxColumn"
        Me.IdProfesionDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdProfesionDataGridViewTextBoxColumn.Width = 50
        '
        'IdCategoria1DataGridViewTextBoxColumn
        '
        Me.IdCategoria1DataGridViewTextBoxColumn.DataPropertyName = "IdCategoria1"
        Me.IdCategoria1DataGridViewTextBoxColumn.HeaderText = "IdCategoria1"
        Me.IdCategoria1DataGridViewTextBoxColumn.Name = "IdCategoria1DataGridViewTextBoxColumn"
        Me.IdCategoria1DataGridViewTextBoxColumn.ReadOnly = True
        Me.IdCategoria1DataGridViewTextBoxColumn.Width = 50
        '
        'DataSetSociosBindingSource
        '
        Me.DataSetSociosBindingSource.DataSource = Me.DataSetSocios
        Me.DataSetSociosBindingSource.Position = 0
        '
        'DataSetSocios
        '
        Me.DataSetSocios.DataSetName = "DataSetSocios"
        Me.DataSetSocios.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grbFiltros
        '
        Me.grbFiltros.Controls.Add(Me.Button1)
        Me.grbFiltros.Controls.Add(Me.BTNcobranza)
        Me.grbFiltros.Controls.Add(Me.chbSocio)
        Me.grbFiltros.Controls.Add(Me.grbSaldo)
        Me.grbFiltros.Controls.Add(Me.dtpHasta)
        Me.grbFiltros.Controls.Add(Me.dtpDesde)
        Me.grbFiltros.Controls.Add(Me.lblHasta)
        Me.grbFiltros.Controls.Add(Me.lblDesde)
        Me.grbFiltros.Controls.Add(Me.bscNroDoc)
        Me.grbFiltros.Controls.Add(Me.bscSocio)
        Me.grbFiltros.Controls.Add(Me.lblNroDocumento)
        Me.grbFiltros.Controls.Add(Me.cmbTipoDoc)
        Me.grbFiltros.Controls.Add(Me.lblTipoDocumento)
        Me.grbFiltros.Controls.Add(Me.lblNombre)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Location = New System.Drawing.Point(12, 38)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(945, 122)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(497, 99)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(254, 23)
        Me.Button1.TabIndex = 77
        Me.Button1.Text = "SOCIOS ACTIVOS POR EDAD"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BTNcobranza
        '
        Me.BTNcobranza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNcobranza.Location = New System.Drawing.Point(754, 16)
        Me.BTNcobranza.Name = "BTNcobranza"
        Me.BTNcobranza.Size = New System.Drawing.Size(173, 23)
        Me.BTNcobranza.TabIndex = 30
        Me.BTNcobranza.Text = "COBRANZA MES A MES"
        Me.BTNcobranza.UseVisualStyleBackColor = True
        '
        'chbSocio
        '
        Me.chbSocio.AutoSize = True
        Me.chbSocio.BindearPropiedadControl = Nothing
        Me.chbSocio.BindearPropiedadEntidad = Nothing
        Me.chbSocio.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSocio.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSocio.IsPK = False
        Me.chbSocio.IsRequired = False
        Me.chbSocio.Key = Nothing
        Me.chbSocio.LabelAsoc = Nothing
        Me.chbSocio.Location = New System.Drawing.Point(18, 77)
        Me.chbSocio.Name = "chbSocio"
        Me.chbSocio.Size = New System.Drawing.Size(53, 17)
        Me.chbSocio.TabIndex = 76
        Me.chbSocio.Text = "Socio"
        Me.chbSocio.UseVisualStyleBackColor = True
        '
        'grbSaldo
        '
        Me.grbSaldo.Controls.Add(Me.optCambios)
        Me.grbSaldo.Controls.Add(Me.optBajas)
        Me.grbSaldo.Controls.Add(Me.optTodas)
        Me.grbSaldo.Controls.Add(Me.optAltas)
        Me.grbSaldo.Location = New System.Drawing.Point(431, 19)
        Me.grbSaldo.Name = "grbSaldo"
        Me.grbSaldo.Size = New System.Drawing.Size(290, 47)
        Me.grbSaldo.TabIndex = 74
        Me.grbSaldo.TabStop = False
        Me.grbSaldo.Text = "Operaciones a mostrar"
        '
        'optCambios
        '
        Me.optCambios.AutoSize = True
        Me.optCambios.BindearPropiedadControl = Nothing
        Me.optCambios.BindearPropiedadEntidad = Nothing
        Me.optCambios.ForeColorFocus = System.Drawing.Color.Red
        Me.optCambios.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.optCambios.IsPK = False
        Me.optCambios.IsRequired = False
        Me.optCambios.Key = Nothing
        Me.optCambios.LabelAsoc = Nothing
        Me.optCambios.Location = New System.Drawing.Point(218, 19)
        Me.optCambios.Name = "optCambios"
        Me.optCambios.Size = New System.Drawing.Size(65, 17)
        Me.optCambios.TabIndex = 69
        Me.optCambios.Text = "Cambios"
        Me.optCambios.UseVisualStyleBackColor = True
        '
        'optBajas
        '
        Me.optBajas.AutoSize = True
        Me.optBajas.BindearPropiedadControl = Nothing
        Me.optBajas.BindearPropiedadEntidad = Nothing
        Me.optBajas.ForeColorFocus = System.Drawing.Color.Red
        Me.optBajas.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.optBajas.IsPK = False
        Me.optBajas.IsRequired = False
        Me.optBajas.Key = Nothing
        Me.optBajas.LabelAsoc = Nothing
        Me.optBajas.Location = New System.Drawing.Point(151, 20)
        Me.optBajas.Name = "optBajas"
        Me.optBajas.Size = New System.Drawing.Size(51, 17)
        Me.optBajas.TabIndex = 68
        Me.optBajas.Text = "Bajas"
        Me.optBajas.UseVisualStyleBackColor = True
        '
        'optTodas
        '
        Me.optTodas.AutoSize = True
        Me.optTodas.BindearPropiedadControl = Nothing
        Me.optTodas.BindearPropiedadEntidad = Nothing
        Me.optTodas.Checked = True
        Me.optTodas.ForeColorFocus = System.Drawing.Color.Red
        Me.optTodas.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.optTodas.IsPK = False
        Me.optTodas.IsRequired = False
        Me.optTodas.Key = Nothing
        Me.optTodas.LabelAsoc = Nothing
        Me.optTodas.Location = New System.Drawing.Point(16, 20)
        Me.optTodas.Name = "optTodas"
        Me.optTodas.Size = New System.Drawing.Size(55, 17)
        Me.optTodas.TabIndex = 66
        Me.optTodas.TabStop = True
        Me.optTodas.Text = "Todas"
        Me.optTodas.UseVisualStyleBackColor = True
        '
        'optAltas
        '
        Me.optAltas.AutoSize = True
        Me.optAltas.BindearPropiedadControl = Nothing
        Me.optAltas.BindearPropiedadEntidad = Nothing
        Me.optAltas.ForeColorFocus = System.Drawing.Color.Red
        Me.optAltas.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.optAltas.IsPK = False
        Me.optAltas.IsRequired = False
        Me.optAltas.Key = Nothing
        Me.optAltas.LabelAsoc = Nothing
        Me.optAltas.Location = New System.Drawing.Point(89, 20)
        Me.optAltas.Name = "optAltas"
        Me.optAltas.Size = New System.Drawing.Size(48, 17)
        Me.optAltas.TabIndex = 67
        Me.optAltas.Text = "Altas"
        Me.optAltas.UseVisualStyleBackColor = True
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = Nothing
        Me.dtpHasta.BindearPropiedadEntidad = Nothing
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(213, 23)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(97, 20)
        Me.dtpHasta.TabIndex = 5
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Location = New System.Drawing.Point(172, 26)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 63
        Me.lblHasta.Text = "Hasta"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = Nothing
        Me.dtpDesde.BindearPropiedadEntidad = Nothing
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(58, 23)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(97, 20)
        Me.dtpDesde.TabIndex = 4
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.Location = New System.Drawing.Point(14, 26)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 62
        Me.lblDesde.Text = "Desde"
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
        Me.bscNroDoc.Enabled = False
        Me.bscNroDoc.FilaDevuelta = Nothing
        Me.bscNroDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDoc.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDoc.IsDecimal = False
        Me.bscNroDoc.IsNumber = True
        Me.bscNroDoc.IsPK = False
        Me.bscNroDoc.IsRequired = False
        Me.bscNroDoc.Key = ""
        Me.bscNroDoc.LabelAsoc = Me.lblNroDocumento
        Me.bscNroDoc.Location = New System.Drawing.Point(195, 77)
        Me.bscNroDoc.MaxLengh = "32767"
        Me.bscNroDoc.Name = "bscNroDoc"
        Me.bscNroDoc.Permitido = True
        Me.bscNroDoc.Selecciono = False
        Me.bscNroDoc.Size = New System.Drawing.Size(131, 23)
        Me.bscNroDoc.TabIndex = 1
        Me.bscNroDoc.Titulo = Nothing
        '
        'lblNroDocumento
        '
        Me.lblNroDocumento.AutoSize = True
        Me.lblNroDocumento.Location = New System.Drawing.Point(192, 61)
        Me.lblNroDocumento.Name = "lblNroDocumento"
        Me.lblNroDocumento.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDocumento.TabIndex = 50
        Me.lblNroDocumento.Text = "Nro. Documento"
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
        Me.bscSocio.Enabled = False
        Me.bscSocio.FilaDevuelta = Nothing
        Me.bscSocio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscSocio.ForeColorFocus = System.Drawing.Color.Red
        Me.bscSocio.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscSocio.IsDecimal = False
        Me.bscSocio.IsNumber = False
        Me.bscSocio.IsPK = False
        Me.bscSocio.IsRequired = False
        Me.bscSocio.Key = ""
        Me.bscSocio.LabelAsoc = Me.lblNombre
        Me.bscSocio.Location = New System.Drawing.Point(335, 77)
        Me.bscSocio.Margin = New System.Windows.Forms.Padding(4)
        Me.bscSocio.MaxLengh = "32767"
        Me.bscSocio.Name = "bscSocio"
        Me.bscSocio.Permitido = True
        Me.bscSocio.Selecciono = False
        Me.bscSocio.Size = New System.Drawing.Size(307, 23)
        Me.bscSocio.TabIndex = 2
        Me.bscSocio.Titulo = Nothing
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(335, 61)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 48
        Me.lblNombre.Text = "Nombre"
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = Nothing
        Me.cmbTipoDoc.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.Enabled = False
        Me.cmbTipoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = False
        Me.cmbTipoDoc.IsRequired = False
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Me.lblTipoDocumento
        Me.cmbTipoDoc.Location = New System.Drawing.Point(102, 76)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(74, 21)
        Me.cmbTipoDoc.TabIndex = 0
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.AutoSize = True
        Me.lblTipoDocumento.Location = New System.Drawing.Point(99, 61)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDocumento.TabIndex = 49
        Me.lblTipoDocumento.Text = "Tipo Doc."
        '
        'btnConsultar
        '
        Me.btnConsultar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConsultar.Image = CType(resources.GetObject("btnConsultar.Image"), System.Drawing.Image)
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(839, 66)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 10
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'imgIconos
        '
        Me.imgIconos.ImageStream = CType(resources.GetObject("imgIconos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIconos.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIconos.Images.SetKeyName(0, "find.ico")
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripSeparator3, Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.ToolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(976, 29)
        Me.tstBarra.TabIndex = 12
        Me.tstBarra.Text = "toolStrip1"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh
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
        Me.tsbImprimir.ToolTipText = "Imprimir y Grabar (F4)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.redo
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 524)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(976, 22)
        Me.stsStado.TabIndex = 13
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(897, 17)
        Me.tssInfo.Spring = True
        '
        'tspBarra
        '
        Me.tspBarra.Name = "tspBarra"
        Me.tspBarra.Size = New System.Drawing.Size(100, 16)
        Me.tspBarra.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarra.Visible = False
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistros.Text = "0 Registros"
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(831, 500)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(34, 13)
        Me.lblTotal.TabIndex = 29
        Me.lblTotal.Text = "Total:"
        '
        'txtSaldo
        '
        Me.txtSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSaldo.BindearPropiedadControl = Nothing
        Me.txtSaldo.BindearPropiedadEntidad = Nothing
        Me.txtSaldo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSaldo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSaldo.Formato = ""
        Me.txtSaldo.IsDecimal = False
        Me.txtSaldo.IsNumber = False
        Me.txtSaldo.IsPK = False
        Me.txtSaldo.IsRequired = False
        Me.txtSaldo.Key = ""
        Me.txtSaldo.LabelAsoc = Nothing
        Me.txtSaldo.Location = New System.Drawing.Point(869, 497)
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.ReadOnly = True
        Me.txtSaldo.Size = New System.Drawing.Size(70, 20)
        Me.txtSaldo.TabIndex = 1
        Me.txtSaldo.Text = "0.00"
        Me.txtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InfTRANSITORIO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(976, 546)
        Me.Controls.Add(Me.txtSaldo)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.dgvDetalle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InfTRANSITORIO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ESTO ES TRANSITORIO, SOLO PARA IR DESARROLLANDO RUTINAS"
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetSociosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetSocios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.grbSaldo.ResumeLayout(False)
        Me.grbSaldo.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvDetalle As Controles.DataGridView
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents imgIconos As System.Windows.Forms.ImageList
    Friend WithEvents btnConsultar As Controles.Button
    Friend WithEvents bscNroDoc As Controles.Buscador
    Friend WithEvents lblNroDocumento As Controles.Label
    Friend WithEvents bscSocio As Controles.Buscador
    Friend WithEvents lblNombre As Controles.Label
    Friend WithEvents cmbTipoDoc As Controles.ComboBox
    Friend WithEvents lblTipoDocumento As Controles.Label
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotal As Controles.Label
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtSaldo As Controles.TextBox
    Friend WithEvents dtpHasta As Controles.DateTimePicker
    Friend WithEvents lblHasta As Controles.Label
    Friend WithEvents dtpDesde As Controles.DateTimePicker
    Friend WithEvents lblDesde As Controles.Label
    Friend WithEvents grbSaldo As System.Windows.Forms.GroupBox
    Friend WithEvents optTodas As Controles.RadioButton
    Friend WithEvents optAltas As Controles.RadioButton
    Friend WithEvents chbSocio As Controles.CheckBox
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents optCambios As Controles.RadioButton
    Friend WithEvents optBajas As Controles.RadioButton
    Friend WithEvents DataSetSociosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetSocios As Brivitia.SiClub.Win.DataSetSocios
    Friend WithEvents FechaAuditoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pendiente2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NroDocSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DireccionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreLocalidadDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelefonoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaNacimientoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaAltaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreCategoriaSocioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DireccionCobroDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreCobradorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaBajaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreMotivoBajaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ObservacionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CelularDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EMailDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreProfesionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdLocalidadDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdMotivoBajaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdCobradorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdProfesionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdCategoria1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BTNcobranza As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
