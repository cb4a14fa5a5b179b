using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Diagnostics.CodeAnalysis;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using Brivitia.Entidades;
using Brivitia.Entidades.Extensiones;
using Brivitia.Win.Extensiones;

namespace Brivitia.Win
{
	public partial class FacturacionV2 : global::Brivitia.Win.BaseForm, global::Brivitia.Win.IFacturacion
	{
		private bool ValidarComprobante()
		{
			Publicos.GetSistema().ControlaValidezDeFecha(dtpFecha.Value);

			if ((!Brivitia.Reglas.Publicos.Facturacion.PermitirComprobFechaFutura) && (DateTime.Compare(dtpFecha.Value, DateTime.Now) > 0))
			{
				MessageBox.Show("No puede Grabar el Comprobante con una Fecha mayor a " + DateTime.Now.ToString("dd/MM/yyyy"), this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				return false;
			}
				
			if (cmbTiposComprobantes.SelectedIndex == -1)
			{
				MessageBox.Show("Falta cargar el tipo de comprobante.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				cmbTiposComprobantes.Focus();
				return false;
			}

			TipoComprobante oTipoComprobante = cmbTiposComprobantes.ItemSeleccionado<TipoComprobante>();

			if (((TipoComprobante)cmbTiposComprobantes.SelectedItem).GrabaLibro | ((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsPreElectronico)
			{
				
				// *** Validación que el peroudo fiscal este habilitado
				
				var tpFiscal = new Brivitia.Reglas.PeriodosFiscales().Get1(Usuario.Actual.Sucursal.IdEmpresa, int.Parse(dtpFecha.Value.ToString("yyyyMM")));

				if (tpFiscal.Rows.Count == 0)
				{
					MessageBox.Show("La Fecha del Comprobante pertenece a un Periodo Fiscal que aún NO esta habilitado.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
					dtpFecha.Focus();
					return false;
				}
				else if (!string.IsNullOrEmpty(tpFiscal.Rows[0]["FechaCierre"].ToString()))
				{
					MessageBox.Show("La Fecha del Comprobante pertenece a un Periodo Fiscal Cerrado.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
					dtpFecha.Focus();
					return false;
				}
				else if (!bool.Parse(tpFiscal.Rows[0]["VentasHabilitadas"].ToString()))
				{
					this.ShowMessage(string.Format("El Período Fiscal '{0}' no está habilitado para emitir Comprobantes de Venta.", dtpFecha.Value.ToString("yyyy/MM")));
					
					dtpFecha.Focus();
					return false;
				}
			}

			if (bscCodigoCliente.Text.Trim().Length == 0)
			{
				MessageBox.Show("Falta cargar el Código del cliente.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				bscCodigoCliente.Focus();
				return false;
			}
			else if (bscCliente.Text.Trim().Length == 0)
			{
				MessageBox.Show("Falta cargar el Nombre del cliente.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				bscCliente.Focus();
				return false;
			}
			else if (cmbEmisor.SelectedIndex == -1)
			{
				MessageBox.Show("Debe seleccionar un Centro Emisor", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				cmbEmisor.Focus();
				return false;
			}

            if (_clienteE != null && _clienteE.EsClienteGenerico)
            {
                if (txtNombreClienteGenerico.Text.Equals(""))
                {
                    MessageBox.Show("Debe cargar Nombre de Cliente Eventual.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    txtNombreClienteGenerico.Focus();
                    return false;
                }

                if (txtDireccionClienteGenerico.Text.Equals(""))
                {
                    MessageBox.Show("Debe cargar Direccion de Cliente Eventual.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    txtDireccionClienteGenerico.Focus();
                    return false;
                }

                if (bscCodigoLocalidad.Text.Trim().Length == 0)
                {
                    MessageBox.Show("Debe cargar la Localidad de Cliente Eventual.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    bscCodigoLocalidad.Focus();
                    return false;
                }
            }

			if (_ventasProductos.Count == 0)
			{
				MessageBox.Show("No se cargó ningún producto.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				tbcDetalle.SelectedTab = tbcDetalle.Tabs["tbpProductos"];
				if(Brivitia.Reglas.Publicos.Facturacion.FacturacionPermitePosicionarNombreProducto)
					bscProducto2.Focus();
				else
					bscCodigoProducto2.Focus();

				return false;
			}

			if (_clienteE == null)
			{
				MessageBox.Show("Falta cargar el Código del cliente.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				bscCodigoCliente.Focus();
				return false;
			}

			if (string.IsNullOrWhiteSpace(_clienteE.Direccion))
			{
				MessageBox.Show("El cliente no tiene cargada dirección. Por favor modifique el cliente y vuelva a intentar.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				llbCliente_LinkClicked(llbCliente, null);
				bscCodigoCliente.Focus();
				return false;
			}

			if (_clienteE.IdLocalidad <= 0)
			{
				MessageBox.Show("El cliente no tiene cargada localidad. Por favor modifique el cliente y vuelva a intentar.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				bscCodigoCliente.Focus();
				return false;
			}

			if(!_ventasConProductosEnCero)
			{
				if(!((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsRemitoTransportista)
				{
					// --- Validación de IMPORTES EN CERO ---

					foreach (var vp in _ventasProductos)
					{
						// -- Si es observación, no realiza esta validación --
						if ((vp.Producto.EsObservacion == false) && (vp.ImporteTotal == 0))
						{
							MessageBox.Show("No puede haber productos con precio cero.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
							tbcDetalle.SelectedTab = tbcDetalle.Tabs["tbpProductos"];
							if(Brivitia.Reglas.Publicos.Facturacion.FacturacionPermitePosicionarNombreProducto)
								bscProducto2.Focus();
							else
								bscCodigoProducto2.Focus();
							
							return false;
						}
					}
				}
			}

			if (_clienteE.IdSucursalAsociada != 0 && !cmbTiposComprobantes.ItemSeleccionado<TipoComprobante>().EsRemitoTransportista)
			{
				this.ShowMessage("Solo se pueden usar clientes/sucursales con Remitos de Transporte");
				return false;
			}

			// Unidades no deben tener NrosSeries
			if (_clienteE.IdSucursalAsociada != 0 && cmbTiposComprobantes.ItemSeleccionado<TipoComprobante>().EsRemitoTransportista && cmbTiposComprobantes.ItemSeleccionado<TipoComprobante>().CoeficienteValores == -1)
			{
				if (_ventasProductos.Any(vp => vp.Producto.NrosSeries.Any()))
				{
					this.ShowMessage($"No se pueden registrar {((ComboBox)cmbTiposComprobantes).Text} (CoeficienteValores = -1) con productos con Nro de Serie.");
					return false;
				}
			}

			if (!_transferencias.Any() && decimal.Parse(txtTransferenciaBancaria.Text) > 0 && !bscCuentaBancariaTransfBanc.Selecciono)
			{
				MessageBox.Show("Cargo Importe de Transferencia Bancaria pero no eligio la Cuenta de origen", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				return false;
			}
			else if (decimal.Parse(txtTransferenciaBancaria.Text) < 0)
			{
				MessageBox.Show("El importe de Transferencia Bancaria no puede ser Negativo.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				return false;
			}
			
			
			//-- Controla Stock --

			var oProductosSinStock = new Brivitia.Reglas.Stock().ControlarStockVenta(Usuario.Actual.Sucursal.Id, cmbTiposComprobantes.ItemSeleccionado<TipoComprobante>(), _ventasProductos, _comprobantesSeleccionados);

			if (oProductosSinStock.Count() > 0)
			{
				StringBuilder mensaje = new StringBuilder();

				if (Brivitia.Reglas.Publicos.Facturacion.FacturarSinStock == "NOPERMITIR")
				{
					mensaje.AppendLine("No es posible facturar los siguientes productos porque no hay stock suficiente.");
				}
				else if (Brivitia.Reglas.Publicos.Facturacion.FacturarSinStock == "AVISARYPERMITIR")
				{
					mensaje.AppendLine("Va a facturar los siguientes productos aunque no tenga stock suficiente.");
				}

				mensaje.AppendLine();

				foreach (var p in oProductosSinStock)
					mensaje.AppendFormatLine("    - {0} {1} - Cantidad: {2} - Stock: {3}", p.Producto.IdProducto, p.Producto.NombreProducto, p.Cantidad, p.Stock);

				this.ShowMessage(mensaje.ToString());
	
				if (Brivitia.Reglas.Publicos.Facturacion.FacturarSinStock == "NOPERMITIR")
				{
					return false;
				}
			}


			if (Brivitia.Reglas.Publicos.Facturacion.FacturacionSolicitaVendedorPorClave)
			{
				using (var f = new FacturacionSolicitarVendedorPorClave())
				{
					if (f.ShowDialog(this) == DialogResult.OK)
					{
						_vendedorPorClave = f.Vendedor;
					}
					else
					{
						MessageBox.Show("Falta cargar el vendedor.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
						return false;
					}
				}
			}
			else if (cmbVendedor.SelectedIndex == -1)
			{
				MessageBox.Show("Falta cargar el vendedor.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				cmbVendedor.Focus();
				return false;
			}

			if (cmbCajas.SelectedIndex == -1)
			{
				MessageBox.Show("Falta cargar la caja.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				cmbCajas.Focus();
				return false;
			}
					
			if (chbEsCtaOrden.Checked && !bscProveedor.Selecciono)
			{
				MessageBox.Show("Es Por Cta. Orden seleccionado pero no se cargó el proveedor.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				bscProveedor.Focus();
				return false;
			}
						
			if (cmbFormaPago.SelectedIndex == -1)
			{
				MessageBox.Show("Falta cargar la forma de pago.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				cmbFormaPago.Focus();
				return false;
			}

			if (cmbListaDePrecios.SelectedIndex == -1)
			{
				MessageBox.Show("Falta cargar la lista de Precios.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				cmbListaDePrecios.Focus();
				return false;
			}

			if (((VentaFormaPago)cmbFormaPago.SelectedItem).Dias > 0 && ((TipoComprobante)cmbTiposComprobantes.SelectedItem).RequiereReferenciaCtaCte && string.IsNullOrWhiteSpace(txtReferenciaCtaCte.Text))
			{
				this.ShowMessage(string.Format("El comprobante {0} requiere que se ingrese una Referencia cuando es a Cta Cte.", ((TipoComprobante)cmbTiposComprobantes.SelectedItem).Descripcion));
				txtReferenciaCtaCte.Focus();
				return false;
			}


			new Brivitia.Reglas.Ventas().ValidaMediosPagoSegunFormaPago(
				cmbTiposComprobantes.ItemSeleccionado<TipoComprobante>(),
				cmbFormaPago.ItemSeleccionado<VentaFormaPago>(),
				txtEfectivo.Text.ValorNumericoPorDefecto(0.0M),
				txtImporteDolares.ValorNumericoPorDefecto(0.0M),
				txtTickets.Text.ValorNumericoPorDefecto(0.0M),
				txtTransferenciaBancaria.Text.ValorNumericoPorDefecto(0.0M),
				_cheques,
				_tarjetas,
				txtTotalGeneral.ValorNumericoPorDefecto(0.0M)
			);

			if (((TipoComprobante)cmbTiposComprobantes.SelectedItem).CoeficienteValores <= 0 && dgvCheques.RowCount > 0)
			{
				MessageBox.Show("Este comprobante no esta habilitado para ingresar cheque(s).", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				cmbTiposComprobantes.Focus();
				return false;
			}
						
			if (((TipoComprobante)cmbTiposComprobantes.SelectedItem).LetrasHabilitadas.Length > 1)
				if (!new Brivitia.Reglas.TiposComprobantes().LetraHabilitada((string)cmbTiposComprobantes.SelectedValue, txtLetra.Text))
				{
					MessageBox.Show("Este comprobante no esta habilitado para esta Letra Fiscal.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
					cmbTiposComprobantes.Focus();
					return false;
				}

			if ((chbNumeroAutomatico.Checked == false) && (long.Parse(txtNumeroPosible.Text) <= 0))
			{
				MessageBox.Show("El número de comprobante digitado es inválido.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				txtNumeroPosible.Focus();
				return false;
			}

			if (((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsRemitoTransportista)
			{
				if (txtBultos.ValorNumericoPorDefecto<decimal>() <= 0)
				{
					MessageBox.Show("ATENCION: Debe ingresar el Total de Bultos del Remito.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
					tbcDetalle.SelectedTab = tbcDetalle.Tabs["tbpRemitoTransp"];
					txtBultos.Focus();
					return false;
				}

				if (!bscTransportista.Selecciono)
				{
					MessageBox.Show("Debe ingresar el Transportista del Remito.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
					tbcDetalle.SelectedTab = tbcDetalle.Tabs["tbpRemitoTransp"];
					bscTransportista.Focus();
					return false;
				}
				if (long.Parse("0" + txtNumeroLote.Text) <= 0 & Brivitia.Reglas.Publicos.Facturacion.FacturacionRemitoTranspUtilizaLote)
				{
					MessageBox.Show("Debe ingresar el Lote del Remito.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
					tbcDetalle.SelectedTab = tbcDetalle.Tabs["tbpRemitoTransp"];
					txtNumeroLote.Focus();
					return false;
				}
			}
				
			// -- Controla Lote - Si la configuracion General Determina que hay Seleccion Manual de Lotes
			if(Brivitia.Reglas.Publicos.Facturacion.FacturacionSeleccionManualLoteProducto)
			{
				if (!(_comprobantesSeleccionados.Count > 0 && _comprobantesSeleccionados[0].TipoComprobante.CoeficienteStock < 0 && ((TipoComprobante)cmbTiposComprobantes.SelectedItem).CoeficienteStock > 0))
				{
					if (((TipoComprobante)cmbTiposComprobantes.SelectedItem).CoeficienteStock != 0 && _comprobantesSeleccionados.Count <= 0)
					{
						foreach (var vp in _ventasProductos)
						{
							if (vp.Producto.Lote)
							{
								if (vp.VentasProductosLotes.Count == 0)
								{
									this.ShowMessage( string.Format("ATENCIÓN: No se ha seleccionado un Lote para el producto {0} de la linea {1}.", vp.Producto.NombreProducto, vp.Orden) );
									return false;
								}
							}
						}
					}
				}
			}


			if (Publicos.get_IdNotaDebitoChequeRechazado(((TipoComprobante)cmbTiposComprobantes.SelectedItem).IdTipoComprobante))
			{
				if (_chequesRechazados.Count == 0)
				{
					MessageBox.Show("ATENCION: debe ingresar al menos un Cheque Rechazado.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
					tbcDetalle.SelectedTab = tbcDetalle.Tabs["tbpCheques"];
					btnInsertarChequeTercero.Focus();
					return false;
				}
				var total_cheques_rechazados = 0.0M;
				for( int i=0;
					    i <= (_chequesRechazados.Count-1);
					    i++ )
				    {
                    total_cheques_rechazados += _chequesRechazados[i].Importe;
				}

				if (total_cheques_rechazados > decimal.Parse(txtTotalGeneral.Text))
				{
					MessageBox.Show("ATENCION: El total de Cheque/s Rechazado/s supera al total del comprobante.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
					tbcDetalle.SelectedTab = tbcDetalle.Tabs["tbpProductos"];
					if(Brivitia.Reglas.Publicos.Facturacion.FacturacionPermitePosicionarNombreProducto)
						bscProducto2.Focus();
					else
						bscCodigoProducto2.Focus();

					return false;
				}
				if (total_cheques_rechazados == decimal.Parse(txtTotalGeneral.Text) && MessageBox.Show("ATENCION: El total de Cheque/s Rechazado/s es igual al total del comprobante, Continua? .", this.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Hand) == DialogResult.No)
				{
					tbcDetalle.SelectedTab = tbcDetalle.Tabs["tbpProductos"];
					if(Brivitia.Reglas.Publicos.Facturacion.FacturacionPermitePosicionarNombreProducto)
						bscProducto2.Focus();
					else
						bscCodigoProducto2.Focus();

					return false;
				}
			}

			if (ugObservaciones.Rows.Count > _cantMaxItemsObserv)
			{
				MessageBox.Show("No puede ingresar mas de " + _cantMaxItemsObserv + " lineas de Observaciones para este tipo de comprobante.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				btnInsertarObservacion.Focus();
				return false;
			}

			int lineasProductos = int.Parse((((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsRemitoTransportista ? dgvRemitoTransp.RowCount : dgvProductos.RowCount).ToString());
			if ((lineasProductos + ugObservaciones.Rows.Count) > _cantMaxItems)
			{
				MessageBox.Show("No puede ingresar mas de " + _cantMaxItems + " lineas (Productos y Observaciones) para este tipo de comprobante." +
								System.Environment.NewLine + "Cantidad de líneas del comprobante " + (lineasProductos + ugObservaciones.Rows.Count).ToString(),
								this.Text,
								MessageBoxButtons.OK, MessageBoxIcon.Hand);
				if (((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsRemitoTransportista == true)
				{
					btnEliminarRT.Focus();
				}
				else
				{
					btnEliminar.Focus();
				}
				return false;
			}


			// ============================
			// CONTROL DE LIMITE DE CREDITO
			// ============================

			if (Conversion.Val(txtLimiteDeCredito.Text) > 0 && cmbFormaPago.SelectedIndex > -1 && ((VentaFormaPago)cmbFormaPago.SelectedItem).Dias > 0 && cmbTiposComprobantes.SelectedIndex > -1
				&& ((TipoComprobante)cmbTiposComprobantes.SelectedItem).ActualizaCtaCte && ((TipoComprobante)cmbTiposComprobantes.SelectedItem).CoeficienteValores > 0)
			{
				var resultadoLimiteCredito = ValidarLimiteCredito(false);

				if(resultadoLimiteCredito != null)
					return (bool)resultadoLimiteCredito;
			}


			// ======================
			//   IMPORTE TOPE
			// ======================

			decimal importeTope = cmbTiposComprobantes.ItemSeleccionado<TipoComprobante>().ImporteTope;
			if (txtTotalGeneral.ValorNumericoPorDefecto(0.0M) > importeTope)
			{
				this.ShowMessage(string.Format("El Comprobante Superó el Límite Permitido de $ {0}", importeTope.ToString(this._formatoEnTotales)));
				txtTotalGeneral.Focus();
				return false;
			}

			// ======================
			//   IMPORTE MINIMO
			// ======================

			decimal importeMinimo = cmbTiposComprobantes.ItemSeleccionado<TipoComprobante>().ImporteMinimo;
			if (txtTotalGeneral.ValorNumericoPorDefecto(0.0M) < importeMinimo)
			{
				this.ShowMessage(string.Format("El Comprobante No Alcanzó el Mínimo Requerido de $ {0}", importeMinimo.ToString(this._formatoEnTotales)));
				txtTotalGeneral.Focus();
				return false;
			}


			// ** si el porcentaje es distinto a cero , pero el importe es Cero, no grabo, puede que le haya dado enter al porcentaje y no calculo el importe **
			if ((double.Parse(txtDescRecGralPorc.Text) != 0 & double.Parse(txtDescRecGral.Text) == 0) & !((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsRemitoTransportista)
			{
				MessageBox.Show("No se calculó el Descuento/Recargo General, por favor de enter para confirmarlo.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				txtDescRecGralPorc.Focus();
				return false;
			}



			CategoriaFiscal categoriaFiscalElegidaPorCliente = new CategoriaFiscal();
			string cuitElegidoPorCliente = string.Empty;

			if (_clienteE.EsClienteGenerico)
			{
				categoriaFiscalElegidaPorCliente = (CategoriaFiscal)cmbCategoriaFiscal.SelectedItem;

				if (categoriaFiscalElegidaPorCliente.SolicitaCUIT)
				{
                    var vr = Brivitia.Reglas.Validaciones.Impositivo.ValidarIdFiscal.Instancia().Validar(new Brivitia.Reglas.Validaciones.Impositivo.DatosValidacionFiscal() { IdFiscal = txtCUIT.Text, SolicitaCUIT = categoriaFiscalElegidaPorCliente.SolicitaCUIT && ModoClienteProspecto == Cliente.ModoClienteProspecto.No });

                    if (vr.Error)
                    {
                        txtCUIT.Focus();
                        MessageBox.Show(vr.MensajeError.ToString(), this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
                        return false;
                    }

					cuitElegidoPorCliente =  txtCUIT.Text;
				}
			}
			else
			{
				categoriaFiscalElegidaPorCliente = _clienteE.CategoriaFiscal;
				cuitElegidoPorCliente = _clienteE.Cuit;
			}

			if (categoriaFiscalElegidaPorCliente.SolicitaCUIT && string.IsNullOrEmpty(cuitElegidoPorCliente.ToString()) && (((TipoComprobante)cmbTiposComprobantes.SelectedItem).GrabaLibro | ((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsPreElectronico))
			{
				MessageBox.Show("ATENCION: El Cliente NO tiene CUIT y es obligatorio.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);

				if (!_clienteE.EsClienteGenerico)
				{
					if (MostrarMasInfo() == DialogResult.Cancel)
						return false;
				}
				else
				{
					txtCUIT.Focus();
					return false;
				}
				
			}
			//' ===========================
			//' CONSUMIDOR FINAL E IMPORTE TOPE
			//' ===========================
					
			bool mostrarControl = false;

			mostrarControl =  !categoriaFiscalElegidaPorCliente.IvaDiscriminado && !categoriaFiscalElegidaPorCliente.SolicitaCUIT && categoriaFiscalElegidaPorCliente.LetraFiscal != "E" && decimal.Parse(txtTotalGeneral.Text) >= Brivitia.Reglas.Publicos.Facturacion.FacturacionControlaTopeCF && _clienteE.NroDocCliente == 0
				&& ((TipoComprobante)cmbTiposComprobantes.SelectedItem).ControlaTopeConsumidorFinal && (Brivitia.Reglas.Publicos.Facturacion.FacturacionControlaDNIClienteConsumidorFinal
				|| (!Brivitia.Reglas.Publicos.Facturacion.FacturacionControlaDNIClienteConsumidorFinal && (((TipoComprobante)cmbTiposComprobantes.SelectedItem).GrabaLibro | ((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsPreElectronico)));

			if (mostrarControl)
			{
				if (!string.Equals(cuitElegidoPorCliente, string.Empty))
				{
					if (this.ShowPregunta("ATENCION: El Cliente es Consumidor Final y el Total de Comprobante es $ " + Brivitia.Reglas.Publicos.Facturacion.FacturacionControlaTopeCF +
											" o mas. El DNI es obligatorio, pero tiene CUIT desea utilizarlo?") == DialogResult.Yes)
					{
						txtCUIT.Text = cuitElegidoPorCliente;
						lblCUIT.Text = global::Brivitia.Win.My.Resources.RTextos.Cuit;
					}
					else
					{
						if (!_clienteE.EsClienteGenerico)
						{
							if (MostrarMasInfo() == DialogResult.Cancel)
							{
								return false;
							}
							lblCUIT.Text = "Nro.Documento";
						}
						else
						{
							return false;
						}
						
					}

				}
				else
				{
					if (!_clienteE.EsClienteGenerico)
					{
						this.ShowMessage("ATENCION: El Cliente es Consumidor Final y el Total de Comprobante es $ " + Brivitia.Reglas.Publicos.Facturacion.FacturacionControlaTopeCF + " o mas. El DNI es obligatorio.");

						if (MostrarMasInfo() == DialogResult.Cancel)
						{
							return false;
						}
					}
					else if (txtNroDocCliente.ValorNumericoPorDefecto(0L) == 0)
					{
						this.ShowMessage("ATENCION: El Cliente es Consumidor Final y el Total de Comprobante es $ " + Brivitia.Reglas.Publicos.Facturacion.FacturacionControlaTopeCF + " o mas. El DNI es obligatorio.");
						txtNroDocCliente.Focus();
						return false;
					}
							
							
				}

			}

			if(this.cmbEmisor.SelectedItem == null)
			{
				this.ShowMessage("Debe seleccionar un emisor.");
				cmbEmisor.Focus();
				return false;
			}

			// ***** COMIENZA PRIMER LAYER *****
			var ventasN = new Brivitia.Reglas.VentasNumeros();

			short iCentroEmisor = ((Impresora)cmbEmisor.SelectedItem).CentroEmisor;

			if (!Brivitia.Reglas.Publicos.Facturacion.FacturacionModificaNumeroComprobante)
			{
				DateTime fechaUltimo = ventasN.GetUltimaFecha(Usuario.Actual.Sucursal, (string)cmbTiposComprobantes.SelectedValue, txtLetra.Text, iCentroEmisor);

				if ((Brivitia.Reglas.Publicos.Facturacion.PermitirComprobFechaNumAnterior == false) && (DateTime.Compare(dtpFecha.Value.Date, fechaUltimo) < 0))
				{
					MessageBox.Show("No puede Grabar el Comprobante con una Fecha menor a " + fechaUltimo.ToString("dd/MM/yyyy"), this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
					return false;
				}
			}

			// -- No permite Comprobantes que no sean Fiscales que ya esten Cargados
			if ((chbNumeroAutomatico.Checked == false) && (long.Parse(txtNumeroPosible.Text) > 0) && cmbTiposComprobantes.ItemSeleccionado<TipoComprobante>().EsFiscal == false)
			{
				if (new Brivitia.Reglas.Ventas().Existe(Usuario.Actual.Sucursal.IdSucursal, (string)cmbTiposComprobantes.SelectedValue, txtLetra.Text, iCentroEmisor, long.Parse(txtNumeroPosible.Text)))
				{
					MessageBox.Show("El Numero de Comprobante " + txtNumeroPosible.Text + " Ya Existe.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					return false;
				}

				if (new Brivitia.Reglas.Ventas().ExisteCtaCte(Usuario.Actual.Sucursal.IdSucursal, (string)cmbTiposComprobantes.SelectedValue, txtLetra.Text, iCentroEmisor, long.Parse(txtNumeroPosible.Text)))
				{
					MessageBox.Show("El Numero de Comprobante " + txtNumeroPosible.Text + " Ya Existe en Cuenta Corriente.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					return false;
				}
			}


			// ***** COMIENZA SEGUNDO LAYER *****

			if (decimal.Parse(txtDiferencia.Text) < 0)
			{
				MessageBox.Show("No puede asignar mas Pagos que el Total del Comprobante.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
				tbcDetalle.SelectedTab = tbcDetalle.Tabs["tbpPagos"];
				txtEfectivo.Focus();
				return false;
			}

			// ******** Validaciones ********
			// *** La Cantidad no puede ser negativa, si el Comprobante es Fiscal ***
			if (((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsFiscal)
			{
				foreach (var vp in _ventasProductos)
				{
					if (vp.Cantidad < 0)
					{
						MessageBox.Show("Un Comprobante FISCAL No puede tener Productos con Cantidad en Negativo.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
						tbcDetalle.SelectedTab = tbcDetalle.Tabs["tbpProductos"];
						if(Brivitia.Reglas.Publicos.Facturacion.FacturacionPermitePosicionarNombreProducto)
							bscProducto2.Focus();
						else
							bscCodigoProducto2.Focus();

						return false;
					}
				}
			}

			// *** Control de Descuentos ****
			decimal descuentoLinea;
			decimal importePrecio;

			foreach (var vp in _ventasProductos)
			{
				if (vp.TipoOperacion == Brivitia.Entidades.Producto.TiposOperaciones.Comprar && !((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsRemitoTransportista && (vp.Producto.ImporteImpuestoInterno > 0 | vp.Producto.PorcImpuestoInterno > 0) & vp.ImporteImpuestoInterno == 0)
				{
					MessageBox.Show("El Producto " + vp.NombreProducto + " se cargo con Impuesto Interno en cero pero NO es correcto. Por favor quitelo y vuelva a cargarlo.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand);
					return false;
				}

				if (vp.Producto.PermiteModificarDescripcion == false)
				{
					if ((_clienteE.CategoriaFiscal.IvaDiscriminado == false) | (_categoriaFiscalEmpresa.IvaDiscriminado == false))
					{
						importePrecio = decimal.Round(vp.PrecioLista * (1 + (vp.AlicuotaImpuesto / 100)) + vp.ImporteImpuestoInterno, _decimalesRedondeoEnPrecio);
					}
					else
					{
						importePrecio = vp.PrecioLista;
					}

					// ** El descuento se toma en Porcentaje y NO en Importe **
					if (importePrecio > 0)
					{
						descuentoLinea = decimal.Round(((vp.PrecioNeto / importePrecio) - 1) * 100, _decimalesRedondeoEnPrecio);
					}
					else
					{
						descuentoLinea = 0.0M;
					}

					if (Brivitia.Reglas.Publicos.Facturacion.DescuentoMaximo > 0 & descuentoLinea < 0 && Math.Abs(descuentoLinea) > Brivitia.Reglas.Publicos.Facturacion.DescuentoMaximo)
					{
						MessageBox.Show("ATENCION: Asignó un Descuento de " + Math.Abs(descuentoLinea).ToString("N2") + "% y el Máximo es : " + Brivitia.Reglas.Publicos.Facturacion.DescuentoMaximo.ToString("N2") + " %", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
						return false;
					}
				}

				
				// ** Control de Unidades **
				var coeficienteStock = oTipoComprobante.CoeficienteStock;
				if (coeficienteStock == 0 && oTipoComprobante.EsElectronico && !string.IsNullOrWhiteSpace(oTipoComprobante.IdTipoComprobanteSecundario))
				{
					coeficienteStock = new Brivitia.Reglas.TiposComprobantes().GetUno(oTipoComprobante.IdTipoComprobanteSecundario).CoeficienteStock;
				}
				if (coeficienteStock != 0 && vp.Producto.NroSerie && vp.Producto.NrosSeries.Count < vp.Cantidad)
				{
					this.ShowMessage(String.Format("ATENCION: Producto {0} - {1} falta seleccionar numeros de serie", vp.Producto.IdProducto, vp.Producto.NombreProducto));
					return false;
				}
			}

			if (((TipoComprobante)cmbTiposComprobantes.SelectedItem).GrabaLibro)
			{
				foreach (var vp in _ventasProductos)
				{
					var p = new Brivitia.Reglas.Productos().GetUno(vp.IdProducto);

					if (vp.AlicuotaImpuesto != p.Alicuota)
					{
						if (!p.Alicuota2.HasValue || vp.AlicuotaImpuesto != p.Alicuota2.Value)
						{
							if (p.Alicuota2.HasValue)
								if (p.Alicuota2.Value != 0)
								{
									MessageBox.Show("ATENCION: El IVA del Producto '" + vp.Producto.IdProducto + " - " + vp.Producto.NombreProducto + "', NO Corresponde: Debe Ser " + p.Alicuota + " % ó " + p.Alicuota2.Value + " %", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
									return false;
								}
							MessageBox.Show("ATENCION: El IVA del Producto '" + vp.Producto.IdProducto + " - " + vp.Producto.NombreProducto + "', NO Corresponde: Debe Ser " + p.Alicuota + " %", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
							return false;
						}
					}
				}
			}

			if (new Brivitia.Reglas.Usuarios().TienePermisos(Usuario.Actual.Nombre, Usuario.Actual.Sucursal.Id, "Facturacion-OBLIGA-Invocar"))
			{
				if (_comprobantesSeleccionados == null || _comprobantesSeleccionados.Count() == 0)
				{
					this.ShowMessage("Debe invocar un comprobante. Por favor reintente.");
					return false;
				}
			}

			// *** VALIDA COMPROBANTE ASOCIADO ***
			bool requiereComprobanteAsociado = this.GetTipoComprobanteSeleccionado().AFIPWSRequiereComprobanteAsociado;
			bool noHayComprobanteAsociado = _comprobantesSeleccionados == null || _comprobantesSeleccionados.Where(x => x.TipoComprobante.Tipo == TipoComprobante.Tipos.Venta.ToString()).Count().Equals(0);
			if(requiereComprobanteAsociado && noHayComprobanteAsociado)
			{
				this.ShowMessage(string.Format("Para el comprobante {1} es obligatorio informar Comprobante Asociado{0}{0}Debe invocar un comprobante de venta", Environment.NewLine, this.GetTipoComprobanteSeleccionado().Descripcion));
				return false;
			}

			if (this.GetTipoComprobanteSeleccionado().AFIPWSCodigoAnulacion && this.cmbAFIPWSCodigoAnulacion.SelectedIndex < 0)
			{
				this.ShowMessage(string.Format("Para el comprobante {1} debe indicar si el comprobante anula un comprobante ya rechazado", Environment.NewLine, this.GetTipoComprobanteSeleccionado().Descripcion));
				this.tbcDetalle.Tabs["tbpAdicionales"].Selected = true;
				this.cmbAFIPWSCodigoAnulacion.Focus();
				return false;
			}
			if (this.GetTipoComprobanteSeleccionado().AFIPWSRequiereReferenciaTransferencia && this.cmbAFIPWSReferenciaTransferencia.SelectedIndex < 0)
			{
				this.ShowMessage(string.Format("Para el comprobante {1} debe indicar la Referencia de Transferencia", Environment.NewLine, this.GetTipoComprobanteSeleccionado().Descripcion));
				this.tbcDetalle.Tabs["tbpAdicionales"].Selected = true;
				this.cmbAFIPWSReferenciaTransferencia.Focus();
				return false;
			}

			// Un comprobante electrónico en línea no admite cheques
			if ((Brivitia.Reglas.Publicos.FactElectEsSincronica == true && ((TipoComprobante)cmbTiposComprobantes.SelectedItem).EsElectronico) & decimal.Parse(txtCheques.Text) > 0)
			{
				MessageBox.Show("ATENCION: Para un Comprobante Electronico (En Linea) NO puede cargar Cheques, debe enviar a CtaCte y hacer un Recibo. NO puede Grabar.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return false;
			}

			// *** Control de Tarjetas Ingresadas en Facturas que no GrabenLibro. ***

			if (!((TipoComprobante)cmbTiposComprobantes.SelectedItem).GrabaLibro && _tarjetas.Count > 0)
			{
				if(MessageBox.Show("ATENCION: Esta seguro de asignar Tarjetas como forma de pago a: " + cmbTiposComprobantes.Text,
									this.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) == DialogResult.Cancel)
				{
					return false;
				}
			}

            // ======================
            // VALIDA FECHA DEVOLUCION
            // ======================
            if (((TipoComprobante)cmbTiposComprobantes.SelectedItem).SolicitaFechaDevolucion)
            {
                var sbFechaDevolucionFaltante = new StringBuilder();
                int count = 0;

                foreach (var vp in _ventasProductos)
                {
                    if (!vp.FechaDevolucion.HasValue)
                    {
                        sbFechaDevolucionFaltante.AppendFormatLine("El producto {0} requiere Fecha de Devolución. Por favor edite el producto y seleccione una.", vp.NombreProducto);
                        if (++count != _ventasProductos.Count)
                            sbFechaDevolucionFaltante.AppendLine();
                    }
                }

                if (!string.IsNullOrEmpty(sbFechaDevolucionFaltante.ToString()))
                {
                    this.ShowMessage(sbFechaDevolucionFaltante.ToString());
                    return false;
                }
            }

            // ===========================
            //   VALIDACIONES PARA NOTA DE CREDITO CON COMPROBANTE    
			if (_comprobantesSeleccionados != null && _comprobantesSeleccionados.Count > 0 && ((TipoComprobante)cmbTiposComprobantes.SelectedItem).CoeficienteValores == -1 &&
				((txtEfectivo.ValorNumericoPorDefecto(0.0M) != _comprobantesSeleccionados[0].ImportePesos) || 
				(txtImporteDolares.ValorNumericoPorDefecto(0.0M) != _comprobantesSeleccionados[0].ImporteDolares) || 
				(txtTarjetas.ValorNumericoPorDefecto(0.0M) != _comprobantesSeleccionados[0].ImporteTarjetas) || 
				(txtTransferenciaBancaria.ValorNumericoPorDefecto(0.0M) != _comprobantesSeleccionados[0].ImporteTransfBancaria)|| 
				(txtTickets.ValorNumericoPorDefecto(0.0M) != _comprobantesSeleccionados[0].ImporteTickets)))
			{
                if (FormExtensions.ShowPregunta(this, "ATENCION: La forma de pago no coincide con la del comprobante invocado. Desea continuar?") == DialogResult.Cancel)
					return false;
			}

			if (chbAFIPConceptoCM05.Checked & cmbAFIPConceptoCM05.SelectedIndex == -1)
			{
				tbcDetalle.Tabs["tbpAdicionales"].Selected = true;
                cmbAFIPConceptoCM05.Select();
                Brivitia.Win.Extensiones.FormExtensions.ShowMessage(this, "ATENCION: Activo el Concepto de CM05 pero no seleccionó uno. Debe elegir una.");
				return false;
			}

			return true;

		}

	}
}
