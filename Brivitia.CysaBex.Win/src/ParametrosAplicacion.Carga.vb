' Shows the application's settings in a tabbed form and checks part of them before saving. OnLoad
' creates two helper objects, fills the combo boxes with voucher types, payment methods and enum
' values, and then calls CargasParametros. CargasParametros copies each setting into its control,
' either from a Reglas.Parametros store keyed by the control's Tag or from shared Publicos
' properties. The combos are filled first because CargasParametros selects their items by value.
' The save button requires the four charge-concept voucher combos to have a selection before it
' calls Grabar.
Option Strict Off
Option Explicit On

Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Reglas

Partial Public Class ParametrosAplicacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls the base OnLoad first, so Load event handlers run before any combo is filled. The
    ''' order that follows matters: every list must hold its items before CargasParametros sets a
    ''' SelectedValue on it, or the stored value has nothing to match.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' Both helpers are created again on every load and are kept in fields for the calls below.
        _publicos = New Publicos
        _BrivitiaPublicos = New Brivitia.Win.Publicos

        ' Fills the receipts combo with the "CTACTECLIE" category. CargasParametros later selects
        ' its item by value, with "DESEMBOLSO" as the fallback. The seventh argument is False here
        ' and True for the four charge-concept combos below; apart from the category text, that is
        ' the only difference between these calls.
        _BrivitiaPublicos.CargaComboTiposComprobantes(cmbTiposComprobantesRec, False, "CTACTECLIE", "", "", "", False, False, False, False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "", Nothing, "")

        ' The four charge-concept combos get identical lists from the "VENTAS" category. Each
        ' needs items because tsbGrabar refuses to save while any of them has no selection.
        _BrivitiaPublicos.CargaComboTiposComprobantes(cmbCargosConceptoAlquileresTiposComprobantes, False, "VENTAS", "", "", "", True, False, False, False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "", Nothing, "")
        _BrivitiaPublicos.CargaComboTiposComprobantes(cmbCargosConceptoExpensasTiposComprobantes, False, "VENTAS", "", "", "", True, False, False, False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "", Nothing, "")
        _BrivitiaPublicos.CargaComboTiposComprobantes(cmbCargosConceptoLiquidoTiposComprobantes, False, "VENTAS", "", "", "", True, False, False, False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "", Nothing, "")
        _BrivitiaPublicos.CargaComboTiposComprobantes(cmbCargosConceptoInversionistasTiposComprobantes, False, "VENTAS", "", "", "", True, False, False, False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "", Nothing, "")

        ' Payment-method lists for the "VENTAS" category. Their selections come from
        ' Publicos.CargosConceptos in CargasParametros, at the expensas, alquileres and
        ' inversionistas lines.
        _BrivitiaPublicos.CargaComboFormasDePago(cmbFormaPagoExpensas, "VENTAS", Nothing)
        _BrivitiaPublicos.CargaComboFormasDePago(cmbFormaPagoInversionistas, "VENTAS", Nothing)
        _BrivitiaPublicos.CargaComboFormasDePago(cmbFormaPagoAlquileres, "VENTAS", Nothing)

        ' Invoice-date and billing-period combos are filled from enums. CargasParametros selects
        ' their items with the setting's ToString text, so it matches on the enum member name.
        _publicos.CargaComboDesdeEnum(cmbFechaFacturaExpensas, GetType(Publicos.CargosConceptos.FechaFacturacionEnum), False, True, False)
        _publicos.CargaComboDesdeEnum(cmbFechaFacturaAlquileres, GetType(Publicos.CargosConceptos.FechaFacturacionEnum), False, True, False)
        _publicos.CargaComboDesdeEnum(cmbFechaFacturaLiquido, GetType(Publicos.CargosConceptos.FechaFacturacionEnum), False, True, False)

        _publicos.CargaComboDesdeEnum(cmbPeriodoFacturaExpensas, GetType(Publicos.CargosConceptos.PeriodoFacturacionEnum), False, True, False)
        _publicos.CargaComboDesdeEnum(cmbPeriodoFacturaAlquileres, GetType(Publicos.CargosConceptos.PeriodoFacturacionEnum), False, True, False)
        _publicos.CargaComboDesdeEnum(cmbPeriodoFacturaLiquido, GetType(Publicos.CargosConceptos.PeriodoFacturacionEnum), False, True, False)

        _publicos.CargaComboDesdeEnum(cmbExpensasRegistraComprasPor, GetType(Publicos.ExpensasRegistraComprasPorEnum), False, True, False)
        ' These two Retiro combos pass False as the fourth argument, unlike the enum combos above.
        ' CargasParametros also assigns their SelectedValue without ToString.
        _publicos.CargaComboDesdeEnum(cmbRetiroControlaDeudaCliente, GetType(Brivitia.CysaBex.Entidades.Retiro.ControlaDeudaCliente), False, False, False)
        _publicos.CargaComboDesdeEnum(cmbRetiro, GetType(Brivitia.CysaBex.Entidades.Retiro.ControlaDeuda), False, False, False)
        ' Runs last, after every list has been populated.
        CargasParametros()
    End Sub

    ''' <summary>
    ''' Closes the form without calling Grabar, so edits not yet saved are dropped.
    ''' </summary>
    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validation is done by throwing: each check focuses the empty combo, switches to the
    ''' charge-concepts tab and throws. The Catch below shows the message, and Grabar is skipped.
    ''' Only the first failing check reports. For example, if both the Expensas and the Liquido
    ''' combos are empty, only the Expensas message appears.
    ''' </summary>
    Private Sub tsbGrabar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try
            If cmbCargosConceptoExpensasTiposComprobantes.SelectedIndex = -1 Then
                cmbCargosConceptoExpensasTiposComprobantes.Focus()
                tbcParametros.SelectedTab = tbpCargosConceptos
                Throw New Exception("Seleccione un Tipo de Comprobante para Expensas")
            End If
            If cmbCargosConceptoAlquileresTiposComprobantes.SelectedIndex = -1 Then
                cmbCargosConceptoAlquileresTiposComprobantes.Focus()
                tbcParametros.SelectedTab = tbpCargosConceptos
                Throw New Exception("Seleccione un Tipo de Comprobante para Alquiler")
            End If
            If cmbCargosConceptoInversionistasTiposComprobantes.SelectedIndex = -1 Then
                cmbCargosConceptoInversionistasTiposComprobantes.Focus()
                tbcParametros.SelectedTab = tbpCargosConceptos
                Throw New Exception("Seleccione un Tipo de Comprobante para Factura a Inversionista")
            End If
            If cmbCargosConceptoLiquidoTiposComprobantes.SelectedIndex = -1 Then
                cmbCargosConceptoLiquidoTiposComprobantes.Focus()
                tbcParametros.SelectedTab = tbpCargosConceptos
                Throw New Exception("Seleccione un Tipo de Comprobante para Liquido Inversionistas")
            End If
            ' Reached only when all four combos have SelectedIndex other than -1. The restart
            ' notice is shown only if Grabar returns without throwing.
            Grabar()
            MessageBox.Show("Para que se apliquen estos seteos debe salir y volver a ingresar a la aplicacion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Catches both the validation exceptions above and any exception from Grabar, and
            ' shows them all with the Information icon.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Loads values from two sources. GetValorPD takes the control's Tag text as the key and a
    ''' fallback string as the second argument, while other values come straight from Publicos
    ''' properties. Everything runs inside one Try. A control whose Tag is Nothing, a Boolean.Parse
    ''' failure or a rejected SelectedValue therefore stops the load, and every later control keeps
    ''' its designer value.
    ''' </summary>
    Private Sub CargasParametros()
        ' A new Parametros instance is created on each call and is used only inside this method.
        Dim p As New Reglas.Parametros
        Try
            txtReservaTiempoAntesDeVencer.Text = p.GetValorPD(txtReservaTiempoAntesDeVencer.Tag.ToString, "60")
            txtReservaTiempoEntreSalidas.Text = p.GetValorPD(txtReservaTiempoEntreSalidas.Tag.ToString, "45")
            txtReservaTiempoSumadoAVencida.Text = p.GetValorPD(txtReservaTiempoSumadoAVencida.Tag.ToString, "45")
            txtReservaTiempoAvisoSinRetorno.Text = p.GetValorPD(txtReservaTiempoAvisoSinRetorno.Tag.ToString, "90")
            txtReservaTiempoSemaforoAmarillo.Text = p.GetValorPD(txtReservaTiempoSemaforoAmarillo.Tag.ToString, "2")
            ' Formatted with N2, so 1500 appears as 1,500.00 (the separators depend on the current
            ' culture).
            txtReservaSaldoMinimoSemaforo.Text = Publicos.ReservaSaldoMinimoSemaforo.ToString("N2")
            txtReservaCantidadDiasLlegada.Text = Publicos.ReservaCantidadDiasLlegada.ToString
            ' Boolean.Parse accepts only "True" or "False", ignoring case and surrounding spaces.
            ' Any other stored text throws a FormatException, which ends the whole load.
            chbReservaPermiteTimonelSinCarnet.Checked = Boolean.Parse(p.GetValorPD(chbReservaPermiteTimonelSinCarnet.Tag.ToString, "False"))

            txtTableroDePartidasCantidadBotados.Text = p.GetValorPD(txtTableroDePartidasCantidadBotados.Tag.ToString, "3")
            ' Colors are stored as HTML color text. For a named color the fallback is its name:
            ' ColorTranslator.ToHtml(Color.Green) gives "Green", and any other color gives the
            ' "#RRGGBB" form.
            ucpTableroDePartidasColorBotadas.ColorHtml = p.GetValorPD(ucpTableroDePartidasColorBotadas.Tag.ToString, ColorTranslator.ToHtml(Color.Green))
            ucpTableroDePartidasColorEnProceso.ColorHtml = p.GetValorPD(ucpTableroDePartidasColorEnProceso.Tag.ToString, ColorTranslator.ToHtml(Color.Yellow))
            ucpTableroDePartidasColorPendientes.ColorHtml = p.GetValorPD(ucpTableroDePartidasColorPendientes.Tag.ToString, ColorTranslator.ToHtml(Color.Red))
            ucpTableroDePartidasColorTituloNaves.ColorHtml = p.GetValorPD(ucpTableroDePartidasColorTituloNaves.Tag.ToString, ColorTranslator.ToHtml(Color.Blue))
            ucpTableroDePartidasColorTituloVentanas.ColorHtml = p.GetValorPD(ucpTableroDePartidasColorTituloVentanas.Tag.ToString, ColorTranslator.ToHtml(Color.White))

            ' The second color group has its own defaults and no entry for the title windows.
            ucpTableroDePartidasForColorBotadas.ColorHtml = p.GetValorPD(ucpTableroDePartidasForColorBotadas.Tag.ToString, ColorTranslator.ToHtml(Color.White))
            ucpTableroDePartidasForColorEnProceso.ColorHtml = p.GetValorPD(ucpTableroDePartidasForColorEnProceso.Tag.ToString, ColorTranslator.ToHtml(Color.Black))
            ucpTableroDePartidasForColorPendientes.ColorHtml = p.GetValorPD(ucpTableroDePartidasForColorPendientes.Tag.ToString, ColorTranslator.ToHtml(Color.White))
            ucpTableroDePartidasForColorTituloNaves.ColorHtml = p.GetValorPD(ucpTableroDePartidasForColorTituloNaves.Tag.ToString, ColorTranslator.ToHtml(Color.White))

            ' From here, most values come from Publicos instead of the store, and the store is
            ' consulted only where GetValorPD is called.
            txtTiempoConfirmacionBotado.Text = Publicos.TiempoConfirmacionBotado.ToString
            chbReservaBotadoSoloConIdentificacionCredencial.Checked = Publicos.ReservaBotadoSoloConIdentificacionCredencial
            txtReservasImpresionObservacionesAlPie.Text = Publicos.ReservasImpresionObservacionesAlPie


            ' These text fields fall back to "0" and show the raw stored text with no numeric
            ' formatting.
            txtValorExpensasDeAccionInversionista.Text = p.GetValorPD(txtValorExpensasDeAccionInversionista.Tag.ToString, "0")
            txtDiaDeCorteExpensas.Text = p.GetValorPD(txtDiaDeCorteExpensas.Tag.ToString, "0")
            txtDiasExencionExpensas.Text = Publicos.DiasExencionExpensas.ToString

            chbLiquidacionTomaExpensasCategoria.Checked = Publicos.LiquidacionTomaExpensasCategoria
            chbExpensasPasajeMovimientoTomaComprobanteCompleto.Checked = Publicos.ExpensasPasajeMovimientoTomaComprobanteCompleto
            chbLiquidacionUtilizaGastosOperativos.Checked = Publicos.LiquidacionUtilizaGastosOperativos

            txtSucursalBancoPagoAInversionistas.Text = p.GetValorPD(txtSucursalBancoPagoAInversionistas.Tag.ToString, "0")
            txtCuentaPagoaInversionistas.Text = p.GetValorPD(txtCuentaPagoaInversionistas.Tag.ToString, "0")
            ' The only store lookup in this block whose fallback is an empty string.
            txtIdentificacionFirmanteMacro.Text = p.GetValorPD(txtIdentificacionFirmanteMacro.Tag.ToString, "")

            txtNumeroEmpresaBanelco.Text = p.GetValorPD(txtNumeroEmpresaBanelco.Tag.ToString, "0")
            txtNumeroEstablecimentoVisa.Text = p.GetValorPD(txtNumeroEstablecimentoVisa.Tag.ToString, "0")
            txtNumeroComercioMaster.Text = p.GetValorPD(txtNumeroComercioMaster.Tag.ToString, "0")
            txtNumeroEmpresaCredicoop.Text = Publicos.NumeroEmpresaCrediccop.ToString

            ' Payment methods are assigned without ToString, unlike the voucher and enum combos.
            cmbFormaPagoExpensas.SelectedValue = Publicos.CargosConceptos.ExpensasFormaPago
            cmbFormaPagoAlquileres.SelectedValue = Publicos.CargosConceptos.AlquileresFormaPago

            cmbTiposComprobantesRec.SelectedValue = p.GetValorPD(cmbTiposComprobantesRec.Tag.ToString, "DESEMBOLSO")
            ' Sets Text rather than SelectedValue, so this combo is matched by its displayed text,
            ' with "ACCION" as the fallback.
            cmbCargosCalcularPor.Text = p.GetValorPD(cmbCargosCalcularPor.Tag.ToString, "ACCION")

            chbLiquidaAlquilerExpensasSeparado.Checked = Publicos.LiquidaAlquilerExpensasSeparado

            txtMailCopiaOcultaFacturaCargos.Text = Publicos.CargosMailCopiaOcultaFacturaCargos

            ' Uses the enum's ToString, matching the member-name values selected in the enum
            ' combos.
            cmbExpensasRegistraComprasPor.SelectedValue = Publicos.ExpensasRegistraComprasPor.ToString

            ' Same parse rule as above, but the fallback here is "True".
            chbTraeDatosCuandoIngresa.Checked = Boolean.Parse(p.GetValorPD(chbTraeDatosCuandoIngresa.Tag.ToString, "True"))
            chbEmbarcacionAlMenosUnTitular.Checked = Boolean.Parse(p.GetValorPD(chbEmbarcacionAlMenosUnTitular.Tag.ToString, "True"))
            txtMaximoTamanioFoto.Text = p.GetValorPD(txtMaximoTamanioFoto.Tag.ToString, "50")
            txtPorcentajeCalidadFoto.Text = p.GetValorPD(txtPorcentajeCalidadFoto.Tag.ToString, "70")
            txtFotoGuardadoAncho.Text = p.GetValorPD(txtFotoGuardadoAncho.Tag.ToString, "800")
            txtFotoGuardadoAlto.Text = p.GetValorPD(txtFotoGuardadoAlto.Tag.ToString, "600")
            txtCodigoPostalClienteDefecto.Text = p.GetValorPD(txtCodigoPostalClienteDefecto.Tag.ToString, "2000")

            chbPermiteCambiarEstadoCama.Checked = Publicos.PermiteCambiarEstadoCama
            txtCamasClienteParaSinPosesion.Text = Publicos.CamasClienteParaSinPosesion.ToString

            txtDiasAlertaVencimientoCarnetTimonel.Text = Publicos.DiasAlertaVencimientoCarnetTimonel.ToString
            txtDiasAlertaVencimientoElementosSeguridad.Text = Publicos.DiasAlertaVencimientoElementosSeguridad.ToString
            txtDiasAlertaVencimientoMatriculaTramite.Text = Publicos.DiasAlertaVencimientoMatriculaTramite.ToString

            txtCargosConceptoExpensasImporteExpensas.Text = Publicos.CargosConceptos.ExpensasImporteExpensas.ToString
            txtCargosConceptoExpensasImporteExpensasAdicionalEslora.Text = Publicos.CargosConceptos.ExpensasImporteExpensasAdicionalEslora.ToString
            txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Text = Publicos.CargosConceptos.ExpensasImporteExpensasAdicionalAlturaTotal.ToString
            txtCargosConceptoExpensasImporteGastosAdminnistrativos.Text = Publicos.CargosConceptos.ExpensasImporteGastosAdministrativos.ToString
            txtCargosConceptoExpensasImporteServicios.Text = Publicos.CargosConceptos.ExpensasImporteServicios.ToString
            ' If no loaded item matches this stored type and the combo ends with SelectedIndex -1,
            ' tsbGrabar refuses to save until the user picks one. The same applies to the
            ' alquileres, inversionistas and liquido voucher combos.
            cmbCargosConceptoExpensasTiposComprobantes.SelectedValue = Publicos.CargosConceptos.ExpensasTipoComprobantes.ToString
            cmbFechaFacturaExpensas.SelectedValue = Publicos.CargosConceptos.ExpensasFechaFactura.ToString
            cmbPeriodoFacturaExpensas.SelectedValue = Publicos.CargosConceptos.ExpensasPeriodoFactura.ToString

            txtCargosConceptoAlquileresImporteAlquiler.Text = Publicos.CargosConceptos.AlquileresImporteAlquiler.ToString
            txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.Text = Publicos.CargosConceptos.AlquileresImporteExpensasAdicionalEslora.ToString
            txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Text = Publicos.CargosConceptos.AlquileresImporteExpensasAdicionalAlturaTotal.ToString
            cmbCargosConceptoAlquileresTiposComprobantes.SelectedValue = Publicos.CargosConceptos.AlquileresTipoComprobantes.ToString
            cmbFechaFacturaAlquileres.SelectedValue = Publicos.CargosConceptos.AlquileresFechaFactura.ToString
            cmbPeriodoFacturaAlquileres.SelectedValue = Publicos.CargosConceptos.AlquileresPeriodoFactura.ToString

            cmbCargosConceptoInversionistasTiposComprobantes.SelectedValue = Publicos.CargosConceptos.InversionistasTipoComprobantes.ToString
            cmbFormaPagoInversionistas.SelectedValue = Publicos.CargosConceptos.InversionistasFormaPago

            cmbCargosConceptoLiquidoTiposComprobantes.SelectedValue = Publicos.CargosConceptos.LiquidoTipoComprobantes.ToString
            cmbFechaFacturaLiquido.SelectedValue = Publicos.CargosConceptos.LiquidoFechaFactura.ToString
            cmbPeriodoFacturaLiquido.SelectedValue = Publicos.CargosConceptos.LiquidoPeriodoFactura.ToString
            txtCargosConceptoLiquido.Text = Publicos.CargosConceptos.LiquidoImporte.ToString

            chbGastosAdministrativosCero.Checked = Publicos.CargosConceptos.GeneraItemGastosAdministrativosCero
            chbMuestraEmbarcacionEnfactura.Checked = Publicos.CargosConceptos.MuestraEmbarcacionEnfactura
            chbControlaVtoCarnet.Checked = Publicos.ControlaVtoCarnet
            chbControlaVtoElemSeg.Checked = Publicos.ControlaVtoElementosSeguridad
            chbControlaVtoMatET.Checked = Publicos.ControlaVtoMatriculaET
            chbControlaVtoMatricula.Checked = Publicos.ControlaVtoMatricula
            chbControlaVtoPoliza.Checked = Publicos.ControlaVtoPoliza
            txtTipoTurnosParaSalida.Text = Publicos.TipoTurnoParaSalida
            txtTipoTurnosParaRecepcion.Text = Publicos.TipoTurnoParaRecepcion

            chbClienteControlaDNIyCategoria.Checked = Publicos.ClienteControlaDNIyCategoria
            chbAltaRecepcionUnPaso.Checked = Publicos.AltaRecepcionUnPaso
            chbCtaCteEmbarcacion.Checked = Publicos.CtaCteEmbarcacion

            ' Select Case compares the strings exactly. Any value other than these three leaves
            ' all three radio buttons in their designer state.
            Select Case Publicos.PermiteVtoCarnetTimonel()
                Case "PERMITIR"
                    rbtPermitirTimonelCarnetVencido.Checked = True
                Case "NOPERMITIR"
                    rbtNoPermitirTimonelCarnetVencido.Checked = True
                Case "AVISARPERMITIR"
                    rbtAvisarPermitirTimonelCarnetVencido.Checked = True
            End Select
            chbCtaCteCama.Checked = Publicos.CtaCteCama
            ' Both Retiro selections take the Publicos values as they are, with no ToString.
            cmbRetiroControlaDeudaCliente.SelectedValue = Publicos.RetiroControlaDeudaCliente
            cmbRetiro.SelectedValue = Publicos.RetiroControlaDeuda
            txtCysabexSincroOdooToken.Text = Publicos.CysabexSincroOdooToken
            txtCysabexSincroOdooURLBase.Text = Publicos.CysabexSincroOdooTokenBaseURL
        Catch ex As Exception
            ' Shows the failure with the Error icon. Controls loaded before the failing line keep
            ' their values, and the ones after it keep their designer defaults.
            MessageBox.Show("Error cargando Parametros: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
