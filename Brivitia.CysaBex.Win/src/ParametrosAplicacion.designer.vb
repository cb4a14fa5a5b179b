Partial Class ParametrosAplicacion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.tbcParametros = New System.Windows.Forms.TabControl()
		Me.tbpReservas = New System.Windows.Forms.TabPage()
		Me.grbFacturacionRapidaOfreceCalcularVuelto = New System.Windows.Forms.GroupBox()
		Me.rbtPermitirTimonelCarnetVencido = New System.Windows.Forms.RadioButton()
		Me.rbtNoPermitirTimonelCarnetVencido = New System.Windows.Forms.RadioButton()
		Me.rbtAvisarPermitirTimonelCarnetVencido = New System.Windows.Forms.RadioButton()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.lblTableroDePartidasCantidadBotados = New Brivitia.Controles.Label()
		Me.txtTableroDePartidasCantidadBotados = New Brivitia.Controles.TextBox()
		Me.ucpTableroDePartidasColorPendientes = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.lblTableroDePartidasColorBotadas = New Brivitia.Controles.Label()
		Me.lblTableroDePartidasColorEnProceso = New Brivitia.Controles.Label()
		Me.lblTableroDePartidasColorPendientes = New Brivitia.Controles.Label()
		Me.ucpTableroDePartidasColorEnProceso = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.ucpTableroDePartidasColorBotadas = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.lblBackgroud = New Brivitia.Controles.Label()
		Me.lblForeground = New Brivitia.Controles.Label()
		Me.ucpTableroDePartidasForColorBotadas = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.ucpTableroDePartidasForColorEnProceso = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.ucpTableroDePartidasForColorPendientes = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.lblTableroDePartidasColorTituloNaves = New Brivitia.Controles.Label()
		Me.ucpTableroDePartidasColorTituloNaves = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.ucpTableroDePartidasForColorTituloNaves = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.lblTableroDePartidasColorTituloVentanas = New Brivitia.Controles.Label()
		Me.ucpTableroDePartidasColorTituloVentanas = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.txtTiempoConfirmacionBotado = New Brivitia.Controles.TextBox()
		Me.lblTiempoConfirmacionBotado = New Brivitia.Controles.Label()
		Me.txtReservaCantidadDiasLlegada = New Brivitia.Controles.TextBox()
		Me.lblReservaCantidadDiasLlegada = New Brivitia.Controles.Label()
		Me.txtReservaSaldoMinimoSemaforo = New Brivitia.Controles.TextBox()
		Me.lblReservaSaldoMinimoSemaforo = New Brivitia.Controles.Label()
		Me.txtReservaTiempoSemaforoAmarillo = New Brivitia.Controles.TextBox()
		Me.lblReservaTiempoSemaforoAmarillo = New Brivitia.Controles.Label()
		Me.chbReservaBotadoSoloConIdentificacionCredencial = New Brivitia.Controles.CheckBox()
		Me.chbReservaPermiteTimonelSinCarnet = New Brivitia.Controles.CheckBox()
		Me.txtReservaTiempoAvisoSinRetorno = New Brivitia.Controles.TextBox()
		Me.lblReservaTiempoAvisoSinRetorno = New Brivitia.Controles.Label()
		Me.txtReservaTiempoSumadoAVencida = New Brivitia.Controles.TextBox()
		Me.lblReservaTiempoSumadoAVencida = New Brivitia.Controles.Label()
		Me.txtReservaTiempoEntreSalidas = New Brivitia.Controles.TextBox()
		Me.lblReservaTiempoEntreSalidas = New Brivitia.Controles.Label()
		Me.txtReservaTiempoAntesDeVencer = New Brivitia.Controles.TextBox()
		Me.lblReservaTiempoAntesDeVencer = New Brivitia.Controles.Label()
		Me.tbpReservasImpresion = New System.Windows.Forms.TabPage()
		Me.txtReservasImpresionObservacionesAlPie = New Brivitia.Controles.TextBox()
		Me.lblReservasImpresionObservacionesAlPie = New Brivitia.Controles.Label()
		Me.tbpCargos = New System.Windows.Forms.TabPage()
		Me.chbCtaCteCama = New Brivitia.Controles.CheckBox()
		Me.chbCtaCteEmbarcacion = New Brivitia.Controles.CheckBox()
		Me.GroupBox10 = New System.Windows.Forms.GroupBox()
		Me.txtNumeroEmpresaCredicoop = New Brivitia.Controles.TextBox()
		Me.lblNumeroEmpresaCredicoop = New Brivitia.Controles.Label()
		Me.chbLiquidacionUtilizaGastosOperativos = New Brivitia.Controles.CheckBox()
		Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto = New Brivitia.Controles.CheckBox()
		Me.chbLiquidacionTomaExpensasCategoria = New Brivitia.Controles.CheckBox()
		Me.chbLiquidaAlquilerExpensasSeparado = New Brivitia.Controles.CheckBox()
		Me.lblExpensasRegistraComprasPor = New Brivitia.Controles.Label()
		Me.lblCargosCalcularPor = New Brivitia.Controles.Label()
		Me.txtMailCopiaOcultaFacturaCargos = New Brivitia.Controles.TextBox()
		Me.lblMailCopiaOcultaFacturaCargos = New Brivitia.Controles.Label()
		Me.lblComprobantePagoInversionistas = New Brivitia.Controles.Label()
		Me.GroupBox4 = New System.Windows.Forms.GroupBox()
		Me.txtNumeroComercioMaster = New Brivitia.Controles.TextBox()
		Me.lblComercioMaster = New Brivitia.Controles.Label()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox()
		Me.txtNumeroEstablecimentoVisa = New Brivitia.Controles.TextBox()
		Me.lblEstablecimientoVisa = New Brivitia.Controles.Label()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.txtNumeroEmpresaBanelco = New Brivitia.Controles.TextBox()
		Me.lblNumeroEmpresaBanelco = New Brivitia.Controles.Label()
		Me.grbPagoAInversionistas = New System.Windows.Forms.GroupBox()
		Me.txtSucursalBancoPagoAInversionistas = New Brivitia.Controles.TextBox()
		Me.lblSucursalBancoPagoAInversionistas = New Brivitia.Controles.Label()
		Me.txtIdentificacionFirmanteMacro = New Brivitia.Controles.TextBox()
		Me.lblIdentificacionFirmandoMacro = New Brivitia.Controles.Label()
		Me.txtCuentaPagoaInversionistas = New Brivitia.Controles.TextBox()
		Me.lblCuentaPagoaInversionistas = New Brivitia.Controles.Label()
		Me.txtDiasExencionExpensas = New Brivitia.Controles.TextBox()
		Me.lblDiaDeCorteExpensas = New Brivitia.Controles.Label()
		Me.txtDiaDeCorteExpensas = New Brivitia.Controles.TextBox()
		Me.lblDiasExencionExpensas = New Brivitia.Controles.Label()
		Me.txtValorExpensasDeAccionInversionista = New Brivitia.Controles.TextBox()
		Me.lblValorExpensasDeAccionInversionista = New Brivitia.Controles.Label()
		Me.cmbCargosCalcularPor = New Brivitia.Controles.ComboBox()
		Me.cmbExpensasRegistraComprasPor = New Brivitia.Controles.ComboBox()
		Me.cmbTiposComprobantesRec = New Brivitia.Controles.ComboBox()
		Me.tbpCargosConceptos = New System.Windows.Forms.TabPage()
		Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
		Me.chbGastosAdministrativosCero = New Brivitia.Controles.CheckBox()
		Me.GroupBox5 = New System.Windows.Forms.GroupBox()
		Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
		Me.lblCargosConceptoExpensasImporteExpensas = New Brivitia.Controles.Label()
		Me.lblCargosConceptoExpensasImporteExpensasAdicionalEslora = New Brivitia.Controles.Label()
		Me.lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal = New Brivitia.Controles.Label()
		Me.lblCargosConceptoExpensasImporteGastosAdminnistrativos = New Brivitia.Controles.Label()
		Me.lblCargosConceptoExpensasImporteServicios = New Brivitia.Controles.Label()
		Me.txtCargosConceptoExpensasImporteExpensasAdicionalEslora = New Brivitia.Controles.TextBox()
		Me.txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal = New Brivitia.Controles.TextBox()
		Me.txtCargosConceptoExpensasImporteGastosAdminnistrativos = New Brivitia.Controles.TextBox()
		Me.txtCargosConceptoExpensasImporteServicios = New Brivitia.Controles.TextBox()
		Me.lblCargosConceptoExpensasTipoComprobante = New Brivitia.Controles.Label()
		Me.cmbCargosConceptoExpensasTiposComprobantes = New Brivitia.Controles.ComboBox()
		Me.txtCargosConceptoExpensasImporteExpensas = New Brivitia.Controles.TextBox()
		Me.lblFechaFacturaExpensas = New Brivitia.Controles.Label()
		Me.cmbFechaFacturaExpensas = New Brivitia.Controles.ComboBox()
		Me.lblPeriodoFacturaExpensas = New Brivitia.Controles.Label()
		Me.cmbPeriodoFacturaExpensas = New Brivitia.Controles.ComboBox()
		Me.lblFormaPagoExpensas = New Brivitia.Controles.Label()
		Me.cmbFormaPagoExpensas = New Brivitia.Controles.ComboBox()
		Me.GroupBox6 = New System.Windows.Forms.GroupBox()
		Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
		Me.lblCargosConceptoAlquileresImporteAlquiler = New Brivitia.Controles.Label()
		Me.lblCargosConceptoAlquileresImporteExpensasAdicionalEslora = New Brivitia.Controles.Label()
		Me.lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal = New Brivitia.Controles.Label()
		Me.txtCargosConceptoAlquileresImporteAlquiler = New Brivitia.Controles.TextBox()
		Me.txtCargosConceptoAlquileresImporteExpensasAdicionalEslora = New Brivitia.Controles.TextBox()
		Me.txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal = New Brivitia.Controles.TextBox()
		Me.lblCargosConceptoAlquileresTipoComprobante = New Brivitia.Controles.Label()
		Me.cmbCargosConceptoAlquileresTiposComprobantes = New Brivitia.Controles.ComboBox()
		Me.lblFechaFacturaAlquileres = New Brivitia.Controles.Label()
		Me.cmbFechaFacturaAlquileres = New Brivitia.Controles.ComboBox()
		Me.lblPeriodoFacturaAlquileres = New Brivitia.Controles.Label()
		Me.cmbPeriodoFacturaAlquileres = New Brivitia.Controles.ComboBox()
		Me.lblFormaPagoAlquileres = New Brivitia.Controles.Label()
		Me.cmbFormaPagoAlquileres = New Brivitia.Controles.ComboBox()
		Me.GroupBox8 = New System.Windows.Forms.GroupBox()
		Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
		Me.lblCargosConceptoLiquido = New Brivitia.Controles.Label()
		Me.txtCargosConceptoLiquido = New Brivitia.Controles.TextBox()
		Me.lblCargosConceptoLiquidoTiposComprobantes = New Brivitia.Controles.Label()
		Me.cmbCargosConceptoLiquidoTiposComprobantes = New Brivitia.Controles.ComboBox()
		Me.lblFechaFacturaLiquido = New Brivitia.Controles.Label()
		Me.cmbFechaFacturaLiquido = New Brivitia.Controles.ComboBox()
		Me.lblPeriodoFacturaLiquido = New Brivitia.Controles.Label()
		Me.cmbPeriodoFacturaLiquido = New Brivitia.Controles.ComboBox()
		Me.GroupBox9 = New System.Windows.Forms.GroupBox()
		Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
		Me.lblFormaPagoInversionistas = New Brivitia.Controles.Label()
		Me.cmbFormaPagoInversionistas = New Brivitia.Controles.ComboBox()
		Me.lblCargosConceptoInversionistasTipoComprobante = New Brivitia.Controles.Label()
		Me.cmbCargosConceptoInversionistasTiposComprobantes = New Brivitia.Controles.ComboBox()
		Me.chbMuestraEmbarcacionEnfactura = New Brivitia.Controles.CheckBox()
		Me.tbpArchivos = New System.Windows.Forms.TabPage()
		Me.chbAltaRecepcionUnPaso = New Brivitia.Controles.CheckBox()
		Me.chbClienteControlaDNIyCategoria = New Brivitia.Controles.CheckBox()
		Me.grpDiasAlertaVto = New System.Windows.Forms.GroupBox()
		Me.txtDiasAlertaVencimientoMatriculaTramite = New Brivitia.Controles.TextBox()
		Me.lblDiasAlertaVencimientoMatriculaTramite = New Brivitia.Controles.Label()
		Me.txtDiasAlertaVencimientoElementosSeguridad = New Brivitia.Controles.TextBox()
		Me.lblDiasAlertaVencimientoElementosSeguridad = New Brivitia.Controles.Label()
		Me.Label9 = New Brivitia.Controles.Label()
		Me.txtDiasAlertaVencimientoCarnetTimonel = New Brivitia.Controles.TextBox()
		Me.lblDiasAlertaVencimientoCarnetTimonel = New Brivitia.Controles.Label()
		Me.Label7 = New Brivitia.Controles.Label()
		Me.Label5 = New Brivitia.Controles.Label()
		Me.GroupBox7 = New System.Windows.Forms.GroupBox()
		Me.txtCamasClienteParaSinPosesion = New Brivitia.Controles.TextBox()
		Me.lblCamasClienteParaSinPosesion = New Brivitia.Controles.Label()
		Me.chbPermiteCambiarEstadoCama = New Brivitia.Controles.CheckBox()
		Me.txtCodigoPostalClienteDefecto = New Brivitia.Controles.TextBox()
		Me.lblCodigoPostalClienteDefecto = New Brivitia.Controles.Label()
		Me.Label6 = New Brivitia.Controles.Label()
		Me.Label4 = New Brivitia.Controles.Label()
		Me.txtFotoGuardadoAlto = New Brivitia.Controles.TextBox()
		Me.lblResolucionGuardadoFoto = New Brivitia.Controles.Label()
		Me.txtFotoGuardadoAncho = New Brivitia.Controles.TextBox()
		Me.Label1 = New Brivitia.Controles.Label()
		Me.txtPorcentajeCalidadFoto = New Brivitia.Controles.TextBox()
		Me.lblPorcentajeCalidadFoto = New Brivitia.Controles.Label()
		Me.Label3 = New Brivitia.Controles.Label()
		Me.txtMaximoTamanioFoto = New Brivitia.Controles.TextBox()
		Me.lblMaximoTamanioFoto = New Brivitia.Controles.Label()
		Me.chbEmbarcacionAlMenosUnTitular = New Brivitia.Controles.CheckBox()
		Me.chbTraeDatosCuandoIngresa = New Brivitia.Controles.CheckBox()
		Me.tbpFechas = New System.Windows.Forms.TabPage()
		Me.chbControlaVtoPoliza = New Brivitia.Controles.CheckBox()
		Me.chbControlaVtoMatricula = New Brivitia.Controles.CheckBox()
		Me.chbControlaVtoMatET = New Brivitia.Controles.CheckBox()
		Me.chbControlaVtoCarnet = New Brivitia.Controles.CheckBox()
		Me.chbControlaVtoElemSeg = New Brivitia.Controles.CheckBox()
		Me.tbpTurnos = New System.Windows.Forms.TabPage()
		Me.txtTipoTurnosParaRecepcion = New Brivitia.Controles.TextBox()
		Me.Label8 = New Brivitia.Controles.Label()
		Me.txtTipoTurnosParaSalida = New Brivitia.Controles.TextBox()
		Me.Label2 = New Brivitia.Controles.Label()
		Me.tsbRetiros = New System.Windows.Forms.TabPage()
		Me.lblRetiro = New Brivitia.Controles.Label()
		Me.cmbRetiro = New Brivitia.Controles.ComboBox()
		Me.lblRetiroControlaDeudaCliente = New Brivitia.Controles.Label()
		Me.cmbRetiroControlaDeudaCliente = New Brivitia.Controles.ComboBox()
		Me.tspFacturacion = New System.Windows.Forms.ToolStrip()
		Me.tsbGrabar = New System.Windows.Forms.ToolStripButton()
		Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
		Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog()
		Me.tbpSincroOdoo = New System.Windows.Forms.TabPage()
		Me.txtCysabexSincroOdooToken = New Brivitia.Controles.TextBox()
		Me.lblCysabexSincroOdooToken = New Brivitia.Controles.Label()
		Me.lblCysabexSincroOdooURLBase = New Brivitia.Controles.Label()
		Me.txtCysabexSincroOdooURLBase = New Brivitia.Controles.TextBox()
		Me.tbcParametros.SuspendLayout()
		Me.tbpReservas.SuspendLayout()
		Me.grbFacturacionRapidaOfreceCalcularVuelto.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.TableLayoutPanel1.SuspendLayout()
		CType(Me.ucpTableroDePartidasColorPendientes, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ucpTableroDePartidasColorEnProceso, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ucpTableroDePartidasColorBotadas, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ucpTableroDePartidasForColorBotadas, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ucpTableroDePartidasForColorEnProceso, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ucpTableroDePartidasForColorPendientes, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ucpTableroDePartidasColorTituloNaves, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ucpTableroDePartidasForColorTituloNaves, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ucpTableroDePartidasColorTituloVentanas, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tbpReservasImpresion.SuspendLayout()
		Me.tbpCargos.SuspendLayout()
		Me.GroupBox10.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.grbPagoAInversionistas.SuspendLayout()
		Me.tbpCargosConceptos.SuspendLayout()
		Me.TableLayoutPanel2.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.TableLayoutPanel3.SuspendLayout()
		Me.GroupBox6.SuspendLayout()
		Me.TableLayoutPanel4.SuspendLayout()
		Me.GroupBox8.SuspendLayout()
		Me.TableLayoutPanel5.SuspendLayout()
		Me.GroupBox9.SuspendLayout()
		Me.TableLayoutPanel6.SuspendLayout()
		Me.tbpArchivos.SuspendLayout()
		Me.grpDiasAlertaVto.SuspendLayout()
		Me.GroupBox7.SuspendLayout()
		Me.tbpFechas.SuspendLayout()
		Me.tbpTurnos.SuspendLayout()
		Me.tsbRetiros.SuspendLayout()
		Me.tspFacturacion.SuspendLayout()
		Me.tbpSincroOdoo.SuspendLayout()
		Me.SuspendLayout()
		'
		'tbcParametros
		'
		Me.tbcParametros.Controls.Add(Me.tbpReservas)
		Me.tbcParametros.Controls.Add(Me.tbpReservasImpresion)
		Me.tbcParametros.Controls.Add(Me.tbpCargos)
		Me.tbcParametros.Controls.Add(Me.tbpCargosConceptos)
		Me.tbcParametros.Controls.Add(Me.tbpArchivos)
		Me.tbcParametros.Controls.Add(Me.tbpFechas)
		Me.tbcParametros.Controls.Add(Me.tbpTurnos)
		Me.tbcParametros.Controls.Add(Me.tsbRetiros)
		Me.tbcParametros.Controls.Add(Me.tbpSincroOdoo)
		Me.tbcParametros.Dock = System.Windows.Forms.DockStyle.Fill
		Me.tbcParametros.HotTrack = True
		Me.tbcParametros.Location = New System.Drawing.Point(0, 25)
		Me.tbcParametros.Multiline = True
		Me.tbcParametros.Name = "tbcParametros"
		Me.tbcParametros.SelectedIndex = 0
		Me.tbcParametros.Size = New System.Drawing.Size(880, 381)
		Me.tbcParametros.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.tbcParametros.TabIndex = 0
		'
		'tbpReservas
		'
		Me.tbpReservas.Controls.Add(Me.grbFacturacionRapidaOfreceCalcularVuelto)
		Me.tbpReservas.Controls.Add(Me.GroupBox1)
		Me.tbpReservas.Controls.Add(Me.txtTiempoConfirmacionBotado)
		Me.tbpReservas.Controls.Add(Me.lblTiempoConfirmacionBotado)
		Me.tbpReservas.Controls.Add(Me.txtReservaCantidadDiasLlegada)
		Me.tbpReservas.Controls.Add(Me.lblReservaCantidadDiasLlegada)
		Me.tbpReservas.Controls.Add(Me.txtReservaSaldoMinimoSemaforo)
		Me.tbpReservas.Controls.Add(Me.lblReservaSaldoMinimoSemaforo)
		Me.tbpReservas.Controls.Add(Me.txtReservaTiempoSemaforoAmarillo)
		Me.tbpReservas.Controls.Add(Me.lblReservaTiempoSemaforoAmarillo)
		Me.tbpReservas.Controls.Add(Me.chbReservaBotadoSoloConIdentificacionCredencial)
		Me.tbpReservas.Controls.Add(Me.chbReservaPermiteTimonelSinCarnet)
		Me.tbpReservas.Controls.Add(Me.txtReservaTiempoAvisoSinRetorno)
		Me.tbpReservas.Controls.Add(Me.lblReservaTiempoAvisoSinRetorno)
		Me.tbpReservas.Controls.Add(Me.txtReservaTiempoSumadoAVencida)
		Me.tbpReservas.Controls.Add(Me.lblReservaTiempoSumadoAVencida)
		Me.tbpReservas.Controls.Add(Me.txtReservaTiempoEntreSalidas)
		Me.tbpReservas.Controls.Add(Me.lblReservaTiempoEntreSalidas)
		Me.tbpReservas.Controls.Add(Me.txtReservaTiempoAntesDeVencer)
		Me.tbpReservas.Controls.Add(Me.lblReservaTiempoAntesDeVencer)
		Me.tbpReservas.Location = New System.Drawing.Point(4, 22)
		Me.tbpReservas.Name = "tbpReservas"
		Me.tbpReservas.Size = New System.Drawing.Size(872, 355)
		Me.tbpReservas.TabIndex = 15
		Me.tbpReservas.Text = "Reservas"
		Me.tbpReservas.UseVisualStyleBackColor = True
		'
		'grbFacturacionRapidaOfreceCalcularVuelto
		'
		Me.grbFacturacionRapidaOfreceCalcularVuelto.Controls.Add(Me.rbtPermitirTimonelCarnetVencido)
		Me.grbFacturacionRapidaOfreceCalcularVuelto.Controls.Add(Me.rbtNoPermitirTimonelCarnetVencido)
		Me.grbFacturacionRapidaOfreceCalcularVuelto.Controls.Add(Me.rbtAvisarPermitirTimonelCarnetVencido)
		Me.grbFacturacionRapidaOfreceCalcularVuelto.Location = New System.Drawing.Point(451, 83)
		Me.grbFacturacionRapidaOfreceCalcularVuelto.Name = "grbFacturacionRapidaOfreceCalcularVuelto"
		Me.grbFacturacionRapidaOfreceCalcularVuelto.Size = New System.Drawing.Size(316, 42)
		Me.grbFacturacionRapidaOfreceCalcularVuelto.TabIndex = 60
		Me.grbFacturacionRapidaOfreceCalcularVuelto.TabStop = False
		Me.grbFacturacionRapidaOfreceCalcularVuelto.Tag = ""
		Me.grbFacturacionRapidaOfreceCalcularVuelto.Text = "Permite Timonel con Carnet Vencido"
		'
		'rbtPermitirTimonelCarnetVencido
		'
		Me.rbtPermitirTimonelCarnetVencido.AutoSize = True
		Me.rbtPermitirTimonelCarnetVencido.Checked = True
		Me.rbtPermitirTimonelCarnetVencido.Location = New System.Drawing.Point(26, 17)
		Me.rbtPermitirTimonelCarnetVencido.Name = "rbtPermitirTimonelCarnetVencido"
		Me.rbtPermitirTimonelCarnetVencido.Size = New System.Drawing.Size(59, 17)
		Me.rbtPermitirTimonelCarnetVencido.TabIndex = 4
		Me.rbtPermitirTimonelCarnetVencido.TabStop = True
		Me.rbtPermitirTimonelCarnetVencido.Tag = "PERMITIR"
		Me.rbtPermitirTimonelCarnetVencido.Text = "Permitir"
		Me.rbtPermitirTimonelCarnetVencido.UseVisualStyleBackColor = True
		'
		'rbtNoPermitirTimonelCarnetVencido
		'
		Me.rbtNoPermitirTimonelCarnetVencido.AutoSize = True
		Me.rbtNoPermitirTimonelCarnetVencido.Location = New System.Drawing.Point(99, 17)
		Me.rbtNoPermitirTimonelCarnetVencido.Name = "rbtNoPermitirTimonelCarnetVencido"
		Me.rbtNoPermitirTimonelCarnetVencido.Size = New System.Drawing.Size(76, 17)
		Me.rbtNoPermitirTimonelCarnetVencido.TabIndex = 5
		Me.rbtNoPermitirTimonelCarnetVencido.Tag = "NOPERMITIR"
		Me.rbtNoPermitirTimonelCarnetVencido.Text = "No Permitir"
		Me.rbtNoPermitirTimonelCarnetVencido.UseVisualStyleBackColor = True
		'
		'rbtAvisarPermitirTimonelCarnetVencido
		'
		Me.rbtAvisarPermitirTimonelCarnetVencido.AutoSize = True
		Me.rbtAvisarPermitirTimonelCarnetVencido.Location = New System.Drawing.Point(193, 17)
		Me.rbtAvisarPermitirTimonelCarnetVencido.Name = "rbtAvisarPermitirTimonelCarnetVencido"
		Me.rbtAvisarPermitirTimonelCarnetVencido.Size = New System.Drawing.Size(99, 17)
		Me.rbtAvisarPermitirTimonelCarnetVencido.TabIndex = 6
		Me.rbtAvisarPermitirTimonelCarnetVencido.Tag = "AVISARPERMITIR"
		Me.rbtAvisarPermitirTimonelCarnetVencido.Text = "Avisar y Permitir"
		Me.rbtAvisarPermitirTimonelCarnetVencido.UseVisualStyleBackColor = True
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
		Me.GroupBox1.Location = New System.Drawing.Point(319, 133)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(399, 202)
		Me.GroupBox1.TabIndex = 18
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Tablero de Partidas"
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.ColumnCount = 3
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel1.Controls.Add(Me.lblTableroDePartidasCantidadBotados, 0, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.txtTableroDePartidasCantidadBotados, 1, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.ucpTableroDePartidasColorPendientes, 1, 4)
		Me.TableLayoutPanel1.Controls.Add(Me.lblTableroDePartidasColorBotadas, 0, 2)
		Me.TableLayoutPanel1.Controls.Add(Me.lblTableroDePartidasColorEnProceso, 0, 3)
		Me.TableLayoutPanel1.Controls.Add(Me.lblTableroDePartidasColorPendientes, 0, 4)
		Me.TableLayoutPanel1.Controls.Add(Me.ucpTableroDePartidasColorEnProceso, 1, 3)
		Me.TableLayoutPanel1.Controls.Add(Me.ucpTableroDePartidasColorBotadas, 1, 2)
		Me.TableLayoutPanel1.Controls.Add(Me.lblBackgroud, 1, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.lblForeground, 2, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.ucpTableroDePartidasForColorBotadas, 2, 2)
		Me.TableLayoutPanel1.Controls.Add(Me.ucpTableroDePartidasForColorEnProceso, 2, 3)
		Me.TableLayoutPanel1.Controls.Add(Me.ucpTableroDePartidasForColorPendientes, 2, 4)
		Me.TableLayoutPanel1.Controls.Add(Me.lblTableroDePartidasColorTituloNaves, 0, 5)
		Me.TableLayoutPanel1.Controls.Add(Me.ucpTableroDePartidasColorTituloNaves, 1, 5)
		Me.TableLayoutPanel1.Controls.Add(Me.ucpTableroDePartidasForColorTituloNaves, 2, 5)
		Me.TableLayoutPanel1.Controls.Add(Me.lblTableroDePartidasColorTituloVentanas, 0, 6)
		Me.TableLayoutPanel1.Controls.Add(Me.ucpTableroDePartidasColorTituloVentanas, 1, 6)
		Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 7
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(393, 183)
		Me.TableLayoutPanel1.TabIndex = 0
		'
		'lblTableroDePartidasCantidadBotados
		'
		Me.lblTableroDePartidasCantidadBotados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblTableroDePartidasCantidadBotados.AutoSize = True
		Me.lblTableroDePartidasCantidadBotados.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblTableroDePartidasCantidadBotados.LabelAsoc = Nothing
		Me.lblTableroDePartidasCantidadBotados.Location = New System.Drawing.Point(22, 0)
		Me.lblTableroDePartidasCantidadBotados.Name = "lblTableroDePartidasCantidadBotados"
		Me.lblTableroDePartidasCantidadBotados.Size = New System.Drawing.Size(106, 26)
		Me.lblTableroDePartidasCantidadBotados.TabIndex = 0
		Me.lblTableroDePartidasCantidadBotados.Text = "Cantidad de Botados"
		'
		'txtTableroDePartidasCantidadBotados
		'
		Me.txtTableroDePartidasCantidadBotados.BindearPropiedadControl = Nothing
		Me.txtTableroDePartidasCantidadBotados.BindearPropiedadEntidad = Nothing
		Me.txtTableroDePartidasCantidadBotados.ForeColorFocus = System.Drawing.Color.Red
		Me.txtTableroDePartidasCantidadBotados.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtTableroDePartidasCantidadBotados.Formato = ""
		Me.txtTableroDePartidasCantidadBotados.IsDecimal = False
		Me.txtTableroDePartidasCantidadBotados.IsNumber = True
		Me.txtTableroDePartidasCantidadBotados.IsPK = False
		Me.txtTableroDePartidasCantidadBotados.IsRequired = False
		Me.txtTableroDePartidasCantidadBotados.Key = ""
		Me.txtTableroDePartidasCantidadBotados.LabelAsoc = Me.lblTableroDePartidasCantidadBotados
		Me.txtTableroDePartidasCantidadBotados.Location = New System.Drawing.Point(134, 3)
		Me.txtTableroDePartidasCantidadBotados.MaxLength = 5
		Me.txtTableroDePartidasCantidadBotados.Name = "txtTableroDePartidasCantidadBotados"
		Me.txtTableroDePartidasCantidadBotados.Size = New System.Drawing.Size(47, 20)
		Me.txtTableroDePartidasCantidadBotados.TabIndex = 1
		Me.txtTableroDePartidasCantidadBotados.Tag = "TABLERODEPARTIDASCANTIDADBOTADOS"
		Me.txtTableroDePartidasCantidadBotados.Text = "3"
		Me.txtTableroDePartidasCantidadBotados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'ucpTableroDePartidasColorPendientes
		'
		Me.ucpTableroDePartidasColorPendientes.Location = New System.Drawing.Point(134, 103)
		Me.ucpTableroDePartidasColorPendientes.Name = "ucpTableroDePartidasColorPendientes"
		Me.ucpTableroDePartidasColorPendientes.Size = New System.Drawing.Size(125, 21)
		Me.ucpTableroDePartidasColorPendientes.TabIndex = 11
		Me.ucpTableroDePartidasColorPendientes.Tag = "TABLERODEPARTIDASBCOLORPENDIENTES"
		Me.ucpTableroDePartidasColorPendientes.Text = "Control"
		'
		'lblTableroDePartidasColorBotadas
		'
		Me.lblTableroDePartidasColorBotadas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblTableroDePartidasColorBotadas.AutoSize = True
		Me.lblTableroDePartidasColorBotadas.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblTableroDePartidasColorBotadas.LabelAsoc = Nothing
		Me.lblTableroDePartidasColorBotadas.Location = New System.Drawing.Point(13, 46)
		Me.lblTableroDePartidasColorBotadas.Name = "lblTableroDePartidasColorBotadas"
		Me.lblTableroDePartidasColorBotadas.Size = New System.Drawing.Size(115, 27)
		Me.lblTableroDePartidasColorBotadas.TabIndex = 4
		Me.lblTableroDePartidasColorBotadas.Text = "Color reservas botadas"
		'
		'lblTableroDePartidasColorEnProceso
		'
		Me.lblTableroDePartidasColorEnProceso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblTableroDePartidasColorEnProceso.AutoSize = True
		Me.lblTableroDePartidasColorEnProceso.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblTableroDePartidasColorEnProceso.LabelAsoc = Nothing
		Me.lblTableroDePartidasColorEnProceso.Location = New System.Drawing.Point(3, 73)
		Me.lblTableroDePartidasColorEnProceso.Name = "lblTableroDePartidasColorEnProceso"
		Me.lblTableroDePartidasColorEnProceso.Size = New System.Drawing.Size(125, 27)
		Me.lblTableroDePartidasColorEnProceso.TabIndex = 7
		Me.lblTableroDePartidasColorEnProceso.Text = "Color reserva en proceso"
		'
		'lblTableroDePartidasColorPendientes
		'
		Me.lblTableroDePartidasColorPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblTableroDePartidasColorPendientes.AutoSize = True
		Me.lblTableroDePartidasColorPendientes.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblTableroDePartidasColorPendientes.LabelAsoc = Nothing
		Me.lblTableroDePartidasColorPendientes.Location = New System.Drawing.Point(9, 100)
		Me.lblTableroDePartidasColorPendientes.Name = "lblTableroDePartidasColorPendientes"
		Me.lblTableroDePartidasColorPendientes.Size = New System.Drawing.Size(119, 27)
		Me.lblTableroDePartidasColorPendientes.TabIndex = 10
		Me.lblTableroDePartidasColorPendientes.Text = "Color reserva pendiente"
		'
		'ucpTableroDePartidasColorEnProceso
		'
		Me.ucpTableroDePartidasColorEnProceso.Location = New System.Drawing.Point(134, 76)
		Me.ucpTableroDePartidasColorEnProceso.Name = "ucpTableroDePartidasColorEnProceso"
		Me.ucpTableroDePartidasColorEnProceso.Size = New System.Drawing.Size(125, 21)
		Me.ucpTableroDePartidasColorEnProceso.TabIndex = 8
		Me.ucpTableroDePartidasColorEnProceso.Tag = "TABLERODEPARTIDASBCOLORENPROCESO"
		Me.ucpTableroDePartidasColorEnProceso.Text = "Control"
		'
		'ucpTableroDePartidasColorBotadas
		'
		Me.ucpTableroDePartidasColorBotadas.Location = New System.Drawing.Point(134, 49)
		Me.ucpTableroDePartidasColorBotadas.Name = "ucpTableroDePartidasColorBotadas"
		Me.ucpTableroDePartidasColorBotadas.Size = New System.Drawing.Size(125, 21)
		Me.ucpTableroDePartidasColorBotadas.TabIndex = 5
		Me.ucpTableroDePartidasColorBotadas.Tag = "TABLERODEPARTIDASBCOLORBOTADAS"
		Me.ucpTableroDePartidasColorBotadas.Text = "Control"
		'
		'lblBackgroud
		'
		Me.lblBackgroud.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
		Me.lblBackgroud.AutoSize = True
		Me.lblBackgroud.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblBackgroud.LabelAsoc = Nothing
		Me.lblBackgroud.Location = New System.Drawing.Point(167, 26)
		Me.lblBackgroud.Name = "lblBackgroud"
		Me.lblBackgroud.Size = New System.Drawing.Size(59, 20)
		Me.lblBackgroud.TabIndex = 2
		Me.lblBackgroud.Text = "Backgroud"
		'
		'lblForeground
		'
		Me.lblForeground.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
		Me.lblForeground.AutoSize = True
		Me.lblForeground.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblForeground.LabelAsoc = Nothing
		Me.lblForeground.Location = New System.Drawing.Point(297, 26)
		Me.lblForeground.Name = "lblForeground"
		Me.lblForeground.Size = New System.Drawing.Size(61, 20)
		Me.lblForeground.TabIndex = 3
		Me.lblForeground.Text = "Foreground"
		'
		'ucpTableroDePartidasForColorBotadas
		'
		Me.ucpTableroDePartidasForColorBotadas.Location = New System.Drawing.Point(265, 49)
		Me.ucpTableroDePartidasForColorBotadas.Name = "ucpTableroDePartidasForColorBotadas"
		Me.ucpTableroDePartidasForColorBotadas.Size = New System.Drawing.Size(125, 21)
		Me.ucpTableroDePartidasForColorBotadas.TabIndex = 6
		Me.ucpTableroDePartidasForColorBotadas.Tag = "TABLERODEPARTIDASFCOLORBOTADAS"
		Me.ucpTableroDePartidasForColorBotadas.Text = "Control"
		'
		'ucpTableroDePartidasForColorEnProceso
		'
		Me.ucpTableroDePartidasForColorEnProceso.Location = New System.Drawing.Point(265, 76)
		Me.ucpTableroDePartidasForColorEnProceso.Name = "ucpTableroDePartidasForColorEnProceso"
		Me.ucpTableroDePartidasForColorEnProceso.Size = New System.Drawing.Size(125, 21)
		Me.ucpTableroDePartidasForColorEnProceso.TabIndex = 9
		Me.ucpTableroDePartidasForColorEnProceso.Tag = "TABLERODEPARTIDASFCOLORENPROCESO"
		Me.ucpTableroDePartidasForColorEnProceso.Text = "Control"
		'
		'ucpTableroDePartidasForColorPendientes
		'
		Me.ucpTableroDePartidasForColorPendientes.Location = New System.Drawing.Point(265, 103)
		Me.ucpTableroDePartidasForColorPendientes.Name = "ucpTableroDePartidasForColorPendientes"
		Me.ucpTableroDePartidasForColorPendientes.Size = New System.Drawing.Size(125, 21)
		Me.ucpTableroDePartidasForColorPendientes.TabIndex = 12
		Me.ucpTableroDePartidasForColorPendientes.Tag = "TABLERODEPARTIDASFCOLORPENDIENTES"
		Me.ucpTableroDePartidasForColorPendientes.Text = "Control"
		'
		'lblTableroDePartidasColorTituloNaves
		'
		Me.lblTableroDePartidasColorTituloNaves.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblTableroDePartidasColorTituloNaves.AutoSize = True
		Me.lblTableroDePartidasColorTituloNaves.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblTableroDePartidasColorTituloNaves.LabelAsoc = Nothing
		Me.lblTableroDePartidasColorTituloNaves.Location = New System.Drawing.Point(38, 127)
		Me.lblTableroDePartidasColorTituloNaves.Name = "lblTableroDePartidasColorTituloNaves"
		Me.lblTableroDePartidasColorTituloNaves.Size = New System.Drawing.Size(90, 27)
		Me.lblTableroDePartidasColorTituloNaves.TabIndex = 13
		Me.lblTableroDePartidasColorTituloNaves.Text = "Color título naves"
		'
		'ucpTableroDePartidasColorTituloNaves
		'
		Me.ucpTableroDePartidasColorTituloNaves.Location = New System.Drawing.Point(134, 130)
		Me.ucpTableroDePartidasColorTituloNaves.Name = "ucpTableroDePartidasColorTituloNaves"
		Me.ucpTableroDePartidasColorTituloNaves.Size = New System.Drawing.Size(125, 21)
		Me.ucpTableroDePartidasColorTituloNaves.TabIndex = 14
		Me.ucpTableroDePartidasColorTituloNaves.Tag = "TABLERODEPARTIDASBCOLORTITULONAVES"
		Me.ucpTableroDePartidasColorTituloNaves.Text = "Control"
		'
		'ucpTableroDePartidasForColorTituloNaves
		'
		Me.ucpTableroDePartidasForColorTituloNaves.Location = New System.Drawing.Point(265, 130)
		Me.ucpTableroDePartidasForColorTituloNaves.Name = "ucpTableroDePartidasForColorTituloNaves"
		Me.ucpTableroDePartidasForColorTituloNaves.Size = New System.Drawing.Size(125, 21)
		Me.ucpTableroDePartidasForColorTituloNaves.TabIndex = 15
		Me.ucpTableroDePartidasForColorTituloNaves.Tag = "TABLERODEPARTIDASFCOLORTITULONAVES"
		Me.ucpTableroDePartidasForColorTituloNaves.Text = "Control"
		'
		'lblTableroDePartidasColorTituloVentanas
		'
		Me.lblTableroDePartidasColorTituloVentanas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblTableroDePartidasColorTituloVentanas.AutoSize = True
		Me.lblTableroDePartidasColorTituloVentanas.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblTableroDePartidasColorTituloVentanas.LabelAsoc = Nothing
		Me.lblTableroDePartidasColorTituloVentanas.Location = New System.Drawing.Point(28, 154)
		Me.lblTableroDePartidasColorTituloVentanas.Name = "lblTableroDePartidasColorTituloVentanas"
		Me.lblTableroDePartidasColorTituloVentanas.Size = New System.Drawing.Size(100, 29)
		Me.lblTableroDePartidasColorTituloVentanas.TabIndex = 16
		Me.lblTableroDePartidasColorTituloVentanas.Text = "Color título ventana"
		'
		'ucpTableroDePartidasColorTituloVentanas
		'
		Me.ucpTableroDePartidasColorTituloVentanas.Location = New System.Drawing.Point(134, 157)
		Me.ucpTableroDePartidasColorTituloVentanas.Name = "ucpTableroDePartidasColorTituloVentanas"
		Me.ucpTableroDePartidasColorTituloVentanas.Size = New System.Drawing.Size(125, 21)
		Me.ucpTableroDePartidasColorTituloVentanas.TabIndex = 17
		Me.ucpTableroDePartidasColorTituloVentanas.Tag = "TABLERODEPARTIDASBCOLORTITULOVENTANAS"
		Me.ucpTableroDePartidasColorTituloVentanas.Text = "Control"
		'
		'txtTiempoConfirmacionBotado
		'
		Me.txtTiempoConfirmacionBotado.BindearPropiedadControl = Nothing
		Me.txtTiempoConfirmacionBotado.BindearPropiedadEntidad = Nothing
		Me.txtTiempoConfirmacionBotado.ForeColorFocus = System.Drawing.Color.Red
		Me.txtTiempoConfirmacionBotado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtTiempoConfirmacionBotado.Formato = ""
		Me.txtTiempoConfirmacionBotado.IsDecimal = False
		Me.txtTiempoConfirmacionBotado.IsNumber = True
		Me.txtTiempoConfirmacionBotado.IsPK = False
		Me.txtTiempoConfirmacionBotado.IsRequired = False
		Me.txtTiempoConfirmacionBotado.Key = ""
		Me.txtTiempoConfirmacionBotado.LabelAsoc = Me.lblTiempoConfirmacionBotado
		Me.txtTiempoConfirmacionBotado.Location = New System.Drawing.Point(209, 188)
		Me.txtTiempoConfirmacionBotado.MaxLength = 5
		Me.txtTiempoConfirmacionBotado.Name = "txtTiempoConfirmacionBotado"
		Me.txtTiempoConfirmacionBotado.Size = New System.Drawing.Size(47, 20)
		Me.txtTiempoConfirmacionBotado.TabIndex = 13
		Me.txtTiempoConfirmacionBotado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblTiempoConfirmacionBotado
		'
		Me.lblTiempoConfirmacionBotado.AutoSize = True
		Me.lblTiempoConfirmacionBotado.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblTiempoConfirmacionBotado.LabelAsoc = Nothing
		Me.lblTiempoConfirmacionBotado.Location = New System.Drawing.Point(15, 192)
		Me.lblTiempoConfirmacionBotado.Name = "lblTiempoConfirmacionBotado"
		Me.lblTiempoConfirmacionBotado.Size = New System.Drawing.Size(195, 13)
		Me.lblTiempoConfirmacionBotado.TabIndex = 12
		Me.lblTiempoConfirmacionBotado.Text = "Tiempo espera en pantalla confirmación"
		'
		'txtReservaCantidadDiasLlegada
		'
		Me.txtReservaCantidadDiasLlegada.BindearPropiedadControl = Nothing
		Me.txtReservaCantidadDiasLlegada.BindearPropiedadEntidad = Nothing
		Me.txtReservaCantidadDiasLlegada.ForeColorFocus = System.Drawing.Color.Red
		Me.txtReservaCantidadDiasLlegada.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtReservaCantidadDiasLlegada.Formato = ""
		Me.txtReservaCantidadDiasLlegada.IsDecimal = False
		Me.txtReservaCantidadDiasLlegada.IsNumber = True
		Me.txtReservaCantidadDiasLlegada.IsPK = False
		Me.txtReservaCantidadDiasLlegada.IsRequired = False
		Me.txtReservaCantidadDiasLlegada.Key = ""
		Me.txtReservaCantidadDiasLlegada.LabelAsoc = Me.lblReservaCantidadDiasLlegada
		Me.txtReservaCantidadDiasLlegada.Location = New System.Drawing.Point(209, 214)
		Me.txtReservaCantidadDiasLlegada.MaxLength = 5
		Me.txtReservaCantidadDiasLlegada.Name = "txtReservaCantidadDiasLlegada"
		Me.txtReservaCantidadDiasLlegada.Size = New System.Drawing.Size(47, 20)
		Me.txtReservaCantidadDiasLlegada.TabIndex = 15
		Me.txtReservaCantidadDiasLlegada.Text = "2"
		Me.txtReservaCantidadDiasLlegada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblReservaCantidadDiasLlegada
		'
		Me.lblReservaCantidadDiasLlegada.AutoSize = True
		Me.lblReservaCantidadDiasLlegada.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblReservaCantidadDiasLlegada.LabelAsoc = Nothing
		Me.lblReservaCantidadDiasLlegada.Location = New System.Drawing.Point(15, 218)
		Me.lblReservaCantidadDiasLlegada.Name = "lblReservaCantidadDiasLlegada"
		Me.lblReservaCantidadDiasLlegada.Size = New System.Drawing.Size(178, 13)
		Me.lblReservaCantidadDiasLlegada.TabIndex = 14
		Me.lblReservaCantidadDiasLlegada.Text = "Cantidad máxima de días en llegada"
		'
		'txtReservaSaldoMinimoSemaforo
		'
		Me.txtReservaSaldoMinimoSemaforo.BindearPropiedadControl = Nothing
		Me.txtReservaSaldoMinimoSemaforo.BindearPropiedadEntidad = Nothing
		Me.txtReservaSaldoMinimoSemaforo.ForeColorFocus = System.Drawing.Color.Red
		Me.txtReservaSaldoMinimoSemaforo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtReservaSaldoMinimoSemaforo.Formato = "N2"
		Me.txtReservaSaldoMinimoSemaforo.IsDecimal = True
		Me.txtReservaSaldoMinimoSemaforo.IsNumber = True
		Me.txtReservaSaldoMinimoSemaforo.IsPK = False
		Me.txtReservaSaldoMinimoSemaforo.IsRequired = False
		Me.txtReservaSaldoMinimoSemaforo.Key = ""
		Me.txtReservaSaldoMinimoSemaforo.LabelAsoc = Me.lblReservaSaldoMinimoSemaforo
		Me.txtReservaSaldoMinimoSemaforo.Location = New System.Drawing.Point(209, 162)
		Me.txtReservaSaldoMinimoSemaforo.MaxLength = 5
		Me.txtReservaSaldoMinimoSemaforo.Name = "txtReservaSaldoMinimoSemaforo"
		Me.txtReservaSaldoMinimoSemaforo.Size = New System.Drawing.Size(47, 20)
		Me.txtReservaSaldoMinimoSemaforo.TabIndex = 11
		Me.txtReservaSaldoMinimoSemaforo.Text = "50.00"
		Me.txtReservaSaldoMinimoSemaforo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblReservaSaldoMinimoSemaforo
		'
		Me.lblReservaSaldoMinimoSemaforo.AutoSize = True
		Me.lblReservaSaldoMinimoSemaforo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblReservaSaldoMinimoSemaforo.LabelAsoc = Nothing
		Me.lblReservaSaldoMinimoSemaforo.Location = New System.Drawing.Point(15, 166)
		Me.lblReservaSaldoMinimoSemaforo.Name = "lblReservaSaldoMinimoSemaforo"
		Me.lblReservaSaldoMinimoSemaforo.Size = New System.Drawing.Size(174, 13)
		Me.lblReservaSaldoMinimoSemaforo.TabIndex = 10
		Me.lblReservaSaldoMinimoSemaforo.Text = "Saldo mínimo para meses semaforo"
		'
		'txtReservaTiempoSemaforoAmarillo
		'
		Me.txtReservaTiempoSemaforoAmarillo.BindearPropiedadControl = Nothing
		Me.txtReservaTiempoSemaforoAmarillo.BindearPropiedadEntidad = Nothing
		Me.txtReservaTiempoSemaforoAmarillo.ForeColorFocus = System.Drawing.Color.Red
		Me.txtReservaTiempoSemaforoAmarillo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtReservaTiempoSemaforoAmarillo.Formato = ""
		Me.txtReservaTiempoSemaforoAmarillo.IsDecimal = False
		Me.txtReservaTiempoSemaforoAmarillo.IsNumber = True
		Me.txtReservaTiempoSemaforoAmarillo.IsPK = False
		Me.txtReservaTiempoSemaforoAmarillo.IsRequired = False
		Me.txtReservaTiempoSemaforoAmarillo.Key = ""
		Me.txtReservaTiempoSemaforoAmarillo.LabelAsoc = Me.lblReservaTiempoSemaforoAmarillo
		Me.txtReservaTiempoSemaforoAmarillo.Location = New System.Drawing.Point(209, 136)
		Me.txtReservaTiempoSemaforoAmarillo.MaxLength = 5
		Me.txtReservaTiempoSemaforoAmarillo.Name = "txtReservaTiempoSemaforoAmarillo"
		Me.txtReservaTiempoSemaforoAmarillo.Size = New System.Drawing.Size(47, 20)
		Me.txtReservaTiempoSemaforoAmarillo.TabIndex = 9
		Me.txtReservaTiempoSemaforoAmarillo.Tag = "RESERVASEMAFOROAMARILLO"
		Me.txtReservaTiempoSemaforoAmarillo.Text = "2"
		Me.txtReservaTiempoSemaforoAmarillo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblReservaTiempoSemaforoAmarillo
		'
		Me.lblReservaTiempoSemaforoAmarillo.AutoSize = True
		Me.lblReservaTiempoSemaforoAmarillo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblReservaTiempoSemaforoAmarillo.LabelAsoc = Nothing
		Me.lblReservaTiempoSemaforoAmarillo.Location = New System.Drawing.Point(15, 140)
		Me.lblReservaTiempoSemaforoAmarillo.Name = "lblReservaTiempoSemaforoAmarillo"
		Me.lblReservaTiempoSemaforoAmarillo.Size = New System.Drawing.Size(169, 13)
		Me.lblReservaTiempoSemaforoAmarillo.TabIndex = 8
		Me.lblReservaTiempoSemaforoAmarillo.Text = "Tiempo (Meses) Semaforo Amarillo"
		'
		'chbReservaBotadoSoloConIdentificacionCredencial
		'
		Me.chbReservaBotadoSoloConIdentificacionCredencial.BindearPropiedadControl = Nothing
		Me.chbReservaBotadoSoloConIdentificacionCredencial.BindearPropiedadEntidad = Nothing
		Me.chbReservaBotadoSoloConIdentificacionCredencial.ForeColorFocus = System.Drawing.Color.Red
		Me.chbReservaBotadoSoloConIdentificacionCredencial.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
		Me.chbReservaBotadoSoloConIdentificacionCredencial.IsPK = False
		Me.chbReservaBotadoSoloConIdentificacionCredencial.IsRequired = False
		Me.chbReservaBotadoSoloConIdentificacionCredencial.Key = Nothing
		Me.chbReservaBotadoSoloConIdentificacionCredencial.LabelAsoc = Nothing
		Me.chbReservaBotadoSoloConIdentificacionCredencial.Location = New System.Drawing.Point(451, 48)
		Me.chbReservaBotadoSoloConIdentificacionCredencial.Name = "chbReservaBotadoSoloConIdentificacionCredencial"
		Me.chbReservaBotadoSoloConIdentificacionCredencial.Size = New System.Drawing.Size(330, 28)
		Me.chbReservaBotadoSoloConIdentificacionCredencial.TabIndex = 17
		Me.chbReservaBotadoSoloConIdentificacionCredencial.Text = "Botado Tactil solo permite con Identificación Credencial (DNI)"
		Me.chbReservaBotadoSoloConIdentificacionCredencial.UseVisualStyleBackColor = True
		'
		'chbReservaPermiteTimonelSinCarnet
		'
		Me.chbReservaPermiteTimonelSinCarnet.BindearPropiedadControl = Nothing
		Me.chbReservaPermiteTimonelSinCarnet.BindearPropiedadEntidad = Nothing
		Me.chbReservaPermiteTimonelSinCarnet.ForeColorFocus = System.Drawing.Color.Red
		Me.chbReservaPermiteTimonelSinCarnet.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
		Me.chbReservaPermiteTimonelSinCarnet.IsPK = False
		Me.chbReservaPermiteTimonelSinCarnet.IsRequired = False
		Me.chbReservaPermiteTimonelSinCarnet.Key = Nothing
		Me.chbReservaPermiteTimonelSinCarnet.LabelAsoc = Nothing
		Me.chbReservaPermiteTimonelSinCarnet.Location = New System.Drawing.Point(451, 19)
		Me.chbReservaPermiteTimonelSinCarnet.Name = "chbReservaPermiteTimonelSinCarnet"
		Me.chbReservaPermiteTimonelSinCarnet.Size = New System.Drawing.Size(178, 28)
		Me.chbReservaPermiteTimonelSinCarnet.TabIndex = 16
		Me.chbReservaPermiteTimonelSinCarnet.Tag = "RESERVAPERMITETIMONELSINCARNET"
		Me.chbReservaPermiteTimonelSinCarnet.Text = "Permite Timonel Sin Carnet"
		Me.chbReservaPermiteTimonelSinCarnet.UseVisualStyleBackColor = True
		'
		'txtReservaTiempoAvisoSinRetorno
		'
		Me.txtReservaTiempoAvisoSinRetorno.BindearPropiedadControl = Nothing
		Me.txtReservaTiempoAvisoSinRetorno.BindearPropiedadEntidad = Nothing
		Me.txtReservaTiempoAvisoSinRetorno.ForeColorFocus = System.Drawing.Color.Red
		Me.txtReservaTiempoAvisoSinRetorno.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
		Me.txtReservaTiempoAvisoSinRetorno.Formato = ""
		Me.txtReservaTiempoAvisoSinRetorno.IsDecimal = False
		Me.txtReservaTiempoAvisoSinRetorno.IsNumber = True
		Me.txtReservaTiempoAvisoSinRetorno.IsPK = False
		Me.txtReservaTiempoAvisoSinRetorno.IsRequired = False
		Me.txtReservaTiempoAvisoSinRetorno.Key = ""
		Me.txtReservaTiempoAvisoSinRetorno.LabelAsoc = Me.lblReservaTiempoAvisoSinRetorno
		Me.txtReservaTiempoAvisoSinRetorno.Location = New System.Drawing.Point(209, 107)
		Me.txtReservaTiempoAvisoSinRetorno.MaxLength = 5
		Me.txtReservaTiempoAvisoSinRetorno.Name = "txtReservaTiempoAvisoSinRetorno"
		Me.txtReservaTiempoAvisoSinRetorno.Size = New System.Drawing.Size(47, 20)
		Me.txtReservaTiempoAvisoSinRetorno.TabIndex = 7
		Me.txtReservaTiempoAvisoSinRetorno.Tag = "RESERVATIEMPOAVISOSINRETORNO"
		Me.txtReservaTiempoAvisoSinRetorno.Text = "90"
		Me.txtReservaTiempoAvisoSinRetorno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblReservaTiempoAvisoSinRetorno
		'
		Me.lblReservaTiempoAvisoSinRetorno.AutoSize = True
		Me.lblReservaTiempoAvisoSinRetorno.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblReservaTiempoAvisoSinRetorno.LabelAsoc = Nothing
		Me.lblReservaTiempoAvisoSinRetorno.Location = New System.Drawing.Point(15, 111)
		Me.lblReservaTiempoAvisoSinRetorno.Name = "lblReservaTiempoAvisoSinRetorno"
		Me.lblReservaTiempoAvisoSinRetorno.Size = New System.Drawing.Size(176, 13)
		Me.lblReservaTiempoAvisoSinRetorno.TabIndex = 6
		Me.lblReservaTiempoAvisoSinRetorno.Text = "Tiempo (Minutos) Aviso Sin Retorno"
		'
		'txtReservaTiempoSumadoAVencida
		'
		Me.txtReservaTiempoSumadoAVencida.BindearPropiedadControl = Nothing
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
	End Sub
End Class
