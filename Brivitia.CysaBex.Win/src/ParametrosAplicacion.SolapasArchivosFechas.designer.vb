Partial Class ParametrosAplicacion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.cmbFechaFacturaLiquido.Name = "cmbFechaFacturaLiquido"
        Me.cmbFechaFacturaLiquido.Size = New System.Drawing.Size(158, 21)
        Me.cmbFechaFacturaLiquido.TabIndex = 3
        Me.lblPeriodoFacturaLiquido.AutoSize = True
        Me.lblPeriodoFacturaLiquido.LabelAsoc = Nothing
        Me.lblPeriodoFacturaLiquido.Location = New System.Drawing.Point(3, 57)
        Me.lblPeriodoFacturaLiquido.Name = "lblPeriodoFacturaLiquido"
        Me.lblPeriodoFacturaLiquido.Size = New System.Drawing.Size(105, 13)
        Me.lblPeriodoFacturaLiquido.TabIndex = 4
        Me.lblPeriodoFacturaLiquido.Text = "Facturar con periodo"
        Me.cmbPeriodoFacturaLiquido.BindearPropiedadControl = Nothing
        Me.cmbPeriodoFacturaLiquido.BindearPropiedadEntidad = Nothing
        Me.cmbPeriodoFacturaLiquido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPeriodoFacturaLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbPeriodoFacturaLiquido.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPeriodoFacturaLiquido.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPeriodoFacturaLiquido.FormattingEnabled = True
        Me.cmbPeriodoFacturaLiquido.IsPK = False
        Me.cmbPeriodoFacturaLiquido.IsRequired = False
        Me.cmbPeriodoFacturaLiquido.ItemHeight = 13
        Me.cmbPeriodoFacturaLiquido.Key = Nothing
        Me.cmbPeriodoFacturaLiquido.LabelAsoc = Me.lblPeriodoFacturaLiquido
        Me.cmbPeriodoFacturaLiquido.Location = New System.Drawing.Point(117, 60)
        Me.cmbPeriodoFacturaLiquido.Name = "cmbPeriodoFacturaLiquido"
        Me.cmbPeriodoFacturaLiquido.Size = New System.Drawing.Size(158, 21)
        Me.cmbPeriodoFacturaLiquido.TabIndex = 5
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox9.Location = New System.Drawing.Point(579, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(284, 132)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Facturas a Inversionistas"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.lblFormaPagoInversionistas, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.cmbFormaPagoInversionistas, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.lblCargosConceptoInversionistasTipoComprobante, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.cmbCargosConceptoInversionistasTiposComprobantes, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(278, 113)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'lblFormaPagoInversionistas
        '
        Me.lblFormaPagoInversionistas.AutoSize = True
        Me.lblFormaPagoInversionistas.LabelAsoc = Nothing
        Me.lblFormaPagoInversionistas.Location = New System.Drawing.Point(3, 30)
        Me.lblFormaPagoInversionistas.Name = "lblFormaPagoInversionistas"
        Me.lblFormaPagoInversionistas.Size = New System.Drawing.Size(79, 13)
        Me.lblFormaPagoInversionistas.TabIndex = 2
        Me.lblFormaPagoInversionistas.Text = "Forma de Pago"
        '
        'cmbFormaPagoInversionistas
        '
        Me.cmbFormaPagoInversionistas.BindearPropiedadControl = Nothing
        Me.cmbFormaPagoInversionistas.BindearPropiedadEntidad = Nothing
        Me.cmbFormaPagoInversionistas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFormaPagoInversionistas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbFormaPagoInversionistas.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbFormaPagoInversionistas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbFormaPagoInversionistas.FormattingEnabled = True
        Me.cmbFormaPagoInversionistas.IsPK = False
        Me.cmbFormaPagoInversionistas.IsRequired = False
        Me.cmbFormaPagoInversionistas.ItemHeight = 13
        Me.cmbFormaPagoInversionistas.Key = Nothing
        Me.cmbFormaPagoInversionistas.LabelAsoc = Me.lblFormaPagoInversionistas
        Me.cmbFormaPagoInversionistas.Location = New System.Drawing.Point(117, 33)
        Me.cmbFormaPagoInversionistas.Name = "cmbFormaPagoInversionistas"
        Me.cmbFormaPagoInversionistas.Size = New System.Drawing.Size(151, 21)
        Me.cmbFormaPagoInversionistas.TabIndex = 3
        '
        'lblCargosConceptoInversionistasTipoComprobante
        '
        Me.lblCargosConceptoInversionistasTipoComprobante.AutoSize = True
        Me.lblCargosConceptoInversionistasTipoComprobante.LabelAsoc = Nothing
        Me.lblCargosConceptoInversionistasTipoComprobante.Location = New System.Drawing.Point(3, 0)
        Me.lblCargosConceptoInversionistasTipoComprobante.Name = "lblCargosConceptoInversionistasTipoComprobante"
        Me.lblCargosConceptoInversionistasTipoComprobante.Size = New System.Drawing.Size(108, 13)
        Me.lblCargosConceptoInversionistasTipoComprobante.TabIndex = 0
        Me.lblCargosConceptoInversionistasTipoComprobante.Text = "Tipo de comprobante"
        '
        'cmbCargosConceptoInversionistasTiposComprobantes
        '
        Me.cmbCargosConceptoInversionistasTiposComprobantes.BindearPropiedadControl = Nothing
        Me.cmbCargosConceptoInversionistasTiposComprobantes.BindearPropiedadEntidad = Nothing
        Me.cmbCargosConceptoInversionistasTiposComprobantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCargosConceptoInversionistasTiposComprobantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCargosConceptoInversionistasTiposComprobantes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCargosConceptoInversionistasTiposComprobantes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCargosConceptoInversionistasTiposComprobantes.FormattingEnabled = True
        Me.cmbCargosConceptoInversionistasTiposComprobantes.IsPK = False
        Me.cmbCargosConceptoInversionistasTiposComprobantes.IsRequired = False
        Me.cmbCargosConceptoInversionistasTiposComprobantes.Key = Nothing
        Me.cmbCargosConceptoInversionistasTiposComprobantes.LabelAsoc = Me.lblCargosConceptoInversionistasTipoComprobante
        Me.cmbCargosConceptoInversionistasTiposComprobantes.Location = New System.Drawing.Point(117, 3)
        Me.cmbCargosConceptoInversionistasTiposComprobantes.Name = "cmbCargosConceptoInversionistasTiposComprobantes"
        Me.cmbCargosConceptoInversionistasTiposComprobantes.Size = New System.Drawing.Size(156, 24)
        Me.cmbCargosConceptoInversionistasTiposComprobantes.TabIndex = 1
        '
        'chbMuestraEmbarcacionEnfactura
        '
        Me.chbMuestraEmbarcacionEnfactura.AutoSize = True
        Me.chbMuestraEmbarcacionEnfactura.BindearPropiedadControl = Nothing
        Me.chbMuestraEmbarcacionEnfactura.BindearPropiedadEntidad = Nothing
        Me.chbMuestraEmbarcacionEnfactura.ForeColorFocus = System.Drawing.Color.Red
        Me.chbMuestraEmbarcacionEnfactura.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbMuestraEmbarcacionEnfactura.IsPK = False
        Me.chbMuestraEmbarcacionEnfactura.IsRequired = False
        Me.chbMuestraEmbarcacionEnfactura.Key = Nothing
        Me.chbMuestraEmbarcacionEnfactura.LabelAsoc = Nothing
        Me.chbMuestraEmbarcacionEnfactura.Location = New System.Drawing.Point(291, 329)
        Me.chbMuestraEmbarcacionEnfactura.Name = "chbMuestraEmbarcacionEnfactura"
        Me.chbMuestraEmbarcacionEnfactura.Size = New System.Drawing.Size(260, 17)
        Me.chbMuestraEmbarcacionEnfactura.TabIndex = 5
        Me.chbMuestraEmbarcacionEnfactura.Text = "Liq. por clientes Muestra Embarcación en Factura"
        Me.chbMuestraEmbarcacionEnfactura.UseVisualStyleBackColor = True
        '
        'tbpArchivos
        '
        Me.tbpArchivos.Controls.Add(Me.chbAltaRecepcionUnPaso)
        Me.tbpArchivos.Controls.Add(Me.chbClienteControlaDNIyCategoria)
        Me.tbpArchivos.Controls.Add(Me.grpDiasAlertaVto)
        Me.tbpArchivos.Controls.Add(Me.GroupBox7)
        Me.tbpArchivos.Controls.Add(Me.txtCodigoPostalClienteDefecto)
        Me.tbpArchivos.Controls.Add(Me.lblCodigoPostalClienteDefecto)
        Me.tbpArchivos.Controls.Add(Me.Label6)
        Me.tbpArchivos.Controls.Add(Me.Label4)
        Me.tbpArchivos.Controls.Add(Me.txtFotoGuardadoAlto)
        Me.tbpArchivos.Controls.Add(Me.txtFotoGuardadoAncho)
        Me.tbpArchivos.Controls.Add(Me.lblResolucionGuardadoFoto)
        Me.tbpArchivos.Controls.Add(Me.Label1)
        Me.tbpArchivos.Controls.Add(Me.txtPorcentajeCalidadFoto)
        Me.tbpArchivos.Controls.Add(Me.lblPorcentajeCalidadFoto)
        Me.tbpArchivos.Controls.Add(Me.Label3)
        Me.tbpArchivos.Controls.Add(Me.txtMaximoTamanioFoto)
        Me.tbpArchivos.Controls.Add(Me.lblMaximoTamanioFoto)
        Me.tbpArchivos.Controls.Add(Me.chbEmbarcacionAlMenosUnTitular)
        Me.tbpArchivos.Controls.Add(Me.chbTraeDatosCuandoIngresa)
        Me.tbpArchivos.Location = New System.Drawing.Point(4, 22)
        Me.tbpArchivos.Name = "tbpArchivos"
        Me.tbpArchivos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpArchivos.Size = New System.Drawing.Size(872, 355)
        Me.tbpArchivos.TabIndex = 11
        Me.tbpArchivos.Text = "Archivos"
        Me.tbpArchivos.UseVisualStyleBackColor = True
        '
        'chbAltaRecepcionUnPaso
        '
        Me.chbAltaRecepcionUnPaso.BindearPropiedadControl = Nothing
        Me.chbAltaRecepcionUnPaso.BindearPropiedadEntidad = Nothing
        Me.chbAltaRecepcionUnPaso.ForeColorFocus = System.Drawing.Color.Red
        Me.chbAltaRecepcionUnPaso.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbAltaRecepcionUnPaso.IsPK = False
        Me.chbAltaRecepcionUnPaso.IsRequired = False
        Me.chbAltaRecepcionUnPaso.Key = Nothing
        Me.chbAltaRecepcionUnPaso.LabelAsoc = Nothing
        Me.chbAltaRecepcionUnPaso.Location = New System.Drawing.Point(19, 316)
        Me.chbAltaRecepcionUnPaso.Name = "chbAltaRecepcionUnPaso"
        Me.chbAltaRecepcionUnPaso.Size = New System.Drawing.Size(309, 28)
        Me.chbAltaRecepcionUnPaso.TabIndex = 19
        Me.chbAltaRecepcionUnPaso.Tag = "CLIENTEALTARECEPCIONUNPASO"
        Me.chbAltaRecepcionUnPaso.Text = "Alta y Recepción de la embarcación en 1 sólo paso"
        Me.chbAltaRecepcionUnPaso.UseVisualStyleBackColor = True
        '
        'chbClienteControlaDNIyCategoria
        '
        Me.chbClienteControlaDNIyCategoria.BindearPropiedadControl = Nothing
        Me.chbClienteControlaDNIyCategoria.BindearPropiedadEntidad = Nothing
        Me.chbClienteControlaDNIyCategoria.ForeColorFocus = System.Drawing.Color.Red
        Me.chbClienteControlaDNIyCategoria.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbClienteControlaDNIyCategoria.IsPK = False
        Me.chbClienteControlaDNIyCategoria.IsRequired = False
        Me.chbClienteControlaDNIyCategoria.Key = Nothing
        Me.chbClienteControlaDNIyCategoria.LabelAsoc = Nothing
        Me.chbClienteControlaDNIyCategoria.Location = New System.Drawing.Point(344, 129)
        Me.chbClienteControlaDNIyCategoria.Name = "chbClienteControlaDNIyCategoria"
        Me.chbClienteControlaDNIyCategoria.Size = New System.Drawing.Size(267, 28)
        Me.chbClienteControlaDNIyCategoria.TabIndex = 18
        Me.chbClienteControlaDNIyCategoria.Tag = "CLIENTECONTROLACATEGORIAYDNI"
        Me.chbClienteControlaDNIyCategoria.Text = "Cliente Controla DNI y Categoría"
        Me.chbClienteControlaDNIyCategoria.UseVisualStyleBackColor = True
        '
        'grpDiasAlertaVto
        '
        Me.grpDiasAlertaVto.Controls.Add(Me.txtDiasAlertaVencimientoMatriculaTramite)
        Me.grpDiasAlertaVto.Controls.Add(Me.lblDiasAlertaVencimientoMatriculaTramite)
        Me.grpDiasAlertaVto.Controls.Add(Me.txtDiasAlertaVencimientoElementosSeguridad)
        Me.grpDiasAlertaVto.Controls.Add(Me.lblDiasAlertaVencimientoElementosSeguridad)
        Me.grpDiasAlertaVto.Controls.Add(Me.Label9)
        Me.grpDiasAlertaVto.Controls.Add(Me.txtDiasAlertaVencimientoCarnetTimonel)
        Me.grpDiasAlertaVto.Controls.Add(Me.Label7)
        Me.grpDiasAlertaVto.Controls.Add(Me.lblDiasAlertaVencimientoCarnetTimonel)
        Me.grpDiasAlertaVto.Controls.Add(Me.Label5)
        Me.grpDiasAlertaVto.Location = New System.Drawing.Point(19, 114)
        Me.grpDiasAlertaVto.Name = "grpDiasAlertaVto"
        Me.grpDiasAlertaVto.Size = New System.Drawing.Size(309, 95)
        Me.grpDiasAlertaVto.TabIndex = 17
        Me.grpDiasAlertaVto.TabStop = False
        Me.grpDiasAlertaVto.Text = "Días de alerta para vencimientos"
        '
        'txtDiasAlertaVencimientoMatriculaTramite
        '
        Me.txtDiasAlertaVencimientoMatriculaTramite.BindearPropiedadControl = Nothing
        Me.txtDiasAlertaVencimientoMatriculaTramite.BindearPropiedadEntidad = Nothing
        Me.txtDiasAlertaVencimientoMatriculaTramite.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDiasAlertaVencimientoMatriculaTramite.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDiasAlertaVencimientoMatriculaTramite.Formato = ""
        Me.txtDiasAlertaVencimientoMatriculaTramite.IsDecimal = False
        Me.txtDiasAlertaVencimientoMatriculaTramite.IsNumber = True
        Me.txtDiasAlertaVencimientoMatriculaTramite.IsPK = False
        Me.txtDiasAlertaVencimientoMatriculaTramite.IsRequired = False
        Me.txtDiasAlertaVencimientoMatriculaTramite.Key = ""
        Me.txtDiasAlertaVencimientoMatriculaTramite.LabelAsoc = Me.lblDiasAlertaVencimientoMatriculaTramite
        Me.txtDiasAlertaVencimientoMatriculaTramite.Location = New System.Drawing.Point(163, 71)
        Me.txtDiasAlertaVencimientoMatriculaTramite.MaxLength = 5
        Me.txtDiasAlertaVencimientoMatriculaTramite.Name = "txtDiasAlertaVencimientoMatriculaTramite"
        Me.txtDiasAlertaVencimientoMatriculaTramite.Size = New System.Drawing.Size(47, 20)
        Me.txtDiasAlertaVencimientoMatriculaTramite.TabIndex = 6
        Me.txtDiasAlertaVencimientoMatriculaTramite.Text = "60"
        Me.txtDiasAlertaVencimientoMatriculaTramite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDiasAlertaVencimientoMatriculaTramite
        '
        Me.lblDiasAlertaVencimientoMatriculaTramite.AutoSize = True
        Me.lblDiasAlertaVencimientoMatriculaTramite.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDiasAlertaVencimientoMatriculaTramite.LabelAsoc = Nothing
        Me.lblDiasAlertaVencimientoMatriculaTramite.Location = New System.Drawing.Point(37, 74)
        Me.lblDiasAlertaVencimientoMatriculaTramite.Name = "lblDiasAlertaVencimientoMatriculaTramite"
        Me.lblDiasAlertaVencimientoMatriculaTramite.Size = New System.Drawing.Size(99, 13)
        Me.lblDiasAlertaVencimientoMatriculaTramite.TabIndex = 5
        Me.lblDiasAlertaVencimientoMatriculaTramite.Text = "Matricula en trámite"
        '
        'txtDiasAlertaVencimientoElementosSeguridad
        '
        Me.txtDiasAlertaVencimientoElementosSeguridad.BindearPropiedadControl = Nothing
        Me.txtDiasAlertaVencimientoElementosSeguridad.BindearPropiedadEntidad = Nothing
        Me.txtDiasAlertaVencimientoElementosSeguridad.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDiasAlertaVencimientoElementosSeguridad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDiasAlertaVencimientoElementosSeguridad.Formato = ""
        Me.txtDiasAlertaVencimientoElementosSeguridad.IsDecimal = False
        Me.txtDiasAlertaVencimientoElementosSeguridad.IsNumber = True
        Me.txtDiasAlertaVencimientoElementosSeguridad.IsPK = False
        Me.txtDiasAlertaVencimientoElementosSeguridad.IsRequired = False
        Me.txtDiasAlertaVencimientoElementosSeguridad.Key = ""
        Me.txtDiasAlertaVencimientoElementosSeguridad.LabelAsoc = Me.lblDiasAlertaVencimientoElementosSeguridad
        Me.txtDiasAlertaVencimientoElementosSeguridad.Location = New System.Drawing.Point(163, 45)
        Me.txtDiasAlertaVencimientoElementosSeguridad.MaxLength = 5
        Me.txtDiasAlertaVencimientoElementosSeguridad.Name = "txtDiasAlertaVencimientoElementosSeguridad"
        Me.txtDiasAlertaVencimientoElementosSeguridad.Size = New System.Drawing.Size(47, 20)
        Me.txtDiasAlertaVencimientoElementosSeguridad.TabIndex = 6
        Me.txtDiasAlertaVencimientoElementosSeguridad.Text = "60"
        Me.txtDiasAlertaVencimientoElementosSeguridad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDiasAlertaVencimientoElementosSeguridad
        '
        Me.lblDiasAlertaVencimientoElementosSeguridad.AutoSize = True
        Me.lblDiasAlertaVencimientoElementosSeguridad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDiasAlertaVencimientoElementosSeguridad.LabelAsoc = Nothing
        Me.lblDiasAlertaVencimientoElementosSeguridad.Location = New System.Drawing.Point(37, 48)
        Me.lblDiasAlertaVencimientoElementosSeguridad.Name = "lblDiasAlertaVencimientoElementosSeguridad"
        Me.lblDiasAlertaVencimientoElementosSeguridad.Size = New System.Drawing.Size(120, 13)
        Me.lblDiasAlertaVencimientoElementosSeguridad.TabIndex = 5
        Me.lblDiasAlertaVencimientoElementosSeguridad.Text = "Elementos de seguridad"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.LabelAsoc = Nothing
        Me.Label9.Location = New System.Drawing.Point(216, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "días"
        '
        'txtDiasAlertaVencimientoCarnetTimonel
        '
        Me.txtDiasAlertaVencimientoCarnetTimonel.BindearPropiedadControl = Nothing
        Me.txtDiasAlertaVencimientoCarnetTimonel.BindearPropiedadEntidad = Nothing
        Me.txtDiasAlertaVencimientoCarnetTimonel.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDiasAlertaVencimientoCarnetTimonel.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDiasAlertaVencimientoCarnetTimonel.Formato = ""
        Me.txtDiasAlertaVencimientoCarnetTimonel.IsDecimal = False
        Me.txtDiasAlertaVencimientoCarnetTimonel.IsNumber = True
        Me.txtDiasAlertaVencimientoCarnetTimonel.IsPK = False
        Me.txtDiasAlertaVencimientoCarnetTimonel.IsRequired = False
        Me.txtDiasAlertaVencimientoCarnetTimonel.Key = ""
        Me.txtDiasAlertaVencimientoCarnetTimonel.LabelAsoc = Me.lblDiasAlertaVencimientoCarnetTimonel
        Me.txtDiasAlertaVencimientoCarnetTimonel.Location = New System.Drawing.Point(163, 19)
        Me.txtDiasAlertaVencimientoCarnetTimonel.MaxLength = 5
        Me.txtDiasAlertaVencimientoCarnetTimonel.Name = "txtDiasAlertaVencimientoCarnetTimonel"
        Me.txtDiasAlertaVencimientoCarnetTimonel.Size = New System.Drawing.Size(47, 20)
        Me.txtDiasAlertaVencimientoCarnetTimonel.TabIndex = 6
        Me.txtDiasAlertaVencimientoCarnetTimonel.Text = "60"
        Me.txtDiasAlertaVencimientoCarnetTimonel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDiasAlertaVencimientoCarnetTimonel
        '
        Me.lblDiasAlertaVencimientoCarnetTimonel.AutoSize = True
        Me.lblDiasAlertaVencimientoCarnetTimonel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDiasAlertaVencimientoCarnetTimonel.LabelAsoc = Nothing
        Me.lblDiasAlertaVencimientoCarnetTimonel.Location = New System.Drawing.Point(37, 22)
        Me.lblDiasAlertaVencimientoCarnetTimonel.Name = "lblDiasAlertaVencimientoCarnetTimonel"
        Me.lblDiasAlertaVencimientoCarnetTimonel.Size = New System.Drawing.Size(89, 13)
        Me.lblDiasAlertaVencimientoCarnetTimonel.TabIndex = 5
        Me.lblDiasAlertaVencimientoCarnetTimonel.Text = "Carnet de timonel"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.LabelAsoc = Nothing
        Me.Label7.Location = New System.Drawing.Point(216, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "días"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.LabelAsoc = Nothing
        Me.Label5.Location = New System.Drawing.Point(216, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "días"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtCamasClienteParaSinPosesion)
        Me.GroupBox7.Controls.Add(Me.lblCamasClienteParaSinPosesion)
        Me.GroupBox7.Controls.Add(Me.chbPermiteCambiarEstadoCama)
        Me.GroupBox7.Location = New System.Drawing.Point(23, 215)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(305, 95)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Camas"
        '
        'txtCamasClienteParaSinPosesion
        '
        Me.txtCamasClienteParaSinPosesion.BindearPropiedadControl = Nothing
        Me.txtCamasClienteParaSinPosesion.BindearPropiedadEntidad = Nothing
        Me.txtCamasClienteParaSinPosesion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCamasClienteParaSinPosesion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCamasClienteParaSinPosesion.Formato = ""
        Me.txtCamasClienteParaSinPosesion.IsDecimal = False
        Me.txtCamasClienteParaSinPosesion.IsNumber = True
        Me.txtCamasClienteParaSinPosesion.IsPK = False
        Me.txtCamasClienteParaSinPosesion.IsRequired = False
        Me.txtCamasClienteParaSinPosesion.Key = ""
        Me.txtCamasClienteParaSinPosesion.LabelAsoc = Me.lblCamasClienteParaSinPosesion
        Me.txtCamasClienteParaSinPosesion.Location = New System.Drawing.Point(202, 56)
        Me.txtCamasClienteParaSinPosesion.MaxLength = 5
        Me.txtCamasClienteParaSinPosesion.Name = "txtCamasClienteParaSinPosesion"
        Me.txtCamasClienteParaSinPosesion.Size = New System.Drawing.Size(70, 20)
        Me.txtCamasClienteParaSinPosesion.TabIndex = 2
        Me.txtCamasClienteParaSinPosesion.Text = "."
        Me.txtCamasClienteParaSinPosesion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCamasClienteParaSinPosesion
        '
        Me.lblCamasClienteParaSinPosesion.AutoSize = True
        Me.lblCamasClienteParaSinPosesion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCamasClienteParaSinPosesion.LabelAsoc = Nothing
        Me.lblCamasClienteParaSinPosesion.Location = New System.Drawing.Point(6, 59)
        Me.lblCamasClienteParaSinPosesion.Name = "lblCamasClienteParaSinPosesion"
        Me.lblCamasClienteParaSinPosesion.Size = New System.Drawing.Size(190, 13)
        Me.lblCamasClienteParaSinPosesion.TabIndex = 1
        Me.lblCamasClienteParaSinPosesion.Text = "Cliente a utilizar en camas sin posesión"
        '
        'chbPermiteCambiarEstadoCama
        '
        Me.chbPermiteCambiarEstadoCama.BindearPropiedadControl = Nothing
        Me.chbPermiteCambiarEstadoCama.BindearPropiedadEntidad = Nothing
        Me.chbPermiteCambiarEstadoCama.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPermiteCambiarEstadoCama.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPermiteCambiarEstadoCama.IsPK = False
        Me.chbPermiteCambiarEstadoCama.IsRequired = False
        Me.chbPermiteCambiarEstadoCama.Key = Nothing
        Me.chbPermiteCambiarEstadoCama.LabelAsoc = Nothing
        Me.chbPermiteCambiarEstadoCama.Location = New System.Drawing.Point(9, 19)
        Me.chbPermiteCambiarEstadoCama.Name = "chbPermiteCambiarEstadoCama"
        Me.chbPermiteCambiarEstadoCama.Size = New System.Drawing.Size(267, 28)
        Me.chbPermiteCambiarEstadoCama.TabIndex = 0
        Me.chbPermiteCambiarEstadoCama.Text = "Permite cambiar el estado de la cama"
        Me.chbPermiteCambiarEstadoCama.UseVisualStyleBackColor = True
        '
        'txtCodigoPostalClienteDefecto
        '
        Me.txtCodigoPostalClienteDefecto.BindearPropiedadControl = Nothing
        Me.txtCodigoPostalClienteDefecto.BindearPropiedadEntidad = Nothing
        Me.txtCodigoPostalClienteDefecto.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCodigoPostalClienteDefecto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCodigoPostalClienteDefecto.Formato = ""
        Me.txtCodigoPostalClienteDefecto.IsDecimal = False
        Me.txtCodigoPostalClienteDefecto.IsNumber = True
        Me.txtCodigoPostalClienteDefecto.IsPK = False
        Me.txtCodigoPostalClienteDefecto.IsRequired = False
        Me.txtCodigoPostalClienteDefecto.Key = ""
        Me.txtCodigoPostalClienteDefecto.LabelAsoc = Me.lblCodigoPostalClienteDefecto
        Me.txtCodigoPostalClienteDefecto.Location = New System.Drawing.Point(151, 88)
        Me.txtCodigoPostalClienteDefecto.MaxLength = 5
        Me.txtCodigoPostalClienteDefecto.Name = "txtCodigoPostalClienteDefecto"
        Me.txtCodigoPostalClienteDefecto.Size = New System.Drawing.Size(70, 20)
        Me.txtCodigoPostalClienteDefecto.TabIndex = 3
        Me.txtCodigoPostalClienteDefecto.Tag = "CODIGOPOSTALCLIENTEDEFAULT"
        Me.txtCodigoPostalClienteDefecto.Text = "."
        Me.txtCodigoPostalClienteDefecto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCodigoPostalClienteDefecto
        '
        Me.lblCodigoPostalClienteDefecto.AutoSize = True
        Me.lblCodigoPostalClienteDefecto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCodigoPostalClienteDefecto.LabelAsoc = Nothing
        Me.lblCodigoPostalClienteDefecto.Location = New System.Drawing.Point(38, 93)
        Me.lblCodigoPostalClienteDefecto.Name = "lblCodigoPostalClienteDefecto"
        Me.lblCodigoPostalClienteDefecto.Size = New System.Drawing.Size(107, 13)
        Me.lblCodigoPostalClienteDefecto.TabIndex = 2
        Me.lblCodigoPostalClienteDefecto.Text = "Codigo Postal Cliente"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.LabelAsoc = Nothing
        Me.Label6.Location = New System.Drawing.Point(605, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Pixels"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.LabelAsoc = Nothing
        Me.Label4.Location = New System.Drawing.Point(535, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "X"
        '
        'txtFotoGuardadoAlto
        '
        Me.txtFotoGuardadoAlto.BindearPropiedadControl = Nothing
        Me.txtFotoGuardadoAlto.BindearPropiedadEntidad = Nothing
        Me.txtFotoGuardadoAlto.ForeColorFocus = System.Drawing.Color.Red
        Me.txtFotoGuardadoAlto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtFotoGuardadoAlto.Formato = ""
        Me.txtFotoGuardadoAlto.IsDecimal = False
        Me.txtFotoGuardadoAlto.IsNumber = True
        Me.txtFotoGuardadoAlto.IsPK = False
        Me.txtFotoGuardadoAlto.IsRequired = False
        Me.txtFotoGuardadoAlto.Key = ""
        Me.txtFotoGuardadoAlto.LabelAsoc = Me.lblResolucionGuardadoFoto
        Me.txtFotoGuardadoAlto.Location = New System.Drawing.Point(552, 90)
        Me.txtFotoGuardadoAlto.MaxLength = 5
        Me.txtFotoGuardadoAlto.Name = "txtFotoGuardadoAlto"
        Me.txtFotoGuardadoAlto.Size = New System.Drawing.Size(47, 20)
        Me.txtFotoGuardadoAlto.TabIndex = 14
        Me.txtFotoGuardadoAlto.Tag = "FOTOGUARDADOALTO"
        Me.txtFotoGuardadoAlto.Text = "600"
        Me.txtFotoGuardadoAlto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblResolucionGuardadoFoto
        '
        Me.lblResolucionGuardadoFoto.AutoSize = True
        Me.lblResolucionGuardadoFoto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblResolucionGuardadoFoto.LabelAsoc = Nothing
        Me.lblResolucionGuardadoFoto.Location = New System.Drawing.Point(302, 93)
        Me.lblResolucionGuardadoFoto.Name = "lblResolucionGuardadoFoto"
        Me.lblResolucionGuardadoFoto.Size = New System.Drawing.Size(161, 13)
        Me.lblResolucionGuardadoFoto.TabIndex = 11
        Me.lblResolucionGuardadoFoto.Text = "Resolucion de Guardado de foto"
        '
        'txtFotoGuardadoAncho
        '
        Me.txtFotoGuardadoAncho.BindearPropiedadControl = Nothing
        Me.txtFotoGuardadoAncho.BindearPropiedadEntidad = Nothing
        Me.txtFotoGuardadoAncho.ForeColorFocus = System.Drawing.Color.Red
        Me.txtFotoGuardadoAncho.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtFotoGuardadoAncho.Formato = ""
        Me.txtFotoGuardadoAncho.IsDecimal = False
        Me.txtFotoGuardadoAncho.IsNumber = True
        Me.txtFotoGuardadoAncho.IsPK = False
        Me.txtFotoGuardadoAncho.IsRequired = False
        Me.txtFotoGuardadoAncho.Key = ""
        Me.txtFotoGuardadoAncho.LabelAsoc = Me.lblResolucionGuardadoFoto
        Me.txtFotoGuardadoAncho.Location = New System.Drawing.Point(482, 90)
        Me.txtFotoGuardadoAncho.MaxLength = 5
        Me.txtFotoGuardadoAncho.Name = "txtFotoGuardadoAncho"
        Me.txtFotoGuardadoAncho.Size = New System.Drawing.Size(47, 20)
        Me.txtFotoGuardadoAncho.TabIndex = 12
        Me.txtFotoGuardadoAncho.Tag = "FOTOGUARDADOANCHO"
        Me.txtFotoGuardadoAncho.Text = "800"
        Me.txtFotoGuardadoAncho.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(559, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Porciento"
        '
        'txtPorcentajeCalidadFoto
        '
        Me.txtPorcentajeCalidadFoto.BindearPropiedadControl = Nothing
        Me.txtPorcentajeCalidadFoto.BindearPropiedadEntidad = Nothing
        Me.txtPorcentajeCalidadFoto.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPorcentajeCalidadFoto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPorcentajeCalidadFoto.Formato = ""
        Me.txtPorcentajeCalidadFoto.IsDecimal = False
        Me.txtPorcentajeCalidadFoto.IsNumber = True
        Me.txtPorcentajeCalidadFoto.IsPK = False
        Me.txtPorcentajeCalidadFoto.IsRequired = False
        Me.txtPorcentajeCalidadFoto.Key = ""
        Me.txtPorcentajeCalidadFoto.LabelAsoc = Me.lblPorcentajeCalidadFoto
        Me.txtPorcentajeCalidadFoto.Location = New System.Drawing.Point(506, 58)
        Me.txtPorcentajeCalidadFoto.MaxLength = 5
        Me.txtPorcentajeCalidadFoto.Name = "txtPorcentajeCalidadFoto"
        Me.txtPorcentajeCalidadFoto.Size = New System.Drawing.Size(47, 20)
        Me.txtPorcentajeCalidadFoto.TabIndex = 9
        Me.txtPorcentajeCalidadFoto.Tag = "PORCENTAJECALIDADFOTO"
        Me.txtPorcentajeCalidadFoto.Text = "70"
        Me.txtPorcentajeCalidadFoto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPorcentajeCalidadFoto
        '
        Me.lblPorcentajeCalidadFoto.AutoSize = True
        Me.lblPorcentajeCalidadFoto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPorcentajeCalidadFoto.LabelAsoc = Nothing
        Me.lblPorcentajeCalidadFoto.Location = New System.Drawing.Point(302, 60)
        Me.lblPorcentajeCalidadFoto.Name = "lblPorcentajeCalidadFoto"
        Me.lblPorcentajeCalidadFoto.Size = New System.Drawing.Size(146, 13)
        Me.lblPorcentajeCalidadFoto.TabIndex = 8
        Me.lblPorcentajeCalidadFoto.Text = "Porcentaje de calidad de foto"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.LabelAsoc = Nothing
        Me.Label3.Location = New System.Drawing.Point(559, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "KBytes"
        '
        'txtMaximoTamanioFoto
        '
        Me.txtMaximoTamanioFoto.BindearPropiedadControl = Nothing
        Me.txtMaximoTamanioFoto.BindearPropiedadEntidad = Nothing
        Me.txtMaximoTamanioFoto.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMaximoTamanioFoto.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMaximoTamanioFoto.Formato = ""
        Me.txtMaximoTamanioFoto.IsDecimal = False
        Me.txtMaximoTamanioFoto.IsNumber = True
        Me.txtMaximoTamanioFoto.IsPK = False
        Me.txtMaximoTamanioFoto.IsRequired = False
        Me.txtMaximoTamanioFoto.Key = ""
        Me.txtMaximoTamanioFoto.LabelAsoc = Me.lblMaximoTamanioFoto
        Me.txtMaximoTamanioFoto.Location = New System.Drawing.Point(506, 24)
        Me.txtMaximoTamanioFoto.MaxLength = 5
        Me.txtMaximoTamanioFoto.Name = "txtMaximoTamanioFoto"
        Me.txtMaximoTamanioFoto.Size = New System.Drawing.Size(47, 20)
        Me.txtMaximoTamanioFoto.TabIndex = 6
        Me.txtMaximoTamanioFoto.Tag = "MAXIMOTAMANIOFOTO"
        Me.txtMaximoTamanioFoto.Text = "50"
        Me.txtMaximoTamanioFoto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMaximoTamanioFoto
        '
        Me.lblMaximoTamanioFoto.AutoSize = True
        Me.lblMaximoTamanioFoto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMaximoTamanioFoto.LabelAsoc = Nothing
        Me.lblMaximoTamanioFoto.Location = New System.Drawing.Point(302, 26)
        Me.lblMaximoTamanioFoto.Name = "lblMaximoTamanioFoto"
        Me.lblMaximoTamanioFoto.Size = New System.Drawing.Size(200, 13)
        Me.lblMaximoTamanioFoto.TabIndex = 5
        Me.lblMaximoTamanioFoto.Text = "Tamaño maximo de foto de Embarcacion"
        '
        'chbEmbarcacionAlMenosUnTitular
        '
        Me.chbEmbarcacionAlMenosUnTitular.BindearPropiedadControl = Nothing
        Me.chbEmbarcacionAlMenosUnTitular.BindearPropiedadEntidad = Nothing
        Me.chbEmbarcacionAlMenosUnTitular.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEmbarcacionAlMenosUnTitular.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEmbarcacionAlMenosUnTitular.IsPK = False
        Me.chbEmbarcacionAlMenosUnTitular.IsRequired = False
        Me.chbEmbarcacionAlMenosUnTitular.Key = Nothing
        Me.chbEmbarcacionAlMenosUnTitular.LabelAsoc = Nothing
        Me.chbEmbarcacionAlMenosUnTitular.Location = New System.Drawing.Point(38, 54)
        Me.chbEmbarcacionAlMenosUnTitular.Name = "chbEmbarcacionAlMenosUnTitular"
        Me.chbEmbarcacionAlMenosUnTitular.Size = New System.Drawing.Size(267, 28)
        Me.chbEmbarcacionAlMenosUnTitular.TabIndex = 1
        Me.chbEmbarcacionAlMenosUnTitular.Tag = "EMBARCACIONESALMENOSUNTITULAR"
        Me.chbEmbarcacionAlMenosUnTitular.Text = "Embarcacion con al menos un Titular"
        Me.chbEmbarcacionAlMenosUnTitular.UseVisualStyleBackColor = True
        '
        'chbTraeDatosCuandoIngresa
        '
        Me.chbTraeDatosCuandoIngresa.BindearPropiedadControl = Nothing
        Me.chbTraeDatosCuandoIngresa.BindearPropiedadEntidad = Nothing
        Me.chbTraeDatosCuandoIngresa.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTraeDatosCuandoIngresa.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTraeDatosCuandoIngresa.IsPK = False
        Me.chbTraeDatosCuandoIngresa.IsRequired = False
        Me.chbTraeDatosCuandoIngresa.Key = Nothing
        Me.chbTraeDatosCuandoIngresa.LabelAsoc = Nothing
        Me.chbTraeDatosCuandoIngresa.Location = New System.Drawing.Point(38, 20)
        Me.chbTraeDatosCuandoIngresa.Name = "chbTraeDatosCuandoIngresa"
        Me.chbTraeDatosCuandoIngresa.Size = New System.Drawing.Size(191, 28)
        Me.chbTraeDatosCuandoIngresa.TabIndex = 0
        Me.chbTraeDatosCuandoIngresa.Tag = "TRAEDATOSCUANDOINGRESA"
        Me.chbTraeDatosCuandoIngresa.Text = "Trae datos cuendo ingresa al ABM"
        Me.chbTraeDatosCuandoIngresa.UseVisualStyleBackColor = True
        '
        'tbpFechas
        '
        Me.tbpFechas.Controls.Add(Me.chbControlaVtoPoliza)
        Me.tbpFechas.Controls.Add(Me.chbControlaVtoMatricula)
        Me.tbpFechas.Controls.Add(Me.chbControlaVtoMatET)
        Me.tbpFechas.Controls.Add(Me.chbControlaVtoCarnet)
        Me.tbpFechas.Controls.Add(Me.chbControlaVtoElemSeg)
        Me.tbpFechas.Location = New System.Drawing.Point(4, 22)
        Me.tbpFechas.Name = "tbpFechas"
        Me.tbpFechas.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpFechas.Size = New System.Drawing.Size(872, 355)
        Me.tbpFechas.TabIndex = 18
        Me.tbpFechas.Text = "Control Fechas"
        Me.tbpFechas.UseVisualStyleBackColor = True
        '
        'chbControlaVtoPoliza
        '
        Me.chbControlaVtoPoliza.BindearPropiedadControl = Nothing
        Me.chbControlaVtoPoliza.BindearPropiedadEntidad = Nothing
        Me.chbControlaVtoPoliza.ForeColorFocus = System.Drawing.Color.Red
        Me.chbControlaVtoPoliza.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbControlaVtoPoliza.IsPK = False
        Me.chbControlaVtoPoliza.IsRequired = False
        Me.chbControlaVtoPoliza.Key = Nothing
        Me.chbControlaVtoPoliza.LabelAsoc = Nothing
        Me.chbControlaVtoPoliza.Location = New System.Drawing.Point(46, 171)
        Me.chbControlaVtoPoliza.Name = "chbControlaVtoPoliza"
        Me.chbControlaVtoPoliza.Size = New System.Drawing.Size(191, 28)
        Me.chbControlaVtoPoliza.TabIndex = 5
        Me.chbControlaVtoPoliza.Tag = "CONTROLAVTOPOLIZA"
        Me.chbControlaVtoPoliza.Text = "Controla Vencimiento de Póliza"
        Me.chbControlaVtoPoliza.UseVisualStyleBackColor = True
        '
        'chbControlaVtoMatricula
        '
        Me.chbControlaVtoMatricula.BindearPropiedadControl = Nothing
        Me.chbControlaVtoMatricula.BindearPropiedadEntidad = Nothing
        Me.chbControlaVtoMatricula.ForeColorFocus = System.Drawing.Color.Red
        Me.chbControlaVtoMatricula.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbControlaVtoMatricula.IsPK = False
        Me.chbControlaVtoMatricula.IsRequired = False
        Me.chbControlaVtoMatricula.Key = Nothing
        Me.chbControlaVtoMatricula.LabelAsoc = Nothing
        Me.chbControlaVtoMatricula.Location = New System.Drawing.Point(46, 35)
        Me.chbControlaVtoMatricula.Name = "chbControlaVtoMatricula"
        Me.chbControlaVtoMatricula.Size = New System.Drawing.Size(289, 28)
        Me.chbControlaVtoMatricula.TabIndex = 4
        Me.chbControlaVtoMatricula.Tag = "CONTROLAVTOMATEMBARC"
        Me.chbControlaVtoMatricula.Text = "Controla Vencimiento de Matrícula Embarcación"
        Me.chbControlaVtoMatricula.UseVisualStyleBackColor = True
        '
        'chbControlaVtoMatET
        '
        Me.chbControlaVtoMatET.BindearPropiedadControl = Nothing
        Me.chbControlaVtoMatET.BindearPropiedadEntidad = Nothing
        Me.chbControlaVtoMatET.ForeColorFocus = System.Drawing.Color.Red
        Me.chbControlaVtoMatET.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbControlaVtoMatET.IsPK = False
        Me.chbControlaVtoMatET.IsRequired = False
        Me.chbControlaVtoMatET.Key = Nothing
        Me.chbControlaVtoMatET.LabelAsoc = Nothing
        Me.chbControlaVtoMatET.Location = New System.Drawing.Point(46, 69)
        Me.chbControlaVtoMatET.Name = "chbControlaVtoMatET"
        Me.chbControlaVtoMatET.Size = New System.Drawing.Size(331, 28)
        Me.chbControlaVtoMatET.TabIndex = 3
        Me.chbControlaVtoMatET.Tag = "CONTROLAVTOMATEMBARCET"
        Me.chbControlaVtoMatET.Text = "Controla Vencimiento de Matrícula de Embarcación en Trámite"
        Me.chbControlaVtoMatET.UseVisualStyleBackColor = True
        '
        'chbControlaVtoCarnet
        '
        Me.chbControlaVtoCarnet.BindearPropiedadControl = Nothing
        Me.chbControlaVtoCarnet.BindearPropiedadEntidad = Nothing
        Me.chbControlaVtoCarnet.ForeColorFocus = System.Drawing.Color.Red
        Me.chbControlaVtoCarnet.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbControlaVtoCarnet.IsPK = False
        Me.chbControlaVtoCarnet.IsRequired = False
        Me.chbControlaVtoCarnet.Key = Nothing
        Me.chbControlaVtoCarnet.LabelAsoc = Nothing
        Me.chbControlaVtoCarnet.Location = New System.Drawing.Point(46, 103)
        Me.chbControlaVtoCarnet.Name = "chbControlaVtoCarnet"
        Me.chbControlaVtoCarnet.Size = New System.Drawing.Size(289, 28)
        Me.chbControlaVtoCarnet.TabIndex = 2
        Me.chbControlaVtoCarnet.Tag = "CONTROLAVTOCARNET"
        Me.chbControlaVtoCarnet.Text = "Controla Vencimiento de Carnet Timonel"
        Me.chbControlaVtoCarnet.UseVisualStyleBackColor = True
        '
        'chbControlaVtoElemSeg
        '
        Me.chbControlaVtoElemSeg.BindearPropiedadControl = Nothing
        Me.chbControlaVtoElemSeg.BindearPropiedadEntidad = Nothing
        Me.chbControlaVtoElemSeg.ForeColorFocus = System.Drawing.Color.Red
        Me.chbControlaVtoElemSeg.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbControlaVtoElemSeg.IsPK = False
        Me.chbControlaVtoElemSeg.IsRequired = False
        Me.chbControlaVtoElemSeg.Key = Nothing
        Me.chbControlaVtoElemSeg.LabelAsoc = Nothing
        Me.chbControlaVtoElemSeg.Location = New System.Drawing.Point(46, 137)
        Me.chbControlaVtoElemSeg.Name = "chbControlaVtoElemSeg"
        Me.chbControlaVtoElemSeg.Size = New System.Drawing.Size(331, 28)
        Me.chbControlaVtoElemSeg.TabIndex = 1
        Me.chbControlaVtoElemSeg.Tag = "CONTROLAVTOELEMENTOSSEG"
        Me.chbControlaVtoElemSeg.Text = "Controla Vencimiento de Elementos de Seguridad"
        Me.chbControlaVtoElemSeg.UseVisualStyleBackColor = True
        '
        'tbpTurnos
        '
        Me.tbpTurnos.Controls.Add(Me.txtTipoTurnosParaRecepcion)
        Me.tbpTurnos.Controls.Add(Me.Label8)
        Me.tbpTurnos.Controls.Add(Me.txtTipoTurnosParaSalida)
        Me.tbpTurnos.Controls.Add(Me.Label2)
        Me.tbpTurnos.Location = New System.Drawing.Point(4, 22)
        Me.tbpTurnos.Name = "tbpTurnos"
        Me.tbpTurnos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpTurnos.Size = New System.Drawing.Size(872, 355)
        Me.tbpTurnos.TabIndex = 19
        Me.tbpTurnos.Text = "Turnos"
        Me.tbpTurnos.UseVisualStyleBackColor = True
        '
        'txtTipoTurnosParaRecepcion
        '
        Me.txtTipoTurnosParaRecepcion.BindearPropiedadControl = Nothing
        Me.txtTipoTurnosParaRecepcion.BindearPropiedadEntidad = Nothing
        Me.txtTipoTurnosParaRecepcion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTipoTurnosParaRecepcion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTipoTurnosParaRecepcion.Formato = ""
        Me.txtTipoTurnosParaRecepcion.IsDecimal = False
        Me.txtTipoTurnosParaRecepcion.IsNumber = False
        Me.txtTipoTurnosParaRecepcion.IsPK = False
        Me.txtTipoTurnosParaRecepcion.IsRequired = False
        Me.txtTipoTurnosParaRecepcion.Key = ""
        Me.txtTipoTurnosParaRecepcion.LabelAsoc = Nothing
        Me.txtTipoTurnosParaRecepcion.Location = New System.Drawing.Point(174, 46)
        Me.txtTipoTurnosParaRecepcion.Name = "txtTipoTurnosParaRecepcion"
        Me.txtTipoTurnosParaRecepcion.Size = New System.Drawing.Size(85, 20)
        Me.txtTipoTurnosParaRecepcion.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.LabelAsoc = Nothing
        Me.Label8.Location = New System.Drawing.Point(7, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(153, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Tipo de Turno para Recepción"
        '
        'txtTipoTurnosParaSalida
        '
        Me.txtTipoTurnosParaSalida.BindearPropiedadControl = Nothing
        Me.txtTipoTurnosParaSalida.BindearPropiedadEntidad = Nothing
        Me.txtTipoTurnosParaSalida.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTipoTurnosParaSalida.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTipoTurnosParaSalida.Formato = ""
        Me.txtTipoTurnosParaSalida.IsDecimal = False
        Me.txtTipoTurnosParaSalida.IsNumber = False
        Me.txtTipoTurnosParaSalida.IsPK = False
        Me.txtTipoTurnosParaSalida.IsRequired = False
        Me.txtTipoTurnosParaSalida.Key = ""
        Me.txtTipoTurnosParaSalida.LabelAsoc = Nothing
        Me.txtTipoTurnosParaSalida.Location = New System.Drawing.Point(174, 20)
        Me.txtTipoTurnosParaSalida.Name = "txtTipoTurnosParaSalida"
        Me.txtTipoTurnosParaSalida.Size = New System.Drawing.Size(85, 20)
        Me.txtTipoTurnosParaSalida.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.LabelAsoc = Nothing
        Me.Label2.Location = New System.Drawing.Point(8, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Tipo de Turno para Salida"
        '
        'tsbRetiros
        '
        Me.tsbRetiros.Controls.Add(Me.lblRetiro)
        Me.tsbRetiros.Controls.Add(Me.cmbRetiro)
        Me.tsbRetiros.Controls.Add(Me.lblRetiroControlaDeudaCliente)
        Me.tsbRetiros.Controls.Add(Me.cmbRetiroControlaDeudaCliente)
        Me.tsbRetiros.Location = New System.Drawing.Point(4, 22)
    End Sub

End Class
