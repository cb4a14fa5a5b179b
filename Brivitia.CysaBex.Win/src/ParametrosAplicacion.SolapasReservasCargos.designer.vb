Partial Public Class ParametrosAplicacion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'txtReservaTiempoSumadoAVencida
        '
        Me.txtReservaTiempoSumadoAVencida.BindearPropiedadEntidad = Nothing
        Me.txtReservaTiempoSumadoAVencida.ForeColorFocus = System.Drawing.Color.Red
        Me.txtReservaTiempoSumadoAVencida.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtReservaTiempoSumadoAVencida.Formato = ""
        Me.txtReservaTiempoSumadoAVencida.IsDecimal = False
        Me.txtReservaTiempoSumadoAVencida.IsNumber = True
        Me.txtReservaTiempoSumadoAVencida.IsPK = False
        Me.txtReservaTiempoSumadoAVencida.IsRequired = False
        Me.txtReservaTiempoSumadoAVencida.Key = ""
        Me.txtReservaTiempoSumadoAVencida.LabelAsoc = Me.lblReservaTiempoSumadoAVencida
        Me.txtReservaTiempoSumadoAVencida.Location = New System.Drawing.Point(209, 79)
        Me.txtReservaTiempoSumadoAVencida.MaxLength = 5
        Me.txtReservaTiempoSumadoAVencida.Name = "txtReservaTiempoSumadoAVencida"
        Me.txtReservaTiempoSumadoAVencida.Size = New System.Drawing.Size(47, 20)
        Me.txtReservaTiempoSumadoAVencida.TabIndex = 5
        Me.txtReservaTiempoSumadoAVencida.Tag = "RESERVATIEMPOSUMADOAVENCIDA"
        Me.txtReservaTiempoSumadoAVencida.Text = "45"
        Me.txtReservaTiempoSumadoAVencida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblReservaTiempoSumadoAVencida
        '
        Me.lblReservaTiempoSumadoAVencida.AutoSize = True
        Me.lblReservaTiempoSumadoAVencida.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblReservaTiempoSumadoAVencida.LabelAsoc = Nothing
        Me.lblReservaTiempoSumadoAVencida.Location = New System.Drawing.Point(15, 83)
        Me.lblReservaTiempoSumadoAVencida.Name = "lblReservaTiempoSumadoAVencida"
        Me.lblReservaTiempoSumadoAVencida.Size = New System.Drawing.Size(181, 13)
        Me.lblReservaTiempoSumadoAVencida.TabIndex = 4
        Me.lblReservaTiempoSumadoAVencida.Text = "Tiempo (Minutos) Sumado a Vencida"
        '
        'txtReservaTiempoEntreSalidas
        '
        Me.txtReservaTiempoEntreSalidas.BindearPropiedadControl = Nothing
        Me.txtReservaTiempoEntreSalidas.BindearPropiedadEntidad = Nothing
        Me.txtReservaTiempoEntreSalidas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtReservaTiempoEntreSalidas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtReservaTiempoEntreSalidas.Formato = ""
        Me.txtReservaTiempoEntreSalidas.IsDecimal = False
        Me.txtReservaTiempoEntreSalidas.IsNumber = True
        Me.txtReservaTiempoEntreSalidas.IsPK = False
        Me.txtReservaTiempoEntreSalidas.IsRequired = False
        Me.txtReservaTiempoEntreSalidas.Key = ""
        Me.txtReservaTiempoEntreSalidas.LabelAsoc = Me.lblReservaTiempoEntreSalidas
        Me.txtReservaTiempoEntreSalidas.Location = New System.Drawing.Point(209, 51)
        Me.txtReservaTiempoEntreSalidas.MaxLength = 5
        Me.txtReservaTiempoEntreSalidas.Name = "txtReservaTiempoEntreSalidas"
        Me.txtReservaTiempoEntreSalidas.Size = New System.Drawing.Size(47, 20)
        Me.txtReservaTiempoEntreSalidas.TabIndex = 3
        Me.txtReservaTiempoEntreSalidas.Tag = "RESERVATIEMPOENTRESALIDAS"
        Me.txtReservaTiempoEntreSalidas.Text = "45"
        Me.txtReservaTiempoEntreSalidas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblReservaTiempoEntreSalidas
        '
        Me.lblReservaTiempoEntreSalidas.AutoSize = True
        Me.lblReservaTiempoEntreSalidas.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblReservaTiempoEntreSalidas.LabelAsoc = Nothing
        Me.lblReservaTiempoEntreSalidas.Location = New System.Drawing.Point(15, 55)
        Me.lblReservaTiempoEntreSalidas.Name = "lblReservaTiempoEntreSalidas"
        Me.lblReservaTiempoEntreSalidas.Size = New System.Drawing.Size(153, 13)
        Me.lblReservaTiempoEntreSalidas.TabIndex = 2
        Me.lblReservaTiempoEntreSalidas.Text = "Tiempo (Minutos) Entre Salidas"
        '
        'txtReservaTiempoAntesDeVencer
        '
        Me.txtReservaTiempoAntesDeVencer.BindearPropiedadControl = Nothing
        Me.txtReservaTiempoAntesDeVencer.BindearPropiedadEntidad = Nothing
        Me.txtReservaTiempoAntesDeVencer.ForeColorFocus = System.Drawing.Color.Red
        Me.txtReservaTiempoAntesDeVencer.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtReservaTiempoAntesDeVencer.Formato = ""
        Me.txtReservaTiempoAntesDeVencer.IsDecimal = False
        Me.txtReservaTiempoAntesDeVencer.IsNumber = True
        Me.txtReservaTiempoAntesDeVencer.IsPK = False
        Me.txtReservaTiempoAntesDeVencer.IsRequired = False
        Me.txtReservaTiempoAntesDeVencer.Key = ""
        Me.txtReservaTiempoAntesDeVencer.LabelAsoc = Me.lblReservaTiempoAntesDeVencer
        Me.txtReservaTiempoAntesDeVencer.Location = New System.Drawing.Point(209, 23)
        Me.txtReservaTiempoAntesDeVencer.MaxLength = 5
        Me.txtReservaTiempoAntesDeVencer.Name = "txtReservaTiempoAntesDeVencer"
        Me.txtReservaTiempoAntesDeVencer.Size = New System.Drawing.Size(47, 20)
        Me.txtReservaTiempoAntesDeVencer.TabIndex = 1
        Me.txtReservaTiempoAntesDeVencer.Tag = "RESERVATIEMPOANTESDEVENCER"
        Me.txtReservaTiempoAntesDeVencer.Text = "60"
        Me.txtReservaTiempoAntesDeVencer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblReservaTiempoAntesDeVencer
        '
        Me.lblReservaTiempoAntesDeVencer.AutoSize = True
        Me.lblReservaTiempoAntesDeVencer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblReservaTiempoAntesDeVencer.LabelAsoc = Nothing
        Me.lblReservaTiempoAntesDeVencer.Location = New System.Drawing.Point(15, 27)
        Me.lblReservaTiempoAntesDeVencer.Name = "lblReservaTiempoAntesDeVencer"
        Me.lblReservaTiempoAntesDeVencer.Size = New System.Drawing.Size(170, 13)
        Me.lblReservaTiempoAntesDeVencer.TabIndex = 0
        Me.lblReservaTiempoAntesDeVencer.Text = "Tiempo (Minutos) Antes de Vencer"
        '
        'tbpReservasImpresion
        '
        Me.tbpReservasImpresion.Controls.Add(Me.txtReservasImpresionObservacionesAlPie)
        Me.tbpReservasImpresion.Controls.Add(Me.lblReservasImpresionObservacionesAlPie)
        Me.tbpReservasImpresion.Location = New System.Drawing.Point(4, 22)
        Me.tbpReservasImpresion.Name = "tbpReservasImpresion"
        Me.tbpReservasImpresion.Size = New System.Drawing.Size(872, 355)
        Me.tbpReservasImpresion.TabIndex = 21
        Me.tbpReservasImpresion.Text = "Reservas - Impresión"
        Me.tbpReservasImpresion.UseVisualStyleBackColor = True
        '
        'txtReservasImpresionObservacionesAlPie
        '
        Me.txtReservasImpresionObservacionesAlPie.BindearPropiedadControl = Nothing
        Me.txtReservasImpresionObservacionesAlPie.BindearPropiedadEntidad = Nothing
        Me.txtReservasImpresionObservacionesAlPie.ForeColorFocus = System.Drawing.Color.Red
        Me.txtReservasImpresionObservacionesAlPie.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtReservasImpresionObservacionesAlPie.Formato = ""
        Me.txtReservasImpresionObservacionesAlPie.IsDecimal = False
        Me.txtReservasImpresionObservacionesAlPie.IsNumber = False
        Me.txtReservasImpresionObservacionesAlPie.IsPK = False
        Me.txtReservasImpresionObservacionesAlPie.IsRequired = False
        Me.txtReservasImpresionObservacionesAlPie.Key = ""
        Me.txtReservasImpresionObservacionesAlPie.LabelAsoc = Me.lblReservasImpresionObservacionesAlPie
        Me.txtReservasImpresionObservacionesAlPie.Location = New System.Drawing.Point(8, 26)
        Me.txtReservasImpresionObservacionesAlPie.MaxLength = 200
        Me.txtReservasImpresionObservacionesAlPie.Multiline = True
        Me.txtReservasImpresionObservacionesAlPie.Name = "txtReservasImpresionObservacionesAlPie"
        Me.txtReservasImpresionObservacionesAlPie.Size = New System.Drawing.Size(359, 96)
        Me.txtReservasImpresionObservacionesAlPie.TabIndex = 1
        Me.txtReservasImpresionObservacionesAlPie.Tag = ""
        '
        'lblReservasImpresionObservacionesAlPie
        '
        Me.lblReservasImpresionObservacionesAlPie.AutoSize = True
        Me.lblReservasImpresionObservacionesAlPie.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblReservasImpresionObservacionesAlPie.LabelAsoc = Nothing
        Me.lblReservasImpresionObservacionesAlPie.Location = New System.Drawing.Point(5, 10)
        Me.lblReservasImpresionObservacionesAlPie.Name = "lblReservasImpresionObservacionesAlPie"
        Me.lblReservasImpresionObservacionesAlPie.Size = New System.Drawing.Size(106, 13)
        Me.lblReservasImpresionObservacionesAlPie.TabIndex = 0
        Me.lblReservasImpresionObservacionesAlPie.Text = "Observaciones al pie"
        '
        'tbpCargos
        '
        Me.tbpCargos.Controls.Add(Me.chbCtaCteCama)
        Me.tbpCargos.Controls.Add(Me.chbCtaCteEmbarcacion)
        Me.tbpCargos.Controls.Add(Me.GroupBox10)
        Me.tbpCargos.Controls.Add(Me.chbLiquidacionUtilizaGastosOperativos)
        Me.tbpCargos.Controls.Add(Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto)
        Me.tbpCargos.Controls.Add(Me.chbLiquidacionTomaExpensasCategoria)
        Me.tbpCargos.Controls.Add(Me.chbLiquidaAlquilerExpensasSeparado)
        Me.tbpCargos.Controls.Add(Me.lblExpensasRegistraComprasPor)
        Me.tbpCargos.Controls.Add(Me.lblCargosCalcularPor)
        Me.tbpCargos.Controls.Add(Me.txtMailCopiaOcultaFacturaCargos)
        Me.tbpCargos.Controls.Add(Me.lblMailCopiaOcultaFacturaCargos)
        Me.tbpCargos.Controls.Add(Me.lblComprobantePagoInversionistas)
        Me.tbpCargos.Controls.Add(Me.GroupBox4)
        Me.tbpCargos.Controls.Add(Me.GroupBox3)
        Me.tbpCargos.Controls.Add(Me.GroupBox2)
        Me.tbpCargos.Controls.Add(Me.grbPagoAInversionistas)
        Me.tbpCargos.Controls.Add(Me.txtDiasExencionExpensas)
        Me.tbpCargos.Controls.Add(Me.txtDiaDeCorteExpensas)
        Me.tbpCargos.Controls.Add(Me.lblDiasExencionExpensas)
        Me.tbpCargos.Controls.Add(Me.lblDiaDeCorteExpensas)
        Me.tbpCargos.Controls.Add(Me.txtValorExpensasDeAccionInversionista)
        Me.tbpCargos.Controls.Add(Me.lblValorExpensasDeAccionInversionista)
        Me.tbpCargos.Controls.Add(Me.cmbCargosCalcularPor)
        Me.tbpCargos.Controls.Add(Me.cmbExpensasRegistraComprasPor)
        Me.tbpCargos.Controls.Add(Me.cmbTiposComprobantesRec)
        Me.tbpCargos.Location = New System.Drawing.Point(4, 22)
        Me.tbpCargos.Name = "tbpCargos"
        Me.tbpCargos.Size = New System.Drawing.Size(872, 355)
        Me.tbpCargos.TabIndex = 16
        Me.tbpCargos.Text = "Cargos"
        Me.tbpCargos.UseVisualStyleBackColor = True
        '
        'chbCtaCteCama
        '
        Me.chbCtaCteCama.AutoSize = True
        Me.chbCtaCteCama.BindearPropiedadControl = Nothing
        Me.chbCtaCteCama.BindearPropiedadEntidad = Nothing
        Me.chbCtaCteCama.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCtaCteCama.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCtaCteCama.IsPK = False
        Me.chbCtaCteCama.IsRequired = False
        Me.chbCtaCteCama.Key = Nothing
        Me.chbCtaCteCama.LabelAsoc = Nothing
        Me.chbCtaCteCama.Location = New System.Drawing.Point(234, 314)
        Me.chbCtaCteCama.Name = "chbCtaCteCama"
        Me.chbCtaCteCama.Size = New System.Drawing.Size(183, 17)
        Me.chbCtaCteCama.TabIndex = 20
        Me.chbCtaCteCama.Tag = "CUENTACORRIENTECAMA"
        Me.chbCtaCteCama.Text = "Utiliza Cuenta corriente por Cama"
        Me.chbCtaCteCama.UseVisualStyleBackColor = True
        '
        'chbCtaCteEmbarcacion
        '
        Me.chbCtaCteEmbarcacion.AutoSize = True
        Me.chbCtaCteEmbarcacion.BindearPropiedadControl = Nothing
        Me.chbCtaCteEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.chbCtaCteEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCtaCteEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCtaCteEmbarcacion.IsPK = False
        Me.chbCtaCteEmbarcacion.IsRequired = False
        Me.chbCtaCteEmbarcacion.Key = Nothing
        Me.chbCtaCteEmbarcacion.LabelAsoc = Nothing
        Me.chbCtaCteEmbarcacion.Location = New System.Drawing.Point(11, 314)
        Me.chbCtaCteEmbarcacion.Name = "chbCtaCteEmbarcacion"
        Me.chbCtaCteEmbarcacion.Size = New System.Drawing.Size(218, 17)
        Me.chbCtaCteEmbarcacion.TabIndex = 19
        Me.chbCtaCteEmbarcacion.Tag = "CUENTACORRIENTEEMBARCACION"
        Me.chbCtaCteEmbarcacion.Text = "Utiliza Cuenta corriente por Embarcación"
        Me.chbCtaCteEmbarcacion.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.txtNumeroEmpresaCredicoop)
        Me.GroupBox10.Controls.Add(Me.lblNumeroEmpresaCredicoop)
        Me.GroupBox10.Location = New System.Drawing.Point(627, 16)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(232, 64)
        Me.GroupBox10.TabIndex = 18
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Pago Credicoop"
        '
        'txtNumeroEmpresaCredicoop
        '
        Me.txtNumeroEmpresaCredicoop.BindearPropiedadControl = ""
        Me.txtNumeroEmpresaCredicoop.BindearPropiedadEntidad = ""
        Me.txtNumeroEmpresaCredicoop.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumeroEmpresaCredicoop.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumeroEmpresaCredicoop.Formato = ""
        Me.txtNumeroEmpresaCredicoop.IsDecimal = False
        Me.txtNumeroEmpresaCredicoop.IsNumber = True
        Me.txtNumeroEmpresaCredicoop.IsPK = False
        Me.txtNumeroEmpresaCredicoop.IsRequired = False
        Me.txtNumeroEmpresaCredicoop.Key = ""
        Me.txtNumeroEmpresaCredicoop.LabelAsoc = Me.lblNumeroEmpresaCredicoop
        Me.txtNumeroEmpresaCredicoop.Location = New System.Drawing.Point(172, 23)
        Me.txtNumeroEmpresaCredicoop.MaxLength = 5
        Me.txtNumeroEmpresaCredicoop.Name = "txtNumeroEmpresaCredicoop"
        Me.txtNumeroEmpresaCredicoop.Size = New System.Drawing.Size(45, 20)
        Me.txtNumeroEmpresaCredicoop.TabIndex = 1
        Me.txtNumeroEmpresaCredicoop.Tag = ""
        Me.txtNumeroEmpresaCredicoop.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNumeroEmpresaCredicoop
        '
        Me.lblNumeroEmpresaCredicoop.AutoSize = True
        Me.lblNumeroEmpresaCredicoop.LabelAsoc = Nothing
        Me.lblNumeroEmpresaCredicoop.Location = New System.Drawing.Point(12, 26)
        Me.lblNumeroEmpresaCredicoop.Name = "lblNumeroEmpresaCredicoop"
        Me.lblNumeroEmpresaCredicoop.Size = New System.Drawing.Size(154, 13)
        Me.lblNumeroEmpresaCredicoop.TabIndex = 0
        Me.lblNumeroEmpresaCredicoop.Text = "Numero de Empresa Credicoop"
        '
        'chbLiquidacionUtilizaGastosOperativos
        '
        Me.chbLiquidacionUtilizaGastosOperativos.AutoSize = True
        Me.chbLiquidacionUtilizaGastosOperativos.BindearPropiedadControl = Nothing
        Me.chbLiquidacionUtilizaGastosOperativos.BindearPropiedadEntidad = Nothing
        Me.chbLiquidacionUtilizaGastosOperativos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbLiquidacionUtilizaGastosOperativos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbLiquidacionUtilizaGastosOperativos.IsPK = False
        Me.chbLiquidacionUtilizaGastosOperativos.IsRequired = False
        Me.chbLiquidacionUtilizaGastosOperativos.Key = Nothing
        Me.chbLiquidacionUtilizaGastosOperativos.LabelAsoc = Nothing
        Me.chbLiquidacionUtilizaGastosOperativos.Location = New System.Drawing.Point(490, 314)
        Me.chbLiquidacionUtilizaGastosOperativos.Name = "chbLiquidacionUtilizaGastosOperativos"
        Me.chbLiquidacionUtilizaGastosOperativos.Size = New System.Drawing.Size(201, 17)
        Me.chbLiquidacionUtilizaGastosOperativos.TabIndex = 17
        Me.chbLiquidacionUtilizaGastosOperativos.Text = "Liquidacion Utiliza Gastos Operativos"
        Me.chbLiquidacionUtilizaGastosOperativos.UseVisualStyleBackColor = True
        '
        'chbExpensasPasajeMovimientoTomaComprobanteCompleto
        '
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.AutoSize = True
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.BindearPropiedadControl = Nothing
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.BindearPropiedadEntidad = Nothing
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.ForeColorFocus = System.Drawing.Color.Red
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.IsPK = False
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.IsRequired = False
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.Key = Nothing
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.LabelAsoc = Nothing
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.Location = New System.Drawing.Point(11, 285)
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.Name = "chbExpensasPasajeMovimientoTomaComprobanteCompleto"
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.Size = New System.Drawing.Size(272, 17)
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.TabIndex = 16
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.Text = "Pasaje de Movimientos toma comprobante completo"
        Me.chbExpensasPasajeMovimientoTomaComprobanteCompleto.UseVisualStyleBackColor = True
        '
        'chbLiquidacionTomaExpensasCategoria
        '
        Me.chbLiquidacionTomaExpensasCategoria.AutoSize = True
        Me.chbLiquidacionTomaExpensasCategoria.BindearPropiedadControl = Nothing
        Me.chbLiquidacionTomaExpensasCategoria.BindearPropiedadEntidad = Nothing
        Me.chbLiquidacionTomaExpensasCategoria.ForeColorFocus = System.Drawing.Color.Red
        Me.chbLiquidacionTomaExpensasCategoria.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbLiquidacionTomaExpensasCategoria.IsPK = False
        Me.chbLiquidacionTomaExpensasCategoria.IsRequired = False
        Me.chbLiquidacionTomaExpensasCategoria.Key = Nothing
        Me.chbLiquidacionTomaExpensasCategoria.LabelAsoc = Nothing
        Me.chbLiquidacionTomaExpensasCategoria.Location = New System.Drawing.Point(490, 285)
        Me.chbLiquidacionTomaExpensasCategoria.Name = "chbLiquidacionTomaExpensasCategoria"
        Me.chbLiquidacionTomaExpensasCategoria.Size = New System.Drawing.Size(219, 17)
        Me.chbLiquidacionTomaExpensasCategoria.TabIndex = 15
        Me.chbLiquidacionTomaExpensasCategoria.Text = "Toma Expensas del valor de la Categoria"
        Me.chbLiquidacionTomaExpensasCategoria.UseVisualStyleBackColor = True
        '
        'chbLiquidaAlquilerExpensasSeparado
        '
        Me.chbLiquidaAlquilerExpensasSeparado.AutoSize = True
        Me.chbLiquidaAlquilerExpensasSeparado.BindearPropiedadControl = Nothing
        Me.chbLiquidaAlquilerExpensasSeparado.BindearPropiedadEntidad = Nothing
        Me.chbLiquidaAlquilerExpensasSeparado.ForeColorFocus = System.Drawing.Color.Red
        Me.chbLiquidaAlquilerExpensasSeparado.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbLiquidaAlquilerExpensasSeparado.IsPK = False
        Me.chbLiquidaAlquilerExpensasSeparado.IsRequired = False
        Me.chbLiquidaAlquilerExpensasSeparado.Key = Nothing
        Me.chbLiquidaAlquilerExpensasSeparado.LabelAsoc = Nothing
        Me.chbLiquidaAlquilerExpensasSeparado.Location = New System.Drawing.Point(490, 257)
        Me.chbLiquidaAlquilerExpensasSeparado.Name = "chbLiquidaAlquilerExpensasSeparado"
        Me.chbLiquidaAlquilerExpensasSeparado.Size = New System.Drawing.Size(214, 17)
        Me.chbLiquidaAlquilerExpensasSeparado.TabIndex = 14
        Me.chbLiquidaAlquilerExpensasSeparado.Text = "Liquida Alquiler y Expensa por separado"
        Me.chbLiquidaAlquilerExpensasSeparado.UseVisualStyleBackColor = True
        '
        'lblExpensasRegistraComprasPor
        '
        Me.lblExpensasRegistraComprasPor.AutoSize = True
        Me.lblExpensasRegistraComprasPor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExpensasRegistraComprasPor.LabelAsoc = Nothing
        Me.lblExpensasRegistraComprasPor.Location = New System.Drawing.Point(8, 257)
        Me.lblExpensasRegistraComprasPor.Name = "lblExpensasRegistraComprasPor"
        Me.lblExpensasRegistraComprasPor.Size = New System.Drawing.Size(107, 13)
        Me.lblExpensasRegistraComprasPor.TabIndex = 12
        Me.lblExpensasRegistraComprasPor.Text = "Registra compras por"
        '
        'lblCargosCalcularPor
        '
        Me.lblCargosCalcularPor.AutoSize = True
        Me.lblCargosCalcularPor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCargosCalcularPor.LabelAsoc = Nothing
        Me.lblCargosCalcularPor.Location = New System.Drawing.Point(357, 224)
        Me.lblCargosCalcularPor.Name = "lblCargosCalcularPor"
        Me.lblCargosCalcularPor.Size = New System.Drawing.Size(124, 13)
        Me.lblCargosCalcularPor.TabIndex = 10
        Me.lblCargosCalcularPor.Text = "Liquidacion: Calcular Por"
        '
        'txtMailCopiaOcultaFacturaCargos
        '
        Me.txtMailCopiaOcultaFacturaCargos.BindearPropiedadControl = Nothing
        Me.txtMailCopiaOcultaFacturaCargos.BindearPropiedadEntidad = Nothing
        Me.txtMailCopiaOcultaFacturaCargos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMailCopiaOcultaFacturaCargos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMailCopiaOcultaFacturaCargos.Formato = ""
        Me.txtMailCopiaOcultaFacturaCargos.IsDecimal = False
        Me.txtMailCopiaOcultaFacturaCargos.IsNumber = False
        Me.txtMailCopiaOcultaFacturaCargos.IsPK = False
        Me.txtMailCopiaOcultaFacturaCargos.IsRequired = False
        Me.txtMailCopiaOcultaFacturaCargos.Key = ""
        Me.txtMailCopiaOcultaFacturaCargos.LabelAsoc = Nothing
        Me.txtMailCopiaOcultaFacturaCargos.Location = New System.Drawing.Point(207, 68)
        Me.txtMailCopiaOcultaFacturaCargos.Name = "txtMailCopiaOcultaFacturaCargos"
        Me.txtMailCopiaOcultaFacturaCargos.Size = New System.Drawing.Size(173, 20)
        Me.txtMailCopiaOcultaFacturaCargos.TabIndex = 5
        '
        'lblMailCopiaOcultaFacturaCargos
        '
        Me.lblMailCopiaOcultaFacturaCargos.AutoSize = True
        Me.lblMailCopiaOcultaFacturaCargos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMailCopiaOcultaFacturaCargos.LabelAsoc = Nothing
        Me.lblMailCopiaOcultaFacturaCargos.Location = New System.Drawing.Point(8, 71)
        Me.lblMailCopiaOcultaFacturaCargos.Name = "lblMailCopiaOcultaFacturaCargos"
        Me.lblMailCopiaOcultaFacturaCargos.Size = New System.Drawing.Size(191, 13)
        Me.lblMailCopiaOcultaFacturaCargos.TabIndex = 4
        Me.lblMailCopiaOcultaFacturaCargos.Text = "Email Copia Oculta Facturas de Cargos"
        '
        'lblComprobantePagoInversionistas
        '
        Me.lblComprobantePagoInversionistas.AutoSize = True
        Me.lblComprobantePagoInversionistas.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblComprobantePagoInversionistas.LabelAsoc = Nothing
        Me.lblComprobantePagoInversionistas.Location = New System.Drawing.Point(8, 224)
        Me.lblComprobantePagoInversionistas.Name = "lblComprobantePagoInversionistas"
        Me.lblComprobantePagoInversionistas.Size = New System.Drawing.Size(189, 13)
        Me.lblComprobantePagoInversionistas.TabIndex = 8
        Me.lblComprobantePagoInversionistas.Text = "Comprobante de Pago a Inversionistas"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtNumeroComercioMaster)
        Me.GroupBox4.Controls.Add(Me.lblComercioMaster)
        Me.GroupBox4.Location = New System.Drawing.Point(389, 151)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(301, 60)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "MASTER"
        '
        'txtNumeroComercioMaster
        '
        Me.txtNumeroComercioMaster.BindearPropiedadControl = ""
        Me.txtNumeroComercioMaster.BindearPropiedadEntidad = ""
        Me.txtNumeroComercioMaster.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumeroComercioMaster.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumeroComercioMaster.Formato = ""
        Me.txtNumeroComercioMaster.IsDecimal = False
        Me.txtNumeroComercioMaster.IsNumber = True
        Me.txtNumeroComercioMaster.IsPK = False
        Me.txtNumeroComercioMaster.IsRequired = False
        Me.txtNumeroComercioMaster.Key = ""
        Me.txtNumeroComercioMaster.LabelAsoc = Me.lblComercioMaster
        Me.txtNumeroComercioMaster.Location = New System.Drawing.Point(150, 21)
        Me.txtNumeroComercioMaster.MaxLength = 20
        Me.txtNumeroComercioMaster.Name = "txtNumeroComercioMaster"
        Me.txtNumeroComercioMaster.Size = New System.Drawing.Size(128, 20)
        Me.txtNumeroComercioMaster.TabIndex = 1
        Me.txtNumeroComercioMaster.Tag = "NROCOMERCIOMASTER"
        Me.txtNumeroComercioMaster.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblComercioMaster
        '
        Me.lblComercioMaster.AutoSize = True
        Me.lblComercioMaster.LabelAsoc = Nothing
        Me.lblComercioMaster.Location = New System.Drawing.Point(15, 24)
        Me.lblComercioMaster.Name = "lblComercioMaster"
        Me.lblComercioMaster.Size = New System.Drawing.Size(106, 13)
        Me.lblComercioMaster.TabIndex = 0
        Me.lblComercioMaster.Text = "Numero de Comercio"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtNumeroEstablecimentoVisa)
        Me.GroupBox3.Controls.Add(Me.lblEstablecimientoVisa)
        Me.GroupBox3.Location = New System.Drawing.Point(389, 95)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(301, 51)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "VISA"
        '
        'txtNumeroEstablecimentoVisa
        '
        Me.txtNumeroEstablecimentoVisa.BindearPropiedadControl = ""
        Me.txtNumeroEstablecimentoVisa.BindearPropiedadEntidad = ""
        Me.txtNumeroEstablecimentoVisa.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumeroEstablecimentoVisa.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumeroEstablecimentoVisa.Formato = ""
        Me.txtNumeroEstablecimentoVisa.IsDecimal = False
        Me.txtNumeroEstablecimentoVisa.IsNumber = True
        Me.txtNumeroEstablecimentoVisa.IsPK = False
        Me.txtNumeroEstablecimentoVisa.IsRequired = False
        Me.txtNumeroEstablecimentoVisa.Key = ""
        Me.txtNumeroEstablecimentoVisa.LabelAsoc = Me.lblEstablecimientoVisa
        Me.txtNumeroEstablecimentoVisa.Location = New System.Drawing.Point(153, 17)
        Me.txtNumeroEstablecimentoVisa.MaxLength = 20
        Me.txtNumeroEstablecimentoVisa.Name = "txtNumeroEstablecimentoVisa"
        Me.txtNumeroEstablecimentoVisa.Size = New System.Drawing.Size(128, 20)
        Me.txtNumeroEstablecimentoVisa.TabIndex = 1
        Me.txtNumeroEstablecimentoVisa.Tag = "NROESTABLECIMIENTOVISA"
        Me.txtNumeroEstablecimentoVisa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEstablecimientoVisa
        '
        Me.lblEstablecimientoVisa.AutoSize = True
        Me.lblEstablecimientoVisa.LabelAsoc = Nothing
        Me.lblEstablecimientoVisa.Location = New System.Drawing.Point(11, 20)
        Me.lblEstablecimientoVisa.Name = "lblEstablecimientoVisa"
        Me.lblEstablecimientoVisa.Size = New System.Drawing.Size(136, 13)
        Me.lblEstablecimientoVisa.TabIndex = 0
        Me.lblEstablecimientoVisa.Text = "Numero de Establecimiento"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtNumeroEmpresaBanelco)
        Me.GroupBox2.Controls.Add(Me.lblNumeroEmpresaBanelco)
        Me.GroupBox2.Location = New System.Drawing.Point(389, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(232, 64)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pago Mis Cuentas"
        '
        'txtNumeroEmpresaBanelco
        '
        Me.txtNumeroEmpresaBanelco.BindearPropiedadControl = ""
        Me.txtNumeroEmpresaBanelco.BindearPropiedadEntidad = ""
        Me.txtNumeroEmpresaBanelco.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumeroEmpresaBanelco.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumeroEmpresaBanelco.Formato = ""
        Me.txtNumeroEmpresaBanelco.IsDecimal = False
        Me.txtNumeroEmpresaBanelco.IsNumber = True
        Me.txtNumeroEmpresaBanelco.IsPK = False
        Me.txtNumeroEmpresaBanelco.IsRequired = False
        Me.txtNumeroEmpresaBanelco.Key = ""
        Me.txtNumeroEmpresaBanelco.LabelAsoc = Me.lblNumeroEmpresaBanelco
        Me.txtNumeroEmpresaBanelco.Location = New System.Drawing.Point(180, 22)
        Me.txtNumeroEmpresaBanelco.MaxLength = 4
        Me.txtNumeroEmpresaBanelco.Name = "txtNumeroEmpresaBanelco"
        Me.txtNumeroEmpresaBanelco.Size = New System.Drawing.Size(45, 20)
        Me.txtNumeroEmpresaBanelco.TabIndex = 1
        Me.txtNumeroEmpresaBanelco.Tag = "NROEMPRESABANELCO"
        Me.txtNumeroEmpresaBanelco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNumeroEmpresaBanelco
        '
        Me.lblNumeroEmpresaBanelco.AutoSize = True
        Me.lblNumeroEmpresaBanelco.LabelAsoc = Nothing
        Me.lblNumeroEmpresaBanelco.Location = New System.Drawing.Point(15, 26)
        Me.lblNumeroEmpresaBanelco.Name = "lblNumeroEmpresaBanelco"
        Me.lblNumeroEmpresaBanelco.Size = New System.Drawing.Size(151, 13)
        Me.lblNumeroEmpresaBanelco.TabIndex = 0
        Me.lblNumeroEmpresaBanelco.Text = "Numero de Empresa (Banelco)"
        '
        'grbPagoAInversionistas
        '
        Me.grbPagoAInversionistas.Controls.Add(Me.txtSucursalBancoPagoAInversionistas)
        Me.grbPagoAInversionistas.Controls.Add(Me.lblSucursalBancoPagoAInversionistas)
        Me.grbPagoAInversionistas.Controls.Add(Me.txtIdentificacionFirmanteMacro)
        Me.grbPagoAInversionistas.Controls.Add(Me.lblIdentificacionFirmandoMacro)
        Me.grbPagoAInversionistas.Controls.Add(Me.txtCuentaPagoaInversionistas)
        Me.grbPagoAInversionistas.Controls.Add(Me.lblCuentaPagoaInversionistas)
        Me.grbPagoAInversionistas.Location = New System.Drawing.Point(11, 95)
        Me.grbPagoAInversionistas.Name = "grbPagoAInversionistas"
        Me.grbPagoAInversionistas.Size = New System.Drawing.Size(369, 116)
        Me.grbPagoAInversionistas.TabIndex = 5
        Me.grbPagoAInversionistas.TabStop = False
        Me.grbPagoAInversionistas.Text = "Pago a Inversionistas (Banco MACRO)"
        '
        'txtSucursalBancoPagoAInversionistas
        '
        Me.txtSucursalBancoPagoAInversionistas.BindearPropiedadControl = "Text"
        Me.txtSucursalBancoPagoAInversionistas.BindearPropiedadEntidad = "IdBancoSucursal"
        Me.txtSucursalBancoPagoAInversionistas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSucursalBancoPagoAInversionistas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSucursalBancoPagoAInversionistas.Formato = ""
        Me.txtSucursalBancoPagoAInversionistas.IsDecimal = False
        Me.txtSucursalBancoPagoAInversionistas.IsNumber = True
        Me.txtSucursalBancoPagoAInversionistas.IsPK = False
        Me.txtSucursalBancoPagoAInversionistas.IsRequired = False
        Me.txtSucursalBancoPagoAInversionistas.Key = ""
        Me.txtSucursalBancoPagoAInversionistas.LabelAsoc = Me.lblSucursalBancoPagoAInversionistas
        Me.txtSucursalBancoPagoAInversionistas.Location = New System.Drawing.Point(196, 23)
        Me.txtSucursalBancoPagoAInversionistas.MaxLength = 5
        Me.txtSucursalBancoPagoAInversionistas.Name = "txtSucursalBancoPagoAInversionistas"
        Me.txtSucursalBancoPagoAInversionistas.Size = New System.Drawing.Size(45, 20)
        Me.txtSucursalBancoPagoAInversionistas.TabIndex = 1
        Me.txtSucursalBancoPagoAInversionistas.Tag = "SUCURSALBANCOPAGOAINVERSIONISTAS"
        Me.txtSucursalBancoPagoAInversionistas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSucursalBancoPagoAInversionistas
        '
        Me.lblSucursalBancoPagoAInversionistas.AutoSize = True
        Me.lblSucursalBancoPagoAInversionistas.LabelAsoc = Nothing
        Me.lblSucursalBancoPagoAInversionistas.Location = New System.Drawing.Point(13, 27)
        Me.lblSucursalBancoPagoAInversionistas.Name = "lblSucursalBancoPagoAInversionistas"
        Me.lblSucursalBancoPagoAInversionistas.Size = New System.Drawing.Size(151, 13)
        Me.lblSucursalBancoPagoAInversionistas.TabIndex = 0
        Me.lblSucursalBancoPagoAInversionistas.Text = "Sucursal Origen de los Fondos"
        '
        'txtIdentificacionFirmanteMacro
        '
        Me.txtIdentificacionFirmanteMacro.BindearPropiedadControl = Nothing
        Me.txtIdentificacionFirmanteMacro.BindearPropiedadEntidad = Nothing
        Me.txtIdentificacionFirmanteMacro.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdentificacionFirmanteMacro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdentificacionFirmanteMacro.Formato = ""
        Me.txtIdentificacionFirmanteMacro.IsDecimal = False
        Me.txtIdentificacionFirmanteMacro.IsNumber = False
        Me.txtIdentificacionFirmanteMacro.IsPK = False
        Me.txtIdentificacionFirmanteMacro.IsRequired = False
        Me.txtIdentificacionFirmanteMacro.Key = ""
        Me.txtIdentificacionFirmanteMacro.LabelAsoc = Me.lblIdentificacionFirmandoMacro
        Me.txtIdentificacionFirmanteMacro.Location = New System.Drawing.Point(196, 82)
        Me.txtIdentificacionFirmanteMacro.MaxLength = 10
        Me.txtIdentificacionFirmanteMacro.Name = "txtIdentificacionFirmanteMacro"
        Me.txtIdentificacionFirmanteMacro.Size = New System.Drawing.Size(113, 20)
        Me.txtIdentificacionFirmanteMacro.TabIndex = 5
        Me.txtIdentificacionFirmanteMacro.Tag = "IDENTIFICACIONFIRMANTEMACRO"
        '
        'lblIdentificacionFirmandoMacro
        '
        Me.lblIdentificacionFirmandoMacro.AutoSize = True
        Me.lblIdentificacionFirmandoMacro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblIdentificacionFirmandoMacro.LabelAsoc = Nothing
        Me.lblIdentificacionFirmandoMacro.Location = New System.Drawing.Point(13, 85)
        Me.lblIdentificacionFirmandoMacro.Name = "lblIdentificacionFirmandoMacro"
        Me.lblIdentificacionFirmandoMacro.Size = New System.Drawing.Size(130, 13)
        Me.lblIdentificacionFirmandoMacro.TabIndex = 4
        Me.lblIdentificacionFirmandoMacro.Text = "Identificación del Firmante"
        '
        'txtCuentaPagoaInversionistas
        '
        Me.txtCuentaPagoaInversionistas.BindearPropiedadControl = Nothing
        Me.txtCuentaPagoaInversionistas.BindearPropiedadEntidad = Nothing
        Me.txtCuentaPagoaInversionistas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCuentaPagoaInversionistas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCuentaPagoaInversionistas.Formato = ""
        Me.txtCuentaPagoaInversionistas.IsDecimal = False
        Me.txtCuentaPagoaInversionistas.IsNumber = True
        Me.txtCuentaPagoaInversionistas.IsPK = False
        Me.txtCuentaPagoaInversionistas.IsRequired = False
        Me.txtCuentaPagoaInversionistas.Key = ""
        Me.txtCuentaPagoaInversionistas.LabelAsoc = Me.lblCuentaPagoaInversionistas
        Me.txtCuentaPagoaInversionistas.Location = New System.Drawing.Point(196, 50)
        Me.txtCuentaPagoaInversionistas.MaxLength = 22
        Me.txtCuentaPagoaInversionistas.Name = "txtCuentaPagoaInversionistas"
        Me.txtCuentaPagoaInversionistas.Size = New System.Drawing.Size(160, 20)
        Me.txtCuentaPagoaInversionistas.TabIndex = 3
        Me.txtCuentaPagoaInversionistas.Tag = "CUENTAPAGOAINVERSIONISTAS"
        Me.txtCuentaPagoaInversionistas.Text = "0"
        Me.txtCuentaPagoaInversionistas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCuentaPagoaInversionistas
        '
        Me.lblCuentaPagoaInversionistas.AutoSize = True
        Me.lblCuentaPagoaInversionistas.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCuentaPagoaInversionistas.LabelAsoc = Nothing
        Me.lblCuentaPagoaInversionistas.Location = New System.Drawing.Point(13, 53)
        Me.lblCuentaPagoaInversionistas.Name = "lblCuentaPagoaInversionistas"
        Me.lblCuentaPagoaInversionistas.Size = New System.Drawing.Size(165, 13)
        Me.lblCuentaPagoaInversionistas.TabIndex = 2
        Me.lblCuentaPagoaInversionistas.Text = "Numero de Cuenta de los Fondos"
        '
        'txtDiasExencionExpensas
        '
        Me.txtDiasExencionExpensas.BindearPropiedadControl = Nothing
        Me.txtDiasExencionExpensas.BindearPropiedadEntidad = Nothing
        Me.txtDiasExencionExpensas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDiasExencionExpensas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDiasExencionExpensas.Formato = ""
        Me.txtDiasExencionExpensas.IsDecimal = False
        Me.txtDiasExencionExpensas.IsNumber = True
        Me.txtDiasExencionExpensas.IsPK = False
        Me.txtDiasExencionExpensas.IsRequired = False
        Me.txtDiasExencionExpensas.Key = ""
        Me.txtDiasExencionExpensas.LabelAsoc = Me.lblDiasExencionExpensas
        Me.txtDiasExencionExpensas.Location = New System.Drawing.Point(332, 42)
        Me.txtDiasExencionExpensas.MaxLength = 6
        Me.txtDiasExencionExpensas.Name = "txtDiasExencionExpensas"
        Me.txtDiasExencionExpensas.Size = New System.Drawing.Size(48, 20)
        Me.txtDiasExencionExpensas.TabIndex = 4
        Me.txtDiasExencionExpensas.Text = "0"
        Me.txtDiasExencionExpensas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDiaDeCorteExpensas
        '
        Me.lblDiaDeCorteExpensas.AutoSize = True
        Me.lblDiaDeCorteExpensas.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDiaDeCorteExpensas.LabelAsoc = Nothing
        Me.lblDiaDeCorteExpensas.Location = New System.Drawing.Point(8, 45)
        Me.lblDiaDeCorteExpensas.Name = "lblDiaDeCorteExpensas"
        Me.lblDiaDeCorteExpensas.Size = New System.Drawing.Size(117, 13)
        Me.lblDiaDeCorteExpensas.TabIndex = 2
        Me.lblDiaDeCorteExpensas.Text = "Día de Corte Expensas"
        '
        'txtDiaDeCorteExpensas
        '
        Me.txtDiaDeCorteExpensas.BindearPropiedadControl = Nothing
        Me.txtDiaDeCorteExpensas.BindearPropiedadEntidad = Nothing
        Me.txtDiaDeCorteExpensas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDiaDeCorteExpensas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDiaDeCorteExpensas.Formato = ""
        Me.txtDiaDeCorteExpensas.IsDecimal = False
        Me.txtDiaDeCorteExpensas.IsNumber = True
        Me.txtDiaDeCorteExpensas.IsPK = False
        Me.txtDiaDeCorteExpensas.IsRequired = False
        Me.txtDiaDeCorteExpensas.Key = ""
        Me.txtDiaDeCorteExpensas.LabelAsoc = Me.lblDiaDeCorteExpensas
        Me.txtDiaDeCorteExpensas.Location = New System.Drawing.Point(207, 42)
        Me.txtDiaDeCorteExpensas.MaxLength = 6
        Me.txtDiaDeCorteExpensas.Name = "txtDiaDeCorteExpensas"
        Me.txtDiaDeCorteExpensas.Size = New System.Drawing.Size(48, 20)
        Me.txtDiaDeCorteExpensas.TabIndex = 3
        Me.txtDiaDeCorteExpensas.Tag = "DIACORTEEXPENSAS"
        Me.txtDiaDeCorteExpensas.Text = "0"
        Me.txtDiaDeCorteExpensas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDiasExencionExpensas
        '
        Me.lblDiasExencionExpensas.AutoSize = True
        Me.lblDiasExencionExpensas.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDiasExencionExpensas.LabelAsoc = Nothing
        Me.lblDiasExencionExpensas.Location = New System.Drawing.Point(260, 45)
        Me.lblDiasExencionExpensas.Name = "lblDiasExencionExpensas"
        Me.lblDiasExencionExpensas.Size = New System.Drawing.Size(66, 13)
        Me.lblDiasExencionExpensas.TabIndex = 2
        Me.lblDiasExencionExpensas.Text = "Días Exento"
        '
        'txtValorExpensasDeAccionInversionista
        '
        Me.txtValorExpensasDeAccionInversionista.BindearPropiedadControl = Nothing
        Me.txtValorExpensasDeAccionInversionista.BindearPropiedadEntidad = Nothing
        Me.txtValorExpensasDeAccionInversionista.ForeColorFocus = System.Drawing.Color.Red
        Me.txtValorExpensasDeAccionInversionista.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtValorExpensasDeAccionInversionista.Formato = "#0.00"
        Me.txtValorExpensasDeAccionInversionista.IsDecimal = True
        Me.txtValorExpensasDeAccionInversionista.IsNumber = True
        Me.txtValorExpensasDeAccionInversionista.IsPK = False
        Me.txtValorExpensasDeAccionInversionista.IsRequired = False
        Me.txtValorExpensasDeAccionInversionista.Key = ""
        Me.txtValorExpensasDeAccionInversionista.LabelAsoc = Me.lblValorExpensasDeAccionInversionista
        Me.txtValorExpensasDeAccionInversionista.Location = New System.Drawing.Point(207, 16)
        Me.txtValorExpensasDeAccionInversionista.MaxLength = 6
        Me.txtValorExpensasDeAccionInversionista.Name = "txtValorExpensasDeAccionInversionista"
        Me.txtValorExpensasDeAccionInversionista.Size = New System.Drawing.Size(48, 20)
        Me.txtValorExpensasDeAccionInversionista.TabIndex = 1
        Me.txtValorExpensasDeAccionInversionista.Tag = "VALOREXPENSASDEACCIONINVERSIONISTA"
        Me.txtValorExpensasDeAccionInversionista.Text = "0,00"
        Me.txtValorExpensasDeAccionInversionista.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblValorExpensasDeAccionInversionista
        '
        Me.lblValorExpensasDeAccionInversionista.AutoSize = True
        Me.lblValorExpensasDeAccionInversionista.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblValorExpensasDeAccionInversionista.LabelAsoc = Nothing
        Me.lblValorExpensasDeAccionInversionista.Location = New System.Drawing.Point(8, 19)
        Me.lblValorExpensasDeAccionInversionista.Name = "lblValorExpensasDeAccionInversionista"
        Me.lblValorExpensasDeAccionInversionista.Size = New System.Drawing.Size(193, 13)
        Me.lblValorExpensasDeAccionInversionista.TabIndex = 0
        Me.lblValorExpensasDeAccionInversionista.Text = "Valor Expensas de Accion Inversionista"
        '
        'cmbCargosCalcularPor
        '
        Me.cmbCargosCalcularPor.BindearPropiedadControl = Nothing
        Me.cmbCargosCalcularPor.BindearPropiedadEntidad = Nothing
        Me.cmbCargosCalcularPor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCargosCalcularPor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCargosCalcularPor.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCargosCalcularPor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCargosCalcularPor.FormattingEnabled = True
        Me.cmbCargosCalcularPor.IsPK = False
        Me.cmbCargosCalcularPor.IsRequired = False
        Me.cmbCargosCalcularPor.Items.AddRange(New Object() {"ACCION", "CAMA"})
        Me.cmbCargosCalcularPor.Key = Nothing
        Me.cmbCargosCalcularPor.LabelAsoc = Nothing
        Me.cmbCargosCalcularPor.Location = New System.Drawing.Point(490, 220)
        Me.cmbCargosCalcularPor.Name = "cmbCargosCalcularPor"
        Me.cmbCargosCalcularPor.Size = New System.Drawing.Size(92, 21)
        Me.cmbCargosCalcularPor.TabIndex = 11
        Me.cmbCargosCalcularPor.Tag = "CARGOSCALCULARPOR"
        '
        'cmbExpensasRegistraComprasPor
        '
        Me.cmbExpensasRegistraComprasPor.BindearPropiedadControl = Nothing
        Me.cmbExpensasRegistraComprasPor.BindearPropiedadEntidad = Nothing
        Me.cmbExpensasRegistraComprasPor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExpensasRegistraComprasPor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbExpensasRegistraComprasPor.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbExpensasRegistraComprasPor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbExpensasRegistraComprasPor.FormattingEnabled = True
        Me.cmbExpensasRegistraComprasPor.IsPK = False
        Me.cmbExpensasRegistraComprasPor.IsRequired = False
        Me.cmbExpensasRegistraComprasPor.ItemHeight = 13
        Me.cmbExpensasRegistraComprasPor.Key = Nothing
        Me.cmbExpensasRegistraComprasPor.LabelAsoc = Me.lblExpensasRegistraComprasPor
        Me.cmbExpensasRegistraComprasPor.Location = New System.Drawing.Point(207, 254)
        Me.cmbExpensasRegistraComprasPor.Name = "cmbExpensasRegistraComprasPor"
        Me.cmbExpensasRegistraComprasPor.Size = New System.Drawing.Size(141, 21)
        Me.cmbExpensasRegistraComprasPor.TabIndex = 13
        '
        'cmbTiposComprobantesRec
        '
        Me.cmbTiposComprobantesRec.BindearPropiedadControl = Nothing
        Me.cmbTiposComprobantesRec.BindearPropiedadEntidad = Nothing
        Me.cmbTiposComprobantesRec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTiposComprobantesRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbTiposComprobantesRec.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTiposComprobantesRec.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTiposComprobantesRec.FormattingEnabled = True
        Me.cmbTiposComprobantesRec.IsPK = False
        Me.cmbTiposComprobantesRec.IsRequired = False
        Me.cmbTiposComprobantesRec.ItemHeight = 13
        Me.cmbTiposComprobantesRec.Key = Nothing
        Me.cmbTiposComprobantesRec.LabelAsoc = Nothing
        Me.cmbTiposComprobantesRec.Location = New System.Drawing.Point(207, 220)
        Me.cmbTiposComprobantesRec.Name = "cmbTiposComprobantesRec"
        Me.cmbTiposComprobantesRec.Size = New System.Drawing.Size(141, 21)
        Me.cmbTiposComprobantesRec.TabIndex = 9
        Me.cmbTiposComprobantesRec.Tag = "COMPROBANTEPAGOINVERSIONISTAS"
        '
        'tbpCargosConceptos
        '
        Me.tbpCargosConceptos.Controls.Add(Me.TableLayoutPanel2)
        Me.tbpCargosConceptos.Location = New System.Drawing.Point(4, 22)
        Me.tbpCargosConceptos.Name = "tbpCargosConceptos"
        Me.tbpCargosConceptos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpCargosConceptos.Size = New System.Drawing.Size(872, 355)
        Me.tbpCargosConceptos.TabIndex = 17
        Me.tbpCargosConceptos.Text = "Cargos - Conceptos"
        Me.tbpCargosConceptos.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel2.Controls.Add(Me.chbGastosAdministrativosCero, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox5, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox6, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox8, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox9, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chbMuestraEmbarcacionEnfactura, 1, 2)
    End Sub

End Class
