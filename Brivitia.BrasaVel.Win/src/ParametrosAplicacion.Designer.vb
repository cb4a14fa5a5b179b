Imports Brivitia.BrasaVel.Entidades
Imports Brivitia.BrasaVel.Reglas
Imports Brivitia.Reglas

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParametrosAplicacion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParametrosAplicacion))
        Me.tbcParametros = New System.Windows.Forms.TabControl()
        Me.tbpLogistica = New System.Windows.Forms.TabPage()
        Me.ConsolidadoCarga = New System.Windows.Forms.GroupBox()
        Me.chbConsolidadoCargaOrdenIdProducto = New Brivitia.Controles.CheckBox()
        Me.grpOrganizarEntrega = New System.Windows.Forms.GroupBox()
        Me.chbOrganizarEntregaFiltraFechaEnvio = New Brivitia.Controles.CheckBox()
        Me.cboFormasPagoOrgEntregas = New Brivitia.Controles.ComboBox()
        Me.lblFormasPagoOrgEntregas = New Brivitia.Controles.Label()
        Me.grpPreventa = New System.Windows.Forms.GroupBox()
        Me.chbPreventaV2ImportaDescuentos = New Brivitia.Controles.CheckBox()
        Me.chbPreventaV2RespetaListaPreciosCliente = New Brivitia.Controles.CheckBox()
        Me.grpGenerarArchivos = New System.Windows.Forms.GroupBox()
        Me.txtDestinoArchivosParaMoviles = New Brivitia.Controles.TextBox()
        Me.lblDestinoArchivosParaMoviles = New Brivitia.Controles.Label()
        Me.cmdDestinoArchivosParaMovilesExaminar = New System.Windows.Forms.Button()
        Me.cmbFormatoExportacion = New Brivitia.Controles.ComboBox()
        Me.lblFormatoExportacion = New Brivitia.Controles.Label()
        Me.chbIncluirEsCambiableEsBonificable = New Brivitia.Controles.CheckBox()
        Me.chbExportarPreciosConIVA = New Brivitia.Controles.CheckBox()
        Me.tbpAplicacionMovil = New System.Windows.Forms.TabPage()
        Me.grpEnviaMail = New System.Windows.Forms.GroupBox()
        Me.chbEnviaMailCliente = New Brivitia.Controles.CheckBox()
        Me.chbEnviaMailEmpresa = New Brivitia.Controles.CheckBox()
        Me.chbOcultarResumenPromedio = New Brivitia.Controles.CheckBox()
        Me.chbOcultarVentanasMail = New Brivitia.Controles.CheckBox()
        Me.chbUsarFechaExportacion = New Brivitia.Controles.CheckBox()
        Me.chbSolicitaCierrePedidos = New Brivitia.Controles.CheckBox()
        Me.cmbOrdenarProductos = New Brivitia.Controles.ComboBox()
        Me.lblOrdenarProductos = New Brivitia.Controles.Label()
        Me.cmbBusquedaClientes = New Brivitia.Controles.ComboBox()
        Me.lblBusquedaClientes = New Brivitia.Controles.Label()
        Me.txtCorreoMovil3 = New Brivitia.Controles.TextBox()
        Me.lblCorreoMovil3 = New Brivitia.Controles.Label()
        Me.txtCorreoMovil2 = New Brivitia.Controles.TextBox()
        Me.lblCorreoMovil2 = New Brivitia.Controles.Label()
        Me.txtCorreoMovil1 = New Brivitia.Controles.TextBox()
        Me.lblCorreoMovil1 = New Brivitia.Controles.Label()
        Me.tspFacturacion = New System.Windows.Forms.ToolStrip()
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.grpRegistracionPagos = New System.Windows.Forms.GroupBox()
        Me.lblRegistracionPagosTipoMovimiento = New Brivitia.Controles.Label()
        Me.cmbRegistracionPagosTipoMovimiento = New Brivitia.Controles.ComboBox()
        Me.tbcParametros.SuspendLayout()
        Me.tbpLogistica.SuspendLayout()
        Me.ConsolidadoCarga.SuspendLayout()
        Me.grpOrganizarEntrega.SuspendLayout()
        Me.grpPreventa.SuspendLayout()
        Me.grpGenerarArchivos.SuspendLayout()
        Me.tbpAplicacionMovil.SuspendLayout()
        Me.grpEnviaMail.SuspendLayout()
        Me.tspFacturacion.SuspendLayout()
        Me.grpRegistracionPagos.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbcParametros
        '
        Me.tbcParametros.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbcParametros.Controls.Add(Me.tbpLogistica)
        Me.tbcParametros.Controls.Add(Me.tbpAplicacionMovil)
        Me.tbcParametros.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tbcParametros.HotTrack = True
        Me.tbcParametros.Location = New System.Drawing.Point(0, 28)
        Me.tbcParametros.Multiline = True
        Me.tbcParametros.Name = "tbcParametros"
        Me.tbcParametros.SelectedIndex = 0
        Me.tbcParametros.Size = New System.Drawing.Size(783, 429)
        Me.tbcParametros.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tbcParametros.TabIndex = 0
        '
        'tbpLogistica
        '
        Me.tbpLogistica.Controls.Add(Me.grpRegistracionPagos)
        Me.tbpLogistica.Controls.Add(Me.ConsolidadoCarga)
        Me.tbpLogistica.Controls.Add(Me.grpOrganizarEntrega)
        Me.tbpLogistica.Controls.Add(Me.grpPreventa)
        Me.tbpLogistica.Controls.Add(Me.grpGenerarArchivos)
        Me.tbpLogistica.Location = New System.Drawing.Point(4, 25)
        Me.tbpLogistica.Name = "tbpLogistica"
        Me.tbpLogistica.Size = New System.Drawing.Size(775, 400)
        Me.tbpLogistica.TabIndex = 9
        Me.tbpLogistica.Text = "Logistica"
        Me.tbpLogistica.UseVisualStyleBackColor = True
        '
        'ConsolidadoCarga
        '
        Me.ConsolidadoCarga.Controls.Add(Me.chbConsolidadoCargaOrdenIdProducto)
        Me.ConsolidadoCarga.Location = New System.Drawing.Point(27, 280)
        Me.ConsolidadoCarga.Name = "ConsolidadoCarga"
        Me.ConsolidadoCarga.Size = New System.Drawing.Size(702, 43)
        Me.ConsolidadoCarga.TabIndex = 15
        Me.ConsolidadoCarga.TabStop = False
        Me.ConsolidadoCarga.Text = "Consolidado de Carga"
        '
        'chbConsolidadoCargaOrdenIdProducto
        '
        Me.chbConsolidadoCargaOrdenIdProducto.AutoSize = True
        Me.chbConsolidadoCargaOrdenIdProducto.BindearPropiedadControl = Nothing
        Me.chbConsolidadoCargaOrdenIdProducto.BindearPropiedadEntidad = Nothing
        Me.chbConsolidadoCargaOrdenIdProducto.ForeColorFocus = System.Drawing.Color.Red
        Me.chbConsolidadoCargaOrdenIdProducto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbConsolidadoCargaOrdenIdProducto.IsPK = False
        Me.chbConsolidadoCargaOrdenIdProducto.IsRequired = False
        Me.chbConsolidadoCargaOrdenIdProducto.Key = Nothing
        Me.chbConsolidadoCargaOrdenIdProducto.LabelAsoc = Nothing
        Me.chbConsolidadoCargaOrdenIdProducto.Location = New System.Drawing.Point(218, 19)
        Me.chbConsolidadoCargaOrdenIdProducto.Name = "chbConsolidadoCargaOrdenIdProducto"
        Me.chbConsolidadoCargaOrdenIdProducto.Size = New System.Drawing.Size(341, 17)
        Me.chbConsolidadoCargaOrdenIdProducto.TabIndex = 5
        Me.chbConsolidadoCargaOrdenIdProducto.Tag = "MAILREQUIERESSL"
        Me.chbConsolidadoCargaOrdenIdProducto.Text = "Consolidado de Carga se Emite Ordenado con Codigo de Producto"
        Me.chbConsolidadoCargaOrdenIdProducto.UseVisualStyleBackColor = True
        '
        'grpOrganizarEntrega
        '
        Me.grpOrganizarEntrega.Controls.Add(Me.chbOrganizarEntregaFiltraFechaEnvio)
        Me.grpOrganizarEntrega.Controls.Add(Me.cboFormasPagoOrgEntregas)
        Me.grpOrganizarEntrega.Controls.Add(Me.lblFormasPagoOrgEntregas)
        Me.grpOrganizarEntrega.Location = New System.Drawing.Point(27, 203)
        Me.grpOrganizarEntrega.Name = "grpOrganizarEntrega"
        Me.grpOrganizarEntrega.Size = New System.Drawing.Size(702, 71)
        Me.grpOrganizarEntrega.TabIndex = 14
        Me.grpOrganizarEntrega.TabStop = False
        Me.grpOrganizarEntrega.Text = "Organizar Entrega"
        '
        'chbOrganizarEntregaFiltraFechaEnvio
        '
        Me.chbOrganizarEntregaFiltraFechaEnvio.AutoSize = True
        Me.chbOrganizarEntregaFiltraFechaEnvio.BindearPropiedadControl = Nothing
        Me.chbOrganizarEntregaFiltraFechaEnvio.BindearPropiedadEntidad = Nothing
        Me.chbOrganizarEntregaFiltraFechaEnvio.ForeColorFocus = System.Drawing.Color.Red
        Me.chbOrganizarEntregaFiltraFechaEnvio.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbOrganizarEntregaFiltraFechaEnvio.IsPK = False
        Me.chbOrganizarEntregaFiltraFechaEnvio.IsRequired = False
        Me.chbOrganizarEntregaFiltraFechaEnvio.Key = Nothing
        Me.chbOrganizarEntregaFiltraFechaEnvio.LabelAsoc = Nothing
        Me.chbOrganizarEntregaFiltraFechaEnvio.Location = New System.Drawing.Point(218, 46)
        Me.chbOrganizarEntregaFiltraFechaEnvio.Name = "chbOrganizarEntregaFiltraFechaEnvio"
        Me.chbOrganizarEntregaFiltraFechaEnvio.Size = New System.Drawing.Size(246, 17)
        Me.chbOrganizarEntregaFiltraFechaEnvio.TabIndex = 9
        Me.chbOrganizarEntregaFiltraFechaEnvio.Text = "Organizar Entrega (v2) filtra por fecha de envio"
        Me.chbOrganizarEntregaFiltraFechaEnvio.UseVisualStyleBackColor = True
        '
        'cboFormasPagoOrgEntregas
        '
        Me.cboFormasPagoOrgEntregas.BindearPropiedadControl = Nothing
        Me.cboFormasPagoOrgEntregas.BindearPropiedadEntidad = Nothing
        Me.cboFormasPagoOrgEntregas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFormasPagoOrgEntregas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFormasPagoOrgEntregas.ForeColorFocus = System.Drawing.Color.Red
        Me.cboFormasPagoOrgEntregas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboFormasPagoOrgEntregas.FormattingEnabled = True
        Me.cboFormasPagoOrgEntregas.IsPK = False
        Me.cboFormasPagoOrgEntregas.IsRequired = False
        Me.cboFormasPagoOrgEntregas.Key = Nothing
        Me.cboFormasPagoOrgEntregas.LabelAsoc = Me.lblFormasPagoOrgEntregas
        Me.cboFormasPagoOrgEntregas.Location = New System.Drawing.Point(218, 19)
        Me.cboFormasPagoOrgEntregas.Name = "cboFormasPagoOrgEntregas"
        Me.cboFormasPagoOrgEntregas.Size = New System.Drawing.Size(122, 21)
        Me.cboFormasPagoOrgEntregas.TabIndex = 4
        Me.cboFormasPagoOrgEntregas.Tag = "ORGANIZARENTREGASFORMADEPAGO"
        '
        'lblFormasPagoOrgEntregas
        '
        Me.lblFormasPagoOrgEntregas.AutoSize = True
        Me.lblFormasPagoOrgEntregas.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFormasPagoOrgEntregas.Location = New System.Drawing.Point(41, 22)
        Me.lblFormasPagoOrgEntregas.Name = "lblFormasPagoOrgEntregas"
        Me.lblFormasPagoOrgEntregas.Size = New System.Drawing.Size(172, 13)
        Me.lblFormasPagoOrgEntregas.TabIndex = 3
        Me.lblFormasPagoOrgEntregas.Text = "Forma de Pago Organizar Entregas"
        '
        'grpPreventa
        '
        Me.grpPreventa.Controls.Add(Me.chbPreventaV2ImportaDescuentos)
        Me.grpPreventa.Controls.Add(Me.chbPreventaV2RespetaListaPreciosCliente)
        Me.grpPreventa.Location = New System.Drawing.Point(27, 130)
        Me.grpPreventa.Name = "grpPreventa"
        Me.grpPreventa.Size = New System.Drawing.Size(702, 67)
        Me.grpPreventa.TabIndex = 13
        Me.grpPreventa.TabStop = False
        Me.grpPreventa.Text = "Preventa"
        '
        'chbPreventaV2ImportaDescuentos
        '
        Me.chbPreventaV2ImportaDescuentos.AutoSize = True
        Me.chbPreventaV2ImportaDescuentos.BindearPropiedadControl = Nothing
        Me.chbPreventaV2ImportaDescuentos.BindearPropiedadEntidad = Nothing
        Me.chbPreventaV2ImportaDescuentos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPreventaV2ImportaDescuentos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPreventaV2ImportaDescuentos.IsPK = False
        Me.chbPreventaV2ImportaDescuentos.IsRequired = False
        Me.chbPreventaV2ImportaDescuentos.Key = Nothing
        Me.chbPreventaV2ImportaDescuentos.LabelAsoc = Nothing
        Me.chbPreventaV2ImportaDescuentos.Location = New System.Drawing.Point(218, 19)
        Me.chbPreventaV2ImportaDescuentos.Name = "chbPreventaV2ImportaDescuentos"
        Me.chbPreventaV2ImportaDescuentos.Size = New System.Drawing.Size(259, 17)
        Me.chbPreventaV2ImportaDescuentos.TabIndex = 10
        Me.chbPreventaV2ImportaDescuentos.Text = "Preventa (v2) importa descuentos de los archivos"
        Me.chbPreventaV2ImportaDescuentos.UseVisualStyleBackColor = True
        '
        'chbPreventaV2RespetaListaPreciosCliente
        '
        Me.chbPreventaV2RespetaListaPreciosCliente.AutoSize = True
        Me.chbPreventaV2RespetaListaPreciosCliente.BindearPropiedadControl = Nothing
        Me.chbPreventaV2RespetaListaPreciosCliente.BindearPropiedadEntidad = Nothing
        Me.chbPreventaV2RespetaListaPreciosCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPreventaV2RespetaListaPreciosCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPreventaV2RespetaListaPreciosCliente.IsPK = False
        Me.chbPreventaV2RespetaListaPreciosCliente.IsRequired = False
        Me.chbPreventaV2RespetaListaPreciosCliente.Key = Nothing
        Me.chbPreventaV2RespetaListaPreciosCliente.LabelAsoc = Nothing
        Me.chbPreventaV2RespetaListaPreciosCliente.Location = New System.Drawing.Point(218, 42)
        Me.chbPreventaV2RespetaListaPreciosCliente.Name = "chbPreventaV2RespetaListaPreciosCliente"
        Me.chbPreventaV2RespetaListaPreciosCliente.Size = New System.Drawing.Size(252, 17)
        Me.chbPreventaV2RespetaListaPreciosCliente.TabIndex = 11
        Me.chbPreventaV2RespetaListaPreciosCliente.Text = "Preventa (v2) respeta lista de precios del cliente"
        Me.chbPreventaV2RespetaListaPreciosCliente.UseVisualStyleBackColor = True
        '
        'grpGenerarArchivos
        '
        Me.grpGenerarArchivos.Controls.Add(Me.txtDestinoArchivosParaMoviles)
        Me.grpGenerarArchivos.Controls.Add(Me.cmdDestinoArchivosParaMovilesExaminar)
        Me.grpGenerarArchivos.Controls.Add(Me.lblDestinoArchivosParaMoviles)
        Me.grpGenerarArchivos.Controls.Add(Me.cmbFormatoExportacion)
        Me.grpGenerarArchivos.Controls.Add(Me.chbIncluirEsCambiableEsBonificable)
        Me.grpGenerarArchivos.Controls.Add(Me.chbExportarPreciosConIVA)
        Me.grpGenerarArchivos.Controls.Add(Me.lblFormatoExportacion)
        Me.grpGenerarArchivos.Location = New System.Drawing.Point(27, 10)
        Me.grpGenerarArchivos.Name = "grpGenerarArchivos"
        Me.grpGenerarArchivos.Size = New System.Drawing.Size(702, 114)
        Me.grpGenerarArchivos.TabIndex = 12
        Me.grpGenerarArchivos.TabStop = False
        Me.grpGenerarArchivos.Text = "Generar Archivos"
        '
        'txtDestinoArchivosParaMoviles
        '
        Me.txtDestinoArchivosParaMoviles.BindearPropiedadControl = Nothing
        Me.txtDestinoArchivosParaMoviles.BindearPropiedadEntidad = Nothing
        Me.txtDestinoArchivosParaMoviles.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDestinoArchivosParaMoviles.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDestinoArchivosParaMoviles.Formato = ""
        Me.txtDestinoArchivosParaMoviles.IsDecimal = False
        Me.txtDestinoArchivosParaMoviles.IsNumber = False
        Me.txtDestinoArchivosParaMoviles.IsPK = False
        Me.txtDestinoArchivosParaMoviles.IsRequired = False
        Me.txtDestinoArchivosParaMoviles.Key = ""
        Me.txtDestinoArchivosParaMoviles.LabelAsoc = Me.lblDestinoArchivosParaMoviles
        Me.txtDestinoArchivosParaMoviles.Location = New System.Drawing.Point(218, 17)
        Me.txtDestinoArchivosParaMoviles.Name = "txtDestinoArchivosParaMoviles"
        Me.txtDestinoArchivosParaMoviles.Size = New System.Drawing.Size(308, 20)
        Me.txtDestinoArchivosParaMoviles.TabIndex = 1
        Me.txtDestinoArchivosParaMoviles.Tag = "RUTAARCHIVOSPALM"
        Me.txtDestinoArchivosParaMoviles.Text = "C:\"
        '
        'lblDestinoArchivosParaMoviles
        '
        Me.lblDestinoArchivosParaMoviles.AutoSize = True
        Me.lblDestinoArchivosParaMoviles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDestinoArchivosParaMoviles.Location = New System.Drawing.Point(41, 20)
        Me.lblDestinoArchivosParaMoviles.Name = "lblDestinoArchivosParaMoviles"
        Me.lblDestinoArchivosParaMoviles.Size = New System.Drawing.Size(165, 13)
        Me.lblDestinoArchivosParaMoviles.TabIndex = 0
        Me.lblDestinoArchivosParaMoviles.Text = "Destino de Archivos para Moviles"
        '
        'cmdDestinoArchivosParaMovilesExaminar
        '
        Me.cmdDestinoArchivosParaMovilesExaminar.Image = My.Resources.Resources.files_back_24
        Me.cmdDestinoArchivosParaMovilesExaminar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdDestinoArchivosParaMovilesExaminar.Location = New System.Drawing.Point(532, 15)
        Me.cmdDestinoArchivosParaMovilesExaminar.Name = "cmdDestinoArchivosParaMovilesExaminar"
        Me.cmdDestinoArchivosParaMovilesExaminar.Size = New System.Drawing.Size(46, 23)
        Me.cmdDestinoArchivosParaMovilesExaminar.TabIndex = 2
        Me.cmdDestinoArchivosParaMovilesExaminar.Text = "..."
        Me.cmdDestinoArchivosParaMovilesExaminar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDestinoArchivosParaMovilesExaminar.UseVisualStyleBackColor = True
        '
        'cmbFormatoExportacion
        '
        Me.cmbFormatoExportacion.BindearPropiedadControl = Nothing
        Me.cmbFormatoExportacion.BindearPropiedadEntidad = Nothing
        Me.cmbFormatoExportacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFormatoExportacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFormatoExportacion.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbFormatoExportacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbFormatoExportacion.FormattingEnabled = True
        Me.cmbFormatoExportacion.IsPK = False
        Me.cmbFormatoExportacion.IsRequired = False
        Me.cmbFormatoExportacion.Key = Nothing
        Me.cmbFormatoExportacion.LabelAsoc = Me.lblFormatoExportacion
        Me.cmbFormatoExportacion.Location = New System.Drawing.Point(218, 43)
        Me.cmbFormatoExportacion.Name = "cmbFormatoExportacion"
        Me.cmbFormatoExportacion.Size = New System.Drawing.Size(122, 21)
        Me.cmbFormatoExportacion.TabIndex = 8
        Me.cmbFormatoExportacion.Tag = "ORGANIZARENTREGASFORMADEPAGO"
        '
        'lblFormatoExportacion
        '
        Me.lblFormatoExportacion.AutoSize = True
        Me.lblFormatoExportacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFormatoExportacion.Location = New System.Drawing.Point(41, 46)
        Me.lblFormatoExportacion.Name = "lblFormatoExportacion"
        Me.lblFormatoExportacion.Size = New System.Drawing.Size(140, 13)
        Me.lblFormatoExportacion.TabIndex = 7
        Me.lblFormatoExportacion.Text = "Formato archivo por defecto"
        '
        'chbIncluirEsCambiableEsBonificable
        '
        Me.chbIncluirEsCambiableEsBonificable.AutoSize = True
        Me.chbIncluirEsCambiableEsBonificable.BindearPropiedadControl = Nothing
        Me.chbIncluirEsCambiableEsBonificable.BindearPropiedadEntidad = Nothing
        Me.chbIncluirEsCambiableEsBonificable.ForeColorFocus = System.Drawing.Color.Red
        Me.chbIncluirEsCambiableEsBonificable.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbIncluirEsCambiableEsBonificable.IsPK = False
        Me.chbIncluirEsCambiableEsBonificable.IsRequired = False
        Me.chbIncluirEsCambiableEsBonificable.Key = Nothing
        Me.chbIncluirEsCambiableEsBonificable.LabelAsoc = Nothing
        Me.chbIncluirEsCambiableEsBonificable.Location = New System.Drawing.Point(218, 93)
        Me.chbIncluirEsCambiableEsBonificable.Name = "chbIncluirEsCambiableEsBonificable"
        Me.chbIncluirEsCambiableEsBonificable.Size = New System.Drawing.Size(306, 17)
        Me.chbIncluirEsCambiableEsBonificable.TabIndex = 6
        Me.chbIncluirEsCambiableEsBonificable.Text = "Incluir EsCambiable y EsBonificable en archivo de producto"
        Me.chbIncluirEsCambiableEsBonificable.UseVisualStyleBackColor = True
        '
        'chbExportarPreciosConIVA
        '
        Me.chbExportarPreciosConIVA.AutoSize = True
        Me.chbExportarPreciosConIVA.BindearPropiedadControl = Nothing
        Me.chbExportarPreciosConIVA.BindearPropiedadEntidad = Nothing
        Me.chbExportarPreciosConIVA.ForeColorFocus = System.Drawing.Color.Red
        Me.chbExportarPreciosConIVA.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbExportarPreciosConIVA.IsPK = False
        Me.chbExportarPreciosConIVA.IsRequired = False
        Me.chbExportarPreciosConIVA.Key = Nothing
        Me.chbExportarPreciosConIVA.LabelAsoc = Nothing
        Me.chbExportarPreciosConIVA.Location = New System.Drawing.Point(218, 70)
        Me.chbExportarPreciosConIVA.Name = "chbExportarPreciosConIVA"
        Me.chbExportarPreciosConIVA.Size = New System.Drawing.Size(298, 17)
        Me.chbExportarPreciosConIVA.TabIndex = 6
        Me.chbExportarPreciosConIVA.Text = "Generar Archivos: Exportar Precios de Productos con IVA"
        Me.chbExportarPreciosConIVA.UseVisualStyleBackColor = True
        '
        'tbpAplicacionMovil
        '
        Me.tbpAplicacionMovil.Controls.Add(Me.grpEnviaMail)
        Me.tbpAplicacionMovil.Controls.Add(Me.chbOcultarResumenPromedio)
        Me.tbpAplicacionMovil.Controls.Add(Me.chbOcultarVentanasMail)
        Me.tbpAplicacionMovil.Controls.Add(Me.chbUsarFechaExportacion)
        Me.tbpAplicacionMovil.Controls.Add(Me.chbSolicitaCierrePedidos)
        Me.tbpAplicacionMovil.Controls.Add(Me.cmbOrdenarProductos)
        Me.tbpAplicacionMovil.Controls.Add(Me.lblOrdenarProductos)
        Me.tbpAplicacionMovil.Controls.Add(Me.cmbBusquedaClientes)
        Me.tbpAplicacionMovil.Controls.Add(Me.lblBusquedaClientes)
        Me.tbpAplicacionMovil.Controls.Add(Me.txtCorreoMovil3)
        Me.tbpAplicacionMovil.Controls.Add(Me.lblCorreoMovil3)
        Me.tbpAplicacionMovil.Controls.Add(Me.txtCorreoMovil2)
        Me.tbpAplicacionMovil.Controls.Add(Me.lblCorreoMovil2)
        Me.tbpAplicacionMovil.Controls.Add(Me.txtCorreoMovil1)
        Me.tbpAplicacionMovil.Controls.Add(Me.lblCorreoMovil1)
        Me.tbpAplicacionMovil.Location = New System.Drawing.Point(4, 25)
        Me.tbpAplicacionMovil.Name = "tbpAplicacionMovil"
        Me.tbpAplicacionMovil.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpAplicacionMovil.Size = New System.Drawing.Size(775, 400)
        Me.tbpAplicacionMovil.TabIndex = 10
        Me.tbpAplicacionMovil.Text = "Aplicación Móvil"
        Me.tbpAplicacionMovil.UseVisualStyleBackColor = True
        '
        'grpEnviaMail
        '
        Me.grpEnviaMail.Controls.Add(Me.chbEnviaMailCliente)
        Me.grpEnviaMail.Controls.Add(Me.chbEnviaMailEmpresa)
        Me.grpEnviaMail.Location = New System.Drawing.Point(436, 161)
        Me.grpEnviaMail.Name = "grpEnviaMail"
        Me.grpEnviaMail.Size = New System.Drawing.Size(175, 72)
        Me.grpEnviaMail.TabIndex = 14
        Me.grpEnviaMail.TabStop = False
        Me.grpEnviaMail.Text = "Al finalizar pedido"
        '
        'chbEnviaMailCliente
        '
        Me.chbEnviaMailCliente.AutoSize = True
        Me.chbEnviaMailCliente.BindearPropiedadControl = Nothing
        Me.chbEnviaMailCliente.BindearPropiedadEntidad = Nothing
        Me.chbEnviaMailCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEnviaMailCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEnviaMailCliente.IsPK = False
        Me.chbEnviaMailCliente.IsRequired = False
        Me.chbEnviaMailCliente.Key = Nothing
        Me.chbEnviaMailCliente.LabelAsoc = Nothing
        Me.chbEnviaMailCliente.Location = New System.Drawing.Point(23, 19)
        Me.chbEnviaMailCliente.Name = "chbEnviaMailCliente"
        Me.chbEnviaMailCliente.Size = New System.Drawing.Size(121, 17)
        Me.chbEnviaMailCliente.TabIndex = 0
        Me.chbEnviaMailCliente.Tag = ""
        Me.chbEnviaMailCliente.Text = "Enviar mail a Cliente"
        Me.chbEnviaMailCliente.UseVisualStyleBackColor = True
        '
        'chbEnviaMailEmpresa
        '
        Me.chbEnviaMailEmpresa.AutoSize = True
        Me.chbEnviaMailEmpresa.BindearPropiedadControl = Nothing
        Me.chbEnviaMailEmpresa.BindearPropiedadEntidad = Nothing
        Me.chbEnviaMailEmpresa.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEnviaMailEmpresa.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEnviaMailEmpresa.IsPK = False
        Me.chbEnviaMailEmpresa.IsRequired = False
        Me.chbEnviaMailEmpresa.Key = Nothing
        Me.chbEnviaMailEmpresa.LabelAsoc = Nothing
        Me.chbEnviaMailEmpresa.Location = New System.Drawing.Point(23, 44)
        Me.chbEnviaMailEmpresa.Name = "chbEnviaMailEmpresa"
        Me.chbEnviaMailEmpresa.Size = New System.Drawing.Size(130, 17)
        Me.chbEnviaMailEmpresa.TabIndex = 1
        Me.chbEnviaMailEmpresa.Tag = ""
        Me.chbEnviaMailEmpresa.Text = "Enviar mail a Empresa"
        Me.chbEnviaMailEmpresa.UseVisualStyleBackColor = True
        '
        'chbOcultarResumenPromedio
        '
        Me.chbOcultarResumenPromedio.AutoSize = True
        Me.chbOcultarResumenPromedio.BindearPropiedadControl = Nothing
        Me.chbOcultarResumenPromedio.BindearPropiedadEntidad = Nothing
        Me.chbOcultarResumenPromedio.ForeColorFocus = System.Drawing.Color.Red
        Me.chbOcultarResumenPromedio.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbOcultarResumenPromedio.IsPK = False
        Me.chbOcultarResumenPromedio.IsRequired = False
        Me.chbOcultarResumenPromedio.Key = Nothing
        Me.chbOcultarResumenPromedio.LabelAsoc = Nothing
        Me.chbOcultarResumenPromedio.Location = New System.Drawing.Point(126, 238)
        Me.chbOcultarResumenPromedio.Name = "chbOcultarResumenPromedio"
        Me.chbOcultarResumenPromedio.Size = New System.Drawing.Size(224, 17)
        Me.chbOcultarResumenPromedio.TabIndex = 13
        Me.chbOcultarResumenPromedio.Tag = ""
        Me.chbOcultarResumenPromedio.Text = "Ocultar Resúmenes de venta y Promedios"
        Me.chbOcultarResumenPromedio.UseVisualStyleBackColor = True
        '
        'chbOcultarVentanasMail
        '
        Me.chbOcultarVentanasMail.AutoSize = True
        Me.chbOcultarVentanasMail.BindearPropiedadControl = Nothing
        Me.chbOcultarVentanasMail.BindearPropiedadEntidad = Nothing
        Me.chbOcultarVentanasMail.ForeColorFocus = System.Drawing.Color.Red
        Me.chbOcultarVentanasMail.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbOcultarVentanasMail.IsPK = False
        Me.chbOcultarVentanasMail.IsRequired = False
        Me.chbOcultarVentanasMail.Key = Nothing
        Me.chbOcultarVentanasMail.LabelAsoc = Nothing
        Me.chbOcultarVentanasMail.Location = New System.Drawing.Point(126, 213)
        Me.chbOcultarVentanasMail.Name = "chbOcultarVentanasMail"
        Me.chbOcultarVentanasMail.Size = New System.Drawing.Size(168, 17)
        Me.chbOcultarVentanasMail.TabIndex = 12
        Me.chbOcultarVentanasMail.Tag = ""
        Me.chbOcultarVentanasMail.Text = "Ocultar ""Ventanas por E-Mail"""
        Me.chbOcultarVentanasMail.UseVisualStyleBackColor = True
        '
        'chbUsarFechaExportacion
        '
        Me.chbUsarFechaExportacion.AutoSize = True
        Me.chbUsarFechaExportacion.BindearPropiedadControl = Nothing
        Me.chbUsarFechaExportacion.BindearPropiedadEntidad = Nothing
        Me.chbUsarFechaExportacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbUsarFechaExportacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbUsarFechaExportacion.IsPK = False
        Me.chbUsarFechaExportacion.IsRequired = False
        Me.chbUsarFechaExportacion.Key = Nothing
        Me.chbUsarFechaExportacion.LabelAsoc = Nothing
        Me.chbUsarFechaExportacion.Location = New System.Drawing.Point(126, 187)
        Me.chbUsarFechaExportacion.Name = "chbUsarFechaExportacion"
        Me.chbUsarFechaExportacion.Size = New System.Drawing.Size(155, 17)
        Me.chbUsarFechaExportacion.TabIndex = 11
        Me.chbUsarFechaExportacion.Tag = ""
        Me.chbUsarFechaExportacion.Text = "Usar Fecha de Exportación"
        Me.chbUsarFechaExportacion.UseVisualStyleBackColor = True
        '
        'chbSolicitaCierrePedidos
        '
        Me.chbSolicitaCierrePedidos.AutoSize = True
        Me.chbSolicitaCierrePedidos.BindearPropiedadControl = Nothing
        Me.chbSolicitaCierrePedidos.BindearPropiedadEntidad = Nothing
        Me.chbSolicitaCierrePedidos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSolicitaCierrePedidos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSolicitaCierrePedidos.IsPK = False
        Me.chbSolicitaCierrePedidos.IsRequired = False
        Me.chbSolicitaCierrePedidos.Key = Nothing
        Me.chbSolicitaCierrePedidos.LabelAsoc = Nothing
        Me.chbSolicitaCierrePedidos.Location = New System.Drawing.Point(126, 161)
        Me.chbSolicitaCierrePedidos.Name = "chbSolicitaCierrePedidos"
        Me.chbSolicitaCierrePedidos.Size = New System.Drawing.Size(146, 17)
        Me.chbSolicitaCierrePedidos.TabIndex = 10
        Me.chbSolicitaCierrePedidos.Tag = ""
        Me.chbSolicitaCierrePedidos.Text = "Solicita Cierre de Pedidos"
        Me.chbSolicitaCierrePedidos.UseVisualStyleBackColor = True
        '
        'cmbOrdenarProductos
        '
        Me.cmbOrdenarProductos.BindearPropiedadControl = ""
        Me.cmbOrdenarProductos.BindearPropiedadEntidad = ""
        Me.cmbOrdenarProductos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrdenarProductos.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbOrdenarProductos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbOrdenarProductos.FormattingEnabled = True
        Me.cmbOrdenarProductos.IsPK = False
        Me.cmbOrdenarProductos.IsRequired = True
        Me.cmbOrdenarProductos.Key = Nothing
        Me.cmbOrdenarProductos.LabelAsoc = Me.lblOrdenarProductos
        Me.cmbOrdenarProductos.Location = New System.Drawing.Point(126, 125)
        Me.cmbOrdenarProductos.Name = "cmbOrdenarProductos"
        Me.cmbOrdenarProductos.Size = New System.Drawing.Size(189, 21)
        Me.cmbOrdenarProductos.TabIndex = 9
        '
        'lblOrdenarProductos
        '
        Me.lblOrdenarProductos.AutoSize = True
        Me.lblOrdenarProductos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblOrdenarProductos.Location = New System.Drawing.Point(10, 129)
        Me.lblOrdenarProductos.Name = "lblOrdenarProductos"
        Me.lblOrdenarProductos.Size = New System.Drawing.Size(96, 13)
        Me.lblOrdenarProductos.TabIndex = 8
        Me.lblOrdenarProductos.Text = "Ordenar Productos"
        '
        'cmbBusquedaClientes
        '
        Me.cmbBusquedaClientes.BindearPropiedadControl = ""
        Me.cmbBusquedaClientes.BindearPropiedadEntidad = ""
        Me.cmbBusquedaClientes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBusquedaClientes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbBusquedaClientes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbBusquedaClientes.FormattingEnabled = True
        Me.cmbBusquedaClientes.IsPK = False
        Me.cmbBusquedaClientes.IsRequired = True
        Me.cmbBusquedaClientes.Key = Nothing
        Me.cmbBusquedaClientes.LabelAsoc = Me.lblBusquedaClientes
        Me.cmbBusquedaClientes.Location = New System.Drawing.Point(126, 97)
        Me.cmbBusquedaClientes.Name = "cmbBusquedaClientes"
        Me.cmbBusquedaClientes.Size = New System.Drawing.Size(189, 21)
        Me.cmbBusquedaClientes.TabIndex = 7
        '
        'lblBusquedaClientes
        '
        Me.lblBusquedaClientes.AutoSize = True
        Me.lblBusquedaClientes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblBusquedaClientes.Location = New System.Drawing.Point(10, 101)
        Me.lblBusquedaClientes.Name = "lblBusquedaClientes"
        Me.lblBusquedaClientes.Size = New System.Drawing.Size(110, 13)
        Me.lblBusquedaClientes.TabIndex = 6
        Me.lblBusquedaClientes.Text = "Busqueda de Clientes"
        '
        'txtCorreoMovil3
        '
        Me.txtCorreoMovil3.BindearPropiedadControl = ""
        Me.txtCorreoMovil3.BindearPropiedadEntidad = ""
        Me.txtCorreoMovil3.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCorreoMovil3.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCorreoMovil3.Formato = ""
        Me.txtCorreoMovil3.IsDecimal = False
        Me.txtCorreoMovil3.IsNumber = False
        Me.txtCorreoMovil3.IsPK = False
        Me.txtCorreoMovil3.IsRequired = False
        Me.txtCorreoMovil3.Key = ""
        Me.txtCorreoMovil3.LabelAsoc = Me.lblCorreoMovil3
        Me.txtCorreoMovil3.Location = New System.Drawing.Point(126, 71)
        Me.txtCorreoMovil3.MaxLength = 100
        Me.txtCorreoMovil3.Name = "txtCorreoMovil3"
        Me.txtCorreoMovil3.Size = New System.Drawing.Size(291, 20)
        Me.txtCorreoMovil3.TabIndex = 5
        '
        'lblCorreoMovil3
        '
        Me.lblCorreoMovil3.AutoSize = True
        Me.lblCorreoMovil3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCorreoMovil3.Location = New System.Drawing.Point(10, 75)
        Me.lblCorreoMovil3.Name = "lblCorreoMovil3"
        Me.lblCorreoMovil3.Size = New System.Drawing.Size(103, 13)
        Me.lblCorreoMovil3.TabIndex = 4
        Me.lblCorreoMovil3.Text = "Correo Electronico 3"
        '
        'txtCorreoMovil2
        '
        Me.txtCorreoMovil2.BindearPropiedadControl = ""
        Me.txtCorreoMovil2.BindearPropiedadEntidad = ""
        Me.txtCorreoMovil2.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCorreoMovil2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCorreoMovil2.Formato = ""
        Me.txtCorreoMovil2.IsDecimal = False
        Me.txtCorreoMovil2.IsNumber = False
        Me.txtCorreoMovil2.IsPK = False
        Me.txtCorreoMovil2.IsRequired = False
        Me.txtCorreoMovil2.Key = ""
        Me.txtCorreoMovil2.LabelAsoc = Me.lblCorreoMovil2
        Me.txtCorreoMovil2.Location = New System.Drawing.Point(126, 45)
        Me.txtCorreoMovil2.MaxLength = 100
        Me.txtCorreoMovil2.Name = "txtCorreoMovil2"
        Me.txtCorreoMovil2.Size = New System.Drawing.Size(291, 20)
        Me.txtCorreoMovil2.TabIndex = 3
        '
        'lblCorreoMovil2
        '
        Me.lblCorreoMovil2.AutoSize = True
        Me.lblCorreoMovil2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCorreoMovil2.Location = New System.Drawing.Point(10, 49)
        Me.lblCorreoMovil2.Name = "lblCorreoMovil2"
        Me.lblCorreoMovil2.Size = New System.Drawing.Size(103, 13)
        Me.lblCorreoMovil2.TabIndex = 2
        Me.lblCorreoMovil2.Text = "Correo Electronico 2"
        '
        'txtCorreoMovil1
        '
        Me.txtCorreoMovil1.BindearPropiedadControl = ""
        Me.txtCorreoMovil1.BindearPropiedadEntidad = ""
        Me.txtCorreoMovil1.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCorreoMovil1.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCorreoMovil1.Formato = ""
        Me.txtCorreoMovil1.IsDecimal = False
        Me.txtCorreoMovil1.IsNumber = False
        Me.txtCorreoMovil1.IsPK = False
        Me.txtCorreoMovil1.IsRequired = False
        Me.txtCorreoMovil1.Key = ""
        Me.txtCorreoMovil1.LabelAsoc = Me.lblCorreoMovil1
        Me.txtCorreoMovil1.Location = New System.Drawing.Point(126, 19)
        Me.txtCorreoMovil1.MaxLength = 100
        Me.txtCorreoMovil1.Name = "txtCorreoMovil1"
        Me.txtCorreoMovil1.Size = New System.Drawing.Size(291, 20)
        Me.txtCorreoMovil1.TabIndex = 1
        '
        'lblCorreoMovil1
        '
        Me.lblCorreoMovil1.AutoSize = True
        Me.lblCorreoMovil1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCorreoMovil1.Location = New System.Drawing.Point(10, 23)
        Me.lblCorreoMovil1.Name = "lblCorreoMovil1"
        Me.lblCorreoMovil1.Size = New System.Drawing.Size(103, 13)
        Me.lblCorreoMovil1.TabIndex = 0
        Me.lblCorreoMovil1.Text = "Correo Electronico 1"
        '
        'tspFacturacion
        '
        Me.tspFacturacion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbGrabar, Me.tsbSalir})
        Me.tspFacturacion.Location = New System.Drawing.Point(0, 0)
        Me.tspFacturacion.Name = "tspFacturacion"
        Me.tspFacturacion.Size = New System.Drawing.Size(783, 25)
        Me.tspFacturacion.TabIndex = 1
        Me.tspFacturacion.Text = "ToolStrip1"
        '
        'tsbGrabar
        '
        Me.tsbGrabar.Image = CType(resources.GetObject("tsbGrabar.Image"), System.Drawing.Image)
        Me.tsbGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGrabar.Name = "tsbGrabar"
        Me.tsbGrabar.Size = New System.Drawing.Size(85, 22)
        Me.tsbGrabar.Text = "&Grabar (F4)"
        Me.tsbGrabar.ToolTipText = "Imprimir y Grabar (F4)"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = CType(resources.GetObject("tsbSalir.Image"), System.Drawing.Image)
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(59, 22)
        Me.tsbSalir.Text = "&Cerrar"
        '
        'grpRegistracionPagos
        '
        Me.grpRegistracionPagos.Controls.Add(Me.cmbRegistracionPagosTipoMovimiento)
        Me.grpRegistracionPagos.Controls.Add(Me.lblRegistracionPagosTipoMovimiento)
        Me.grpRegistracionPagos.Location = New System.Drawing.Point(27, 329)
        Me.grpRegistracionPagos.Name = "grpRegistracionPagos"
        Me.grpRegistracionPagos.Size = New System.Drawing.Size(702, 43)
        Me.grpRegistracionPagos.TabIndex = 15
        Me.grpRegistracionPagos.TabStop = False
        Me.grpRegistracionPagos.Text = "Registración de Pagos contra Entrega"
        '
        'lblRegistracionPagosTipoMovimiento
        '
        Me.lblRegistracionPagosTipoMovimiento.AutoSize = True
        Me.lblRegistracionPagosTipoMovimiento.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRegistracionPagosTipoMovimiento.Location = New System.Drawing.Point(41, 20)
        Me.lblRegistracionPagosTipoMovimiento.Name = "lblRegistracionPagosTipoMovimiento"
        Me.lblRegistracionPagosTipoMovimiento.Size = New System.Drawing.Size(161, 13)
        Me.lblRegistracionPagosTipoMovimiento.TabIndex = 3
        Me.lblRegistracionPagosTipoMovimiento.Text = "Tipo de movimiento para Cambio"
        '
        'cmbRegistracionPagosTipoMovimiento
        '
        Me.cmbRegistracionPagosTipoMovimiento.BindearPropiedadControl = Nothing
        Me.cmbRegistracionPagosTipoMovimiento.BindearPropiedadEntidad = Nothing
        Me.cmbRegistracionPagosTipoMovimiento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRegistracionPagosTipoMovimiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRegistracionPagosTipoMovimiento.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbRegistracionPagosTipoMovimiento.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbRegistracionPagosTipoMovimiento.FormattingEnabled = True
        Me.cmbRegistracionPagosTipoMovimiento.IsPK = False
        Me.cmbRegistracionPagosTipoMovimiento.IsRequired = False
        Me.cmbRegistracionPagosTipoMovimiento.Key = Nothing
        Me.cmbRegistracionPagosTipoMovimiento.LabelAsoc = Me.lblRegistracionPagosTipoMovimiento
        Me.cmbRegistracionPagosTipoMovimiento.Location = New System.Drawing.Point(218, 17)
        Me.cmbRegistracionPagosTipoMovimiento.Name = "cmbRegistracionPagosTipoMovimiento"
        Me.cmbRegistracionPagosTipoMovimiento.Size = New System.Drawing.Size(122, 21)
        Me.cmbRegistracionPagosTipoMovimiento.TabIndex = 4
        Me.cmbRegistracionPagosTipoMovimiento.Tag = ""
        '
        'ParametrosAplicacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 457)
        Me.Controls.Add(Me.tspFacturacion)
        Me.Controls.Add(Me.tbcParametros)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ParametrosAplicacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parametros Adicionales"
        Me.tbcParametros.ResumeLayout(False)
        Me.tbpLogistica.ResumeLayout(False)
        Me.ConsolidadoCarga.ResumeLayout(False)
        Me.ConsolidadoCarga.PerformLayout()
        Me.grpOrganizarEntrega.ResumeLayout(False)
        Me.grpOrganizarEntrega.PerformLayout()
        Me.grpPreventa.ResumeLayout(False)
        Me.grpPreventa.PerformLayout()
        Me.grpGenerarArchivos.ResumeLayout(False)
        Me.grpGenerarArchivos.PerformLayout()
        Me.tbpAplicacionMovil.ResumeLayout(False)
        Me.tbpAplicacionMovil.PerformLayout()
        Me.grpEnviaMail.ResumeLayout(False)
        Me.grpEnviaMail.PerformLayout()
        Me.tspFacturacion.ResumeLayout(False)
        Me.tspFacturacion.PerformLayout()
        Me.grpRegistracionPagos.ResumeLayout(False)
        Me.grpRegistracionPagos.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents tbcParametros As System.Windows.Forms.TabControl
    Friend WithEvents tspFacturacion As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbpLogistica As System.Windows.Forms.TabPage
    Friend WithEvents lblFormasPagoOrgEntregas As Brivitia.Controles.Label
    Friend WithEvents cboFormasPagoOrgEntregas As Brivitia.Controles.ComboBox
    Friend WithEvents cmdDestinoArchivosParaMovilesExaminar As System.Windows.Forms.Button
    Friend WithEvents lblDestinoArchivosParaMoviles As Brivitia.Controles.Label
    Friend WithEvents txtDestinoArchivosParaMoviles As Brivitia.Controles.TextBox
    Friend WithEvents chbConsolidadoCargaOrdenIdProducto As Brivitia.Controles.CheckBox
    Friend WithEvents chbExportarPreciosConIVA As Brivitia.Controles.CheckBox
    Friend WithEvents chbOrganizarEntregaFiltraFechaEnvio As Brivitia.Controles.CheckBox
    Friend WithEvents lblFormatoExportacion As Brivitia.Controles.Label
    Friend WithEvents cmbFormatoExportacion As Brivitia.Controles.ComboBox
    Friend WithEvents chbPreventaV2ImportaDescuentos As Brivitia.Controles.CheckBox
    Friend WithEvents tbpAplicacionMovil As TabPage
    Friend WithEvents lblBusquedaClientes As Controles.Label
    Friend WithEvents txtCorreoMovil3 As Controles.TextBox
    Friend WithEvents lblCorreoMovil3 As Controles.Label
    Friend WithEvents txtCorreoMovil2 As Controles.TextBox
    Friend WithEvents lblCorreoMovil2 As Controles.Label
    Friend WithEvents txtCorreoMovil1 As Controles.TextBox
    Friend WithEvents lblCorreoMovil1 As Controles.Label
    Friend WithEvents cmbBusquedaClientes As Controles.ComboBox
    Friend WithEvents chbOcultarVentanasMail As Controles.CheckBox
    Friend WithEvents chbUsarFechaExportacion As Controles.CheckBox
    Friend WithEvents chbSolicitaCierrePedidos As Controles.CheckBox
    Friend WithEvents cmbOrdenarProductos As Controles.ComboBox
    Friend WithEvents lblOrdenarProductos As Controles.Label
    Friend WithEvents chbEnviaMailEmpresa As Controles.CheckBox
    Friend WithEvents chbEnviaMailCliente As Controles.CheckBox
    Friend WithEvents grpEnviaMail As System.Windows.Forms.GroupBox
    Friend WithEvents chbOcultarResumenPromedio As Controles.CheckBox
    Friend WithEvents chbPreventaV2RespetaListaPreciosCliente As Controles.CheckBox
    Friend WithEvents ConsolidadoCarga As System.Windows.Forms.GroupBox
    Friend WithEvents grpOrganizarEntrega As System.Windows.Forms.GroupBox
    Friend WithEvents grpPreventa As System.Windows.Forms.GroupBox
    Friend WithEvents grpGenerarArchivos As System.Windows.Forms.GroupBox
    Friend WithEvents chbIncluirEsCambiableEsBonificable As Controles.CheckBox
    Friend WithEvents grpRegistracionPagos As System.Windows.Forms.GroupBox
    Friend WithEvents cmbRegistracionPagosTipoMovimiento As Controles.ComboBox
    Friend WithEvents lblRegistracionPagosTipoMovimiento As Controles.Label
End Class
