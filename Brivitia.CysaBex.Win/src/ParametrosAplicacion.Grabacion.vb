Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.CysaBex.Entidades.Parametro
Imports Infragistics.Win.UltraWinEditors

Partial Public Class ParametrosAplicacion
    Inherits Form

#Region "Grabar Parametros"

    ''' <summary>
    ''' Saves one parameter through Parametros.Actualizar. A new Parametro and a new Parametros are
    ''' created on every call, so no state carries over between saves. The value is passed as a
    ''' string with no parsing or range check, so an empty text box stores an empty string.
    ''' </summary>
    Private Sub ActualizarParametro(ByVal idParametro As String, _
                                    ByVal valorParametro As String, _
                                    ByVal categoriaParametro As String, _
                                    ByVal descripcionParametro As String)

        ' The full name keeps this object in Brivitia.Entidades and apart from the
        ' Brivitia.CysaBex.Entidades.Parametro name imported at the top of the file, so the type
        ' sent to the rules layer does not depend on how the imports resolve.
        Dim parametro As New Brivitia.Entidades.Parametro
        ' The id is the key Actualizar works on. Grabar takes it either from a control's Tag or
        ' from a Parametros member, so two calls that produce the same id write to the same
        ' parameter, and the later call in Grabar runs last.
        parametro.IdParametro = idParametro
        ' Every kind of setting travels in this one text field: numbers as typed, checkboxes as
        ' "True" or "False", colors as HTML color strings and combo selections as SelectedValue
        ' text. Code that reads a value back has to turn the text into its real type itself.
        parametro.ValorParametro = valorParametro
        parametro.CategoriaParametro = categoriaParametro
        ' The description is label text read from the form at save time, so it follows whatever
        ' caption the screen shows and is sent again on every save.
        parametro.DescripcionParametro = descripcionParametro

        ' The rules object is created inside the method, so each save in Grabar gets its own
        ' instance. Nothing here groups the saves into one unit, and each call stands on its own.
        Dim reglas As New Reglas.Parametros
        ' Actualizar gets the filled object in a single call. This method adds no handling, so any
        ' exception from the rules layer passes straight up through Grabar to its caller.
        reglas.Actualizar(parametro)

    End Sub

    ''' <summary>
    ''' Fills the same four fields as ActualizarParametro but calls Insertar instead of Actualizar.
    ''' </summary>
    Private Sub CrearyCargarParametro(ByVal idParametro As String, _
                                    ByVal valorParametro As String, _
                                    ByVal categoriaParametro As String, _
                                    ByVal descripcionParametro As String)

        ' The object is built exactly as in ActualizarParametro, so a parameter sent through
        ' either method carries the same four fields in the same form.
        Dim parametro As New Brivitia.Entidades.Parametro
        parametro.IdParametro = idParametro
        parametro.ValorParametro = valorParametro
        parametro.CategoriaParametro = categoriaParametro
        parametro.DescripcionParametro = descripcionParametro

        Dim reglas As New Reglas.Parametros
        ' Insertar is the only difference from ActualizarParametro. Neither method checks whether
        ' the id already exists, so the caller chooses which one fits.
        reglas.Insertar(parametro)

    End Sub

    ''' <summary>
    ''' Writes every setting on the screen, one parameter per call, in the fixed order below.
    ''' Nothing here catches exceptions, so if one call throws, the calls before it have already run
    ''' and the ones after it are skipped. Each id comes either from a control's Tag or from the
    ''' ToString text of a Parametros member. A Tag left as Nothing makes Tag.ToString throw a
    ''' NullReferenceException. The category is always Nothing.
    ''' </summary>
    Private Sub Grabar()

        ' Reservation timing values are saved as typed, and an empty box stores an empty string.
        ActualizarParametro(txtReservaTiempoAntesDeVencer.Tag.ToString, _
                            txtReservaTiempoAntesDeVencer.Text, _
                            Nothing, _
                            lblReservaTiempoAntesDeVencer.Text)

        ' Each reservation timing setting pairs a text box, whose Tag holds the id, with a label,
        ' whose Text becomes the description.
        ActualizarParametro(txtReservaTiempoEntreSalidas.Tag.ToString, _
                            txtReservaTiempoEntreSalidas.Text, _
                            Nothing, _
                            lblReservaTiempoEntreSalidas.Text)

        ActualizarParametro(txtReservaTiempoSumadoAVencida.Tag.ToString, _
                            txtReservaTiempoSumadoAVencida.Text, _
                            Nothing, _
                            lblReservaTiempoSumadoAVencida.Text)

        ActualizarParametro(txtReservaTiempoAvisoSinRetorno.Tag.ToString, _
                            txtReservaTiempoAvisoSinRetorno.Text, _
                            Nothing, _
                            lblReservaTiempoAvisoSinRetorno.Text)

        ' Like the timing boxes above, this is saved as raw text. No relation between these
        ' reservation values is checked here, so any combination of entries is accepted.
        ActualizarParametro(txtReservaTiempoSemaforoAmarillo.Tag.ToString, _
                            txtReservaTiempoSemaforoAmarillo.Text, _
                            Nothing, _
                            lblReservaTiempoSemaforoAmarillo.Text)

        ' The id comes from the Parametros member rather than from the text box Tag, so this box's
        ' Tag plays no part in saving.
        ActualizarParametro(Entidades.Parametro.Parametros.ReservaSaldoMinimoSemaforo.ToString, _
                            txtReservaSaldoMinimoSemaforo.Text, _
                            Nothing, _
                            lblReservaSaldoMinimoSemaforo.Text)

        ' The id again comes from a Parametros member. The day count is saved as typed, so a
        ' non-numeric entry reaches the rules layer unchanged.
        ActualizarParametro(Entidades.Parametro.Parametros.ReservaCantidadDiasLlegada.ToString, _
                            txtReservaCantidadDiasLlegada.Text, _
                            Nothing, _
                            lblReservaCantidadDiasLlegada.Text)

        ' Checkbox settings are stored as Boolean.ToString text, "True" or "False".
        ActualizarParametro(chbReservaPermiteTimonelSinCarnet.Tag.ToString, _
                    chbReservaPermiteTimonelSinCarnet.Checked.ToString, _
                    Nothing, _
                    chbReservaPermiteTimonelSinCarnet.Text)

        ' The count for the board is saved like the other text settings, with the Tag as id and
        ' the label as description.
        ActualizarParametro(txtTableroDePartidasCantidadBotados.Tag.ToString, _
                            txtTableroDePartidasCantidadBotados.Text, _
                            Nothing, _
                            lblTableroDePartidasCantidadBotados.Text)

        ' Colors are stored as the picker's ColorHtml string. The description joins the background
        ' caption, a space and the item caption. From ucpTableroDePartidasForColorBotadas onward
        ' the foreground caption is used the same way.
        ActualizarParametro(ucpTableroDePartidasColorBotadas.Tag.ToString, _
                            ucpTableroDePartidasColorBotadas.ColorHtml, _
                            Nothing, _
                            lblBackgroud.Text & " " & lblTableroDePartidasColorBotadas.Text)

        ' Each board color keeps its own Tag id, while all the background entries share
        ' lblBackgroud as the first part of the description. With a background caption "Fondo" and
        ' an item caption "En proceso", the description is "Fondo En proceso".
        ActualizarParametro(ucpTableroDePartidasColorEnProceso.Tag.ToString, _
                            ucpTableroDePartidasColorEnProceso.ColorHtml, _
                            Nothing, _
                            lblBackgroud.Text & " " & lblTableroDePartidasColorEnProceso.Text)

        ActualizarParametro(ucpTableroDePartidasColorPendientes.Tag.ToString, _
                            ucpTableroDePartidasColorPendientes.ColorHtml, _
                            Nothing, _
                            lblBackgroud.Text & " " & lblTableroDePartidasColorPendientes.Text)

        ActualizarParametro(ucpTableroDePartidasColorTituloNaves.Tag.ToString, _
                            ucpTableroDePartidasColorTituloNaves.ColorHtml, _
                            Nothing, _
                            lblBackgroud.Text & " " & lblTableroDePartidasColorTituloNaves.Text)

        ' TituloVentanas has only a background entry. The foreground block below saves Botadas,
        ' EnProceso, Pendientes and TituloNaves, with no TituloVentanas entry.
        ActualizarParametro(ucpTableroDePartidasColorTituloVentanas.Tag.ToString, _
                            ucpTableroDePartidasColorTituloVentanas.ColorHtml, _
                            Nothing, _
                            lblBackgroud.Text & " " & lblTableroDePartidasColorTituloVentanas.Text)

        ActualizarParametro(ucpTableroDePartidasForColorBotadas.Tag.ToString, _
                            ucpTableroDePartidasForColorBotadas.ColorHtml, _
                            Nothing, _
                            lblForeground.Text & " " & lblTableroDePartidasColorBotadas.Text)

        ActualizarParametro(ucpTableroDePartidasForColorEnProceso.Tag.ToString, _
                            ucpTableroDePartidasForColorEnProceso.ColorHtml, _
                            Nothing, _
                            lblForeground.Text & " " & lblTableroDePartidasColorEnProceso.Text)

        ActualizarParametro(ucpTableroDePartidasForColorPendientes.Tag.ToString, _
                            ucpTableroDePartidasForColorPendientes.ColorHtml, _
                            Nothing, _
                            lblForeground.Text & " " & lblTableroDePartidasColorPendientes.Text)

        ' This is the last foreground color. Its description is the foreground caption followed by
        ' the TituloNaves item label that the background entry also uses.
        ActualizarParametro(ucpTableroDePartidasForColorTituloNaves.Tag.ToString, _
                            ucpTableroDePartidasForColorTituloNaves.ColorHtml, _
                            Nothing, _
                            lblForeground.Text & " " & lblTableroDePartidasColorTituloNaves.Text)

        ' From here on, ids switch between Parametros members and control Tags from one call to
        ' the next. Each source has to keep producing the key that is already stored, or the save
        ' lands under a different id.
        ActualizarParametro(Entidades.Parametro.Parametros.TiempoConfirmacionBotado.ToString, _
                            txtTiempoConfirmacionBotado.Text, _
                            Nothing, _
                            lblTiempoConfirmacionBotado.Text)

        ' The checkbox value is stored as "True" or "False", and the id comes from a Parametros
        ' member rather than from the checkbox Tag.
        ActualizarParametro(Entidades.Parametro.Parametros.RESERVABOTADOSOLOCONIDENTIFICACIONCREDENCIAL.ToString, _
                            chbReservaBotadoSoloConIdentificacionCredencial.Checked.ToString, _
                            Nothing, _
                            chbReservaBotadoSoloConIdentificacionCredencial.Text)

        ' The footer text for printing is passed through as typed, and an empty box is saved as an
        ' empty string.
        ActualizarParametro(Entidades.Parametro.Parametros.ReservasImpresionObservacionesAlPie.ToString, _
                            txtReservasImpresionObservacionesAlPie.Text, _
                            Nothing, _
                            lblReservasImpresionObservacionesAlPie.Text)

        ' The amount is stored as the box's text, so its format, such as the decimal separator or
        ' thousands marks, is whatever the user typed.
        ActualizarParametro(txtValorExpensasDeAccionInversionista.Tag.ToString, _
                            txtValorExpensasDeAccionInversionista.Text, _
                            Nothing, _
                            lblValorExpensasDeAccionInversionista.Text)

        ' The cut-off day is saved as raw text with no day-of-month check.
        ActualizarParametro(txtDiaDeCorteExpensas.Tag.ToString, _
                            txtDiaDeCorteExpensas.Text, _
                            Nothing, _
                            lblDiaDeCorteExpensas.Text)

        ' The exemption days are saved as raw text under a Parametros id. No link to the cut-off
        ' day above is checked.
        ActualizarParametro(Entidades.Parametro.Parametros.DiasExencionExpensas.ToString, _
                            txtDiasExencionExpensas.Text, _
                            Nothing, _
                            lblDiasExencionExpensas.Text)

        ' The blind-copy address is saved as typed. No address format is checked here.
        ActualizarParametro(Entidades.Parametro.Parametros.CargosMailCopiaOcultaFacturaCargos.ToString, _
                            txtMailCopiaOcultaFacturaCargos.Text, _
                            Nothing, _
                            lblMailCopiaOcultaFacturaCargos.Text)

        ' This combo uses its own displayed Text as the description, while the payment-method
        ' combos that follow take theirs from a label.
        ActualizarParametro(Entidades.Parametro.Parametros.ExpensasRegistraComprasPor.ToString, _
                            cmbExpensasRegistraComprasPor.SelectedValue.ToString, _
                            Nothing, _
                            cmbExpensasRegistraComprasPor.Text)

        ' SelectedValue.ToString stores the combo's value member rather than its visible caption,
        ' so the stored text stays the same if the caption shown in the list changes.
        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSEXPENSASFORMAPAGO.ToString, _
                            cmbFormaPagoExpensas.SelectedValue.ToString, _
                            Nothing, _
                            lblFormaPagoExpensas.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSINVERSIONISTASFORMAPAGO.ToString, _
                            cmbFormaPagoInversionistas.SelectedValue.ToString, _
                            Nothing, _
                            lblFormaPagoInversionistas.Text)

        ' The three payment-method combos all follow the same pattern. Only their Parametros ids
        ' and description labels differ.
        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSALQUILERESFORMAPAGO.ToString, _
                            cmbFormaPagoAlquileres.SelectedValue.ToString, _
                            Nothing, _
                            lblFormaPagoAlquileres.Text)

        ' The liquidation options are stored as "True" or "False" under Parametros ids, one
        ' parameter per checkbox.
        ActualizarParametro(Entidades.Parametro.Parametros.LiquidacionTomaExpensasCategoria.ToString, _
                            chbLiquidacionTomaExpensasCategoria.Checked.ToString, _
                            Nothing, _
                            chbLiquidacionTomaExpensasCategoria.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.EXPENSASPASAJEMOVIMIENTOTOMACOMPROBANTECOMPLETO.ToString, _
                            chbExpensasPasajeMovimientoTomaComprobanteCompleto.Checked.ToString, _
                            Nothing, _
                            chbExpensasPasajeMovimientoTomaComprobanteCompleto.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.LiquidacionUtilizaGastosOperativos.ToString, _
                            chbLiquidacionUtilizaGastosOperativos.Checked.ToString, _
                            Nothing, _
                            chbLiquidacionUtilizaGastosOperativos.Text)

        ' The bank branch and account are kept as text, so leading zeros and any separators
        ' survive exactly as entered.
        ActualizarParametro(txtSucursalBancoPagoAInversionistas.Tag.ToString, _
                            txtSucursalBancoPagoAInversionistas.Text, _
                            Nothing, _
                            lblSucursalBancoPagoAInversionistas.Text)
        ActualizarParametro(txtCuentaPagoaInversionistas.Tag.ToString, _
                            txtCuentaPagoaInversionistas.Text, _
                            Nothing, _
                            lblCuentaPagoaInversionistas.Text)

        ' The description comes from lblIdentificacionFirmandoMacro. This call is what pairs it
        ' with txtIdentificacionFirmanteMacro, not the similarity of the names.
        ActualizarParametro(txtIdentificacionFirmanteMacro.Tag.ToString, _
                            txtIdentificacionFirmanteMacro.Text, _
                            Nothing, _
                            lblIdentificacionFirmandoMacro.Text)

        ' Merchant and company numbers are stored as text with no numeric conversion, so leading
        ' zeros are preserved exactly as typed.
        ActualizarParametro(txtNumeroEmpresaBanelco.Tag.ToString, _
                            txtNumeroEmpresaBanelco.Text, _
                            Nothing, _
                            lblNumeroEmpresaBanelco.Text)

        ActualizarParametro(txtNumeroEstablecimentoVisa.Tag.ToString, _
                           txtNumeroEstablecimentoVisa.Text, _
                           Nothing, _
                           lblEstablecimientoVisa.Text)

        ActualizarParametro(txtNumeroComercioMaster.Tag.ToString, _
                           txtNumeroComercioMaster.Text, _
                           Nothing, _
                           lblComercioMaster.Text)

        ' This id comes from a Parametros member, while the three numbers above use their text
        ' boxes' Tags.
        ActualizarParametro(Entidades.Parametro.Parametros.NumeroEmpresaCredicoop.ToString, _
                           txtNumeroEmpresaCredicoop.Text, _
                           Nothing, _
                           lblNumeroEmpresaCredicoop.Text)

        ' This is the only combo guarded against having no selection. When nothing is selected, no
        ' call is made and the stored value is not touched. The other combos call
        ' SelectedValue.ToString without a check and throw if SelectedValue is Nothing, which
        ' aborts the remaining saves.
        If cmbTiposComprobantesRec.SelectedIndex <> -1 Then
            ' The id here is the combo's own Tag, unlike the payment-method combos above, which
            ' use Parametros members.
            ActualizarParametro(cmbTiposComprobantesRec.Tag.ToString, _
                                cmbTiposComprobantesRec.SelectedValue.ToString, _
                                Nothing, _
                                lblComprobantePagoInversionistas.Text)
        End If

        ' Unlike the other combos, this one stores the displayed Text rather than SelectedValue.
        ' The saved value therefore changes if the item caption changes.
        ActualizarParametro(cmbCargosCalcularPor.Tag.ToString, _
                            cmbCargosCalcularPor.Text, _
                            Nothing, _
                            lblCargosCalcularPor.Text)


        ' Stored as "True" or "False", the same text the other checkboxes produce.
        Dim lLiquidaAlquilerExpensasSeparado As Boolean = CType(chbLiquidaAlquilerExpensasSeparado.Checked, Boolean)
        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSLIQUIDAALQUILEREXPENSASSEPARADO.ToString, _
                            lLiquidaAlquilerExpensasSeparado.ToString, _
                            Nothing, _
                            chbLiquidaAlquilerExpensasSeparado.Text)

        ' The two client and boat checkboxes are stored as "True" or "False" under their Tags.
        ActualizarParametro(chbTraeDatosCuandoIngresa.Tag.ToString, _
                            chbTraeDatosCuandoIngresa.Checked.ToString, _
                            Nothing, _
                            chbTraeDatosCuandoIngresa.Text)

        ActualizarParametro(chbEmbarcacionAlMenosUnTitular.Tag.ToString, _
                            chbEmbarcacionAlMenosUnTitular.Checked.ToString, _
                            Nothing, _
                            chbEmbarcacionAlMenosUnTitular.Text)

        ' Photo size and quality are passed as typed. Nothing here checks, for example, that the
        ' quality falls between 0 and 100.
        ActualizarParametro(txtMaximoTamanioFoto.Tag.ToString, _
                            txtMaximoTamanioFoto.Text, _
                            Nothing, _
                            lblMaximoTamanioFoto.Text)

        ActualizarParametro(txtPorcentajeCalidadFoto.Tag.ToString, _
                            txtPorcentajeCalidadFoto.Text, _
                            Nothing, _
                            lblPorcentajeCalidadFoto.Text)

        ' Width and height are saved as two separate parameters that share one description label.
        ActualizarParametro(txtFotoGuardadoAncho.Tag.ToString, _
                            txtFotoGuardadoAncho.Text, _
                            Nothing, _
                            lblResolucionGuardadoFoto.Text)

        ' Both calls pass lblResolucionGuardadoFoto.Text, so the two stored descriptions are
        ' identical and only the ids tell width from height.
        ActualizarParametro(txtFotoGuardadoAlto.Tag.ToString, _
                            txtFotoGuardadoAlto.Text, _
                            Nothing, _
                            lblResolucionGuardadoFoto.Text)

        ' The default postal code is kept as text, so leading zeros or letters are stored
        ' unchanged.
        ActualizarParametro(txtCodigoPostalClienteDefecto.Tag.ToString, _
                            txtCodigoPostalClienteDefecto.Text, _
                            Nothing, _
                            lblCodigoPostalClienteDefecto.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.PermiteCambiarEstadoCama.ToString, _
                            chbPermiteCambiarEstadoCama.Checked.ToString, _
                            Nothing, _
                            chbPermiteCambiarEstadoCama.Text)

        ' The value is saved as typed under a Parametros id. Nothing here ties it to the bed-state
        ' checkbox just above.
        ActualizarParametro(Entidades.Parametro.Parametros.CamasClienteParaSinPosesion.ToString, _
                            txtCamasClienteParaSinPosesion.Text, _
                            Nothing, _
                            lblCamasClienteParaSinPosesion.Text)

        ' The description is the group caption followed by a space and the field label.
        ActualizarParametro(Entidades.Parametro.Parametros.DIASALERTAVENCIMIENTOCARNETTIMONEL.ToString, _
                            txtDiasAlertaVencimientoCarnetTimonel.Text, _
                            Nothing, _
                            grpDiasAlertaVto.Text & " " & lblDiasAlertaVencimientoCarnetTimonel.Text)

        ' This follows the same pattern as the entry above. With a group caption "Alerta" and a
        ' label "Elementos", the description is "Alerta Elementos".
        ActualizarParametro(Entidades.Parametro.Parametros.DIASALERTAVENCIMIENTOELEMENTOSSEGURIDAD.ToString, _
                            txtDiasAlertaVencimientoElementosSeguridad.Text, _
                            Nothing, _
                            grpDiasAlertaVto.Text & " " & lblDiasAlertaVencimientoElementosSeguridad.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.DIASALERTAVENCIMIENTOMATRICULATRAMITE.ToString, _
                            txtDiasAlertaVencimientoMatriculaTramite.Text, _
                            Nothing, _
                            grpDiasAlertaVto.Text & " " & lblDiasAlertaVencimientoMatriculaTramite.Text)


        ' The expense charge amounts follow, one parameter per concept. Each is saved as typed,
        ' and none is added to or compared with another here.
        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEEXPENSAS.ToString, _
                            txtCargosConceptoExpensasImporteExpensas.Text, _
                            Nothing, _
                            lblCargosConceptoExpensasImporteExpensas.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEEXPENSASADICIONALESLORA.ToString, _
                            txtCargosConceptoExpensasImporteExpensasAdicionalEslora.Text, _
                            Nothing, _
                            lblCargosConceptoExpensasImporteExpensasAdicionalEslora.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEEXPENSASADICIONALALTURATOTAL.ToString, _
                            txtCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Text, _
                            Nothing, _
                            lblCargosConceptoExpensasImporteExpensasAdicionalAlturaTotal.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTEGASTOSADMINISTRATIVOS.ToString, _
                            txtCargosConceptoExpensasImporteGastosAdminnistrativos.Text, _
                            Nothing, _
                            lblCargosConceptoExpensasImporteGastosAdminnistrativos.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSCNPTEIMPORTESERVICIOS.ToString, _
                            txtCargosConceptoExpensasImporteServicios.Text, _
                            Nothing, _
                            lblCargosConceptoExpensasImporteServicios.Text)

        ' Expense billing is set by three combos in a row: voucher type, invoice date and invoice
        ' period. The rentals and liquid groups below repeat the same three with their own ids.
        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSEXPENSASTIPOCOMPROBANTE.ToString, _
                            cmbCargosConceptoExpensasTiposComprobantes.SelectedValue.ToString, _
                            Nothing, _
                            lblCargosConceptoExpensasTipoComprobante.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSEXPENSASFECHAFACTURA.ToString, _
                            cmbFechaFacturaExpensas.SelectedValue.ToString, _
                            Nothing, _
                            lblFechaFacturaExpensas.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSEXPENSASPERIODOFACTURA.ToString, _
                           cmbPeriodoFacturaExpensas.SelectedValue.ToString, _
                           Nothing, _
                           lblPeriodoFacturaExpensas.Text)

        ' The rental amounts mirror the expense amounts above but use the CNPTA ids instead of
        ' CNPTE, so the two sets are stored as separate parameters.
        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTEALQUILER.ToString, _
                            txtCargosConceptoAlquileresImporteAlquiler.Text, _
                            Nothing, _
                            lblCargosConceptoAlquileresImporteAlquiler.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTEEXPENSASADICIONALESLORA.ToString, _
                            txtCargosConceptoAlquileresImporteExpensasAdicionalEslora.Text, _
                            Nothing, _
                            lblCargosConceptoAlquileresImporteExpensasAdicionalEslora.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTEEXPENSASADICIONALALTURATOTAL.ToString, _
                            txtCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Text, _
                            Nothing, _
                            lblCargosConceptoAlquileresImporteExpensasAdicionalAlturaTotal.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSALQUILERESTIPOCOMPROBANTE.ToString, _
                            cmbCargosConceptoAlquileresTiposComprobantes.SelectedValue.ToString, _
                            Nothing, _
                            lblCargosConceptoAlquileresTipoComprobante.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSALQUILERESFECHAFACTURA.ToString, _
                           cmbFechaFacturaAlquileres.SelectedValue.ToString, _
                           Nothing, _
                           lblFechaFacturaAlquileres.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSALQUILERESPERIODOFACTURA.ToString, _
                           cmbPeriodoFacturaAlquileres.SelectedValue.ToString, _
                           Nothing, _
                           lblPeriodoFacturaAlquileres.Text)


        ' This group saves its three combos before its amount, the reverse of the expense and
        ' rental groups. The order only changes which values are already written if a call throws
        ' partway.
        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSLIQUIDOTIPOCOMPROBANTE.ToString, _
                            cmbCargosConceptoLiquidoTiposComprobantes.SelectedValue.ToString, _
                            Nothing, _
                            lblCargosConceptoLiquidoTiposComprobantes.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSLIQUIDOFECHAFACTURA.ToString, _
                           cmbFechaFacturaLiquido.SelectedValue.ToString, _
                           Nothing, _
                           lblFechaFacturaLiquido.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSLIQUIDOPERIODOFACTURA.ToString, _
                           cmbPeriodoFacturaLiquido.SelectedValue.ToString, _
                           Nothing, _
                           lblPeriodoFacturaLiquido.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSCNPTAIMPORTELIQUIDO.ToString, _
                            txtCargosConceptoLiquido.Text, _
                            Nothing, _
                            lblCargosConceptoLiquido.Text)

        ' Only the investors' voucher type is saved in this block. Their payment method, bank
        ' branch, account and receipt voucher type are saved earlier in Grabar.
        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSINVERSIONISTASTIPOCOMPROBANTE.ToString, _
                            cmbCargosConceptoInversionistasTiposComprobantes.SelectedValue.ToString, _
                            Nothing, _
                            lblCargosConceptoInversionistasTipoComprobante.Text)

        ' Both invoice options are stored as "True" or "False" under Parametros ids.
        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSGENERAITEMGASTOSADMINISTRATIVOSCERO.ToString, _
                    chbGastosAdministrativosCero.Checked.ToString, _
                    Nothing, _
                    chbGastosAdministrativosCero.Text)

        ActualizarParametro(Entidades.Parametro.Parametros.CARGOSMUESTRAEMBARCACIONENFACTURA.ToString, _
                            chbMuestraEmbarcacionEnfactura.Checked.ToString, _
                            Nothing, _
                            chbMuestraEmbarcacionEnfactura.Text)

        ' The five expiry checks are each stored under their checkbox's Tag as "True" or "False".
        ' They are separate parameters from the alert-day values saved above.
        ActualizarParametro(chbControlaVtoCarnet.Tag.ToString, _
                            chbControlaVtoCarnet.Checked.ToString, _
                            Nothing, _
                            chbControlaVtoCarnet.Text)

        ActualizarParametro(chbControlaVtoElemSeg.Tag.ToString, _
                            chbControlaVtoElemSeg.Checked.ToString, _
                            Nothing, _
                            chbControlaVtoElemSeg.Text)

        ActualizarParametro(chbControlaVtoMatET.Tag.ToString, _
                            chbControlaVtoMatET.Checked.ToString, _
                            Nothing, _
                            chbControlaVtoMatET.Text)

        ActualizarParametro(chbControlaVtoMatricula.Tag.ToString, _
                            chbControlaVtoMatricula.Checked.ToString, _
                            Nothing, _
                            chbControlaVtoMatricula.Text)

        ActualizarParametro(chbControlaVtoPoliza.Tag.ToString, _
                            chbControlaVtoPoliza.Checked.ToString, _
                            Nothing, _
                            chbControlaVtoPoliza.Text)

        ' The value and the description are both the text box's own Text, so the stored
        ' description always equals the stored value.
        ActualizarParametro(Entidades.Parametro.Parametros.TIPOTURNOPARASALIDA.ToString, _
                            txtTipoTurnosParaSalida.Text, _
                            Nothing, _
                            txtTipoTurnosParaSalida.Text)

        ' The reception shift type behaves the same way, with one string used as both value and
        ' description.
        ActualizarParametro(Entidades.Parametro.Parametros.TIPOTURNOPARARECEPCION.ToString, _
                            txtTipoTurnosParaRecepcion.Text, _
                            Nothing, _
                            txtTipoTurnosParaRecepcion.Text)

        ' The client and reception options are stored as "True" or "False" under each checkbox's
        ' Tag.
        ActualizarParametro(chbClienteControlaDNIyCategoria.Tag.ToString, _
                            chbClienteControlaDNIyCategoria.Checked.ToString, _
                            Nothing, _
                            chbClienteControlaDNIyCategoria.Text)

        ActualizarParametro(chbAltaRecepcionUnPaso.Tag.ToString, _
                            chbAltaRecepcionUnPaso.Checked.ToString, _
                            Nothing, _
                            chbAltaRecepcionUnPaso.Text)

        ' The handlers at the end of the class clear one of chbCtaCteEmbarcacion and chbCtaCteCama
        ' when the other becomes checked. So when the screen is used, at most one of them is saved
        ' as "True".
        ActualizarParametro(chbCtaCteEmbarcacion.Tag.ToString, _
                            chbCtaCteEmbarcacion.Checked.ToString, _
                            Nothing, _
                            chbCtaCteEmbarcacion.Text)

        ' Three radio buttons share one parameter, and the stored value is the Tag of the checked
        ' button. The permit button is tested first, then the do-not-permit button. Anything else,
        ' including no button checked, stores the Tag of rbtAvisarPermitirTimonelCarnetVencido.
        ActualizarParametro(Entidades.Parametro.Parametros.PERMITEVTOCARNETTIMONEL.ToString, _
                            If(rbtPermitirTimonelCarnetVencido.Checked, rbtPermitirTimonelCarnetVencido.Tag.ToString, _
                                If(rbtNoPermitirTimonelCarnetVencido.Checked, rbtNoPermitirTimonelCarnetVencido.Tag.ToString, _
                                    rbtAvisarPermitirTimonelCarnetVencido.Tag.ToString) _
                                ), Nothing, _
                            grbFacturacionRapidaOfreceCalcularVuelto.Text)

        ' chbCtaCteCama is saved after the radio group, apart from chbCtaCteEmbarcacion, even
        ' though the CheckedChanged handlers couple the two boxes.
        ActualizarParametro(chbCtaCteCama.Tag.ToString, _
                            chbCtaCteCama.Checked.ToString, _
                            Nothing, _
                            chbCtaCteCama.Text)

        ' ValorSeleccionado returns the selected Retiro.ControlaDeudaCliente value, and ToString
        ' stores its member name rather than a number. Renaming a member therefore changes the
        ' stored text.
        ActualizarParametro(Entidades.Parametro.Parametros.RetiroControlaDeudaCliente.ToString, _
                            cmbRetiroControlaDeudaCliente.ValorSeleccionado(Of Brivitia.CysaBex.Entidades.Retiro.ControlaDeudaCliente).ToString(), _
                            Nothing, _
                            lblRetiroControlaDeudaCliente.Text)

        ' Stored by member name, the same way as above, for Retiro.ControlaDeuda.
        ActualizarParametro(Entidades.Parametro.Parametros.RetiroControlaDeuda.ToString, _
                            cmbRetiro.ValorSeleccionado(Of Brivitia.CysaBex.Entidades.Retiro.ControlaDeuda).ToString(), _
                            Nothing, _
                            lblRetiro.Text)

        ' The sync token and base URL are saved as entered, in the same parameter store as the
        ' other settings.
        ActualizarParametro(Entidades.Parametro.Parametros.CysabexSincroOdooToken.ToString, _
                            txtCysabexSincroOdooToken.Text, _
                            Nothing, _
                            lblCysabexSincroOdooToken.Text)

        ' The base address is stored exactly as typed. No scheme or trailing slash is added or
        ' checked here.
        ActualizarParametro(Entidades.Parametro.Parametros.CysabexSincroOdooTokenBaseURL.ToString, _
                            txtCysabexSincroOdooURLBase.Text, _
                            Nothing, _
                            lblCysabexSincroOdooURLBase.Text)

    End Sub

#End Region
    ''' <summary>
    ''' Checking chbCtaCteCama clears chbCtaCteEmbarcacion. See chbCtaCteEmbarcacion_CheckedChanged
    ''' for how the pair behaves.
    ''' </summary>
    Private Sub chbCtaCteCama_CheckedChanged(sender As Object, e As EventArgs) Handles chbCtaCteCama.CheckedChanged
        ' Only a change to checked acts. Unchecking chbCtaCteCama leaves chbCtaCteEmbarcacion as
        ' it was.
        If chbCtaCteCama.Checked Then
            ' Take chbCtaCteEmbarcacion checked and the user checks chbCtaCteCama. This line sets
            ' the other box to False, its handler runs, sees False and returns. The final state is
            ' Cama "True" and Embarcacion "False".
            chbCtaCteEmbarcacion.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Together with chbCtaCteCama_CheckedChanged, this keeps the two current-account checkboxes
    ''' from both being checked. Checking one clears the other. Clearing it raises the other
    ''' handler, but that handler sees Checked as False and does nothing, so the two never loop.
    ''' Unchecking never sets the other box, so both may end up cleared and are then saved as
    ''' "False".
    ''' </summary>
    Private Sub chbCtaCteEmbarcacion_CheckedChanged(sender As Object, e As EventArgs) Handles chbCtaCteEmbarcacion.CheckedChanged
        ' Only a change to checked acts, which mirrors chbCtaCteCama_CheckedChanged in the other
        ' direction.
        If chbCtaCteEmbarcacion.Checked Then
            ' If chbCtaCteCama is already unchecked, this assignment does not change its value,
            ' and Windows Forms raises no CheckedChanged event for it.
            chbCtaCteCama.Checked = False
        End If
    End Sub

End Class
