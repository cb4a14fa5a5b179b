/*
 * Produces a voucher report for one movement, either shown in a modal viewer or sent straight to a
 * printer. The constructor stores the movement, and ImprimirComprobante reads it to build two
 * report inputs: a typed data table with one row per concept line, and a list of named header
 * parameters. Line amounts are grossed up with their IVA rate when the company's fiscal category
 * does not discriminate IVA. Quantities, line amounts and header totals are multiplied by the
 * voucher type's value coefficient. The report file is an embedded default unless the voucher type
 * and letter configuration names another one.
 */
using System;
using System.Collections.Generic;

using Rpt = Microsoft.Reporting.WinForms;

using Brivitia.Entidades;
using Brivitia.SiCAP.Entidades;
using Brivitia.SiCAP.Reglas;

using Brivitia.Reglas;
using Brivitia.Ayudantes;

namespace Brivitia.SiCAP.Win
{
	public class ImpresionMovimiento
	{
		/// <summary>
		/// Movement being printed. It is set only by the constructor, and every value on the report
		/// comes from it or from the current user's branch.
		/// </summary>
		private Movimiento _oMovimiento;

		public ImpresionMovimiento(Movimiento Movimiento)
		{
			_oMovimiento = Movimiento;
		}

		public bool ImprimirComprobante(bool Visualizar)
		{
			// Signed scale applied to quantities, line amounts and header totals, but not to unit
			// prices or percentages. With a coefficient of -1, a total of 150.00 is printed as
			// -150.00.
			int _CoeficienteValores = _oMovimiento.TipoComprobante.CoeficienteValores;

			SistemaDataSet.MovimientosConceptosRow row = default(SistemaDataSet.MovimientosConceptosRow);
			SistemaDataSet.MovimientosConceptosDataTable dsMovimientos = default(SistemaDataSet.MovimientosConceptosDataTable);
			bool _impresionExitosa = false;
			// Fiscal category lookup. It is queried again for every concept line, always with the
			// company's category, so each line sees the same IVA mode.
			CategoriasFiscales oCategoriasFiscales = new CategoriasFiscales();

			dsMovimientos = new SistemaDataSet.MovimientosConceptosDataTable();
			MovimientoConcepto oMovimientoConcepto = default(MovimientoConcepto);
			// Each concept becomes one row in the table. A movement with no concepts still
			// produces a report, with only the header parameters filled in.
			foreach (var oMovimientoConcepto_loopVariable in _oMovimiento.MovimientosConceptos) {
				oMovimientoConcepto = oMovimientoConcepto_loopVariable;
				row = dsMovimientos.NewMovimientosConceptosRow();
				row.TipoDocProveedor = _oMovimiento.Proveedor.TipoDocProveedor;
				row.NroDocProveedor = _oMovimiento.Proveedor.NroDocProveedor;
				row.IdTipoComprobante = _oMovimiento.TipoComprobante.IdTipoComprobante;
				row.NumeroComprobante = _oMovimiento.NumeroComprobante;
				row.Letra = _oMovimiento.Letra;
				row.IdSucursal = oMovimientoConcepto.IdSucursal;
				row.Orden = oMovimientoConcepto.Orden;
				row.IdConcepto = oMovimientoConcepto.IdConcepto;
				row.CentroEmisor = oMovimientoConcepto.CentroEmisor;
				row.NombreConcepto = oMovimientoConcepto.NombreConcepto;
				row.Cantidad = oMovimientoConcepto.Cantidad*_CoeficienteValores;

				if (!oCategoriasFiscales.GetUno(Publicos.CategoriaFiscalEmpresa).IvaDiscriminado) {
					// Grosses up each amount by its own line's IVA rate and rounds to 2 decimals.
					// Decimal.Round uses banker's rounding at midpoints. For example, a Precio of
					// 100 with PorcentajeIVA 21 becomes 121.00.
					row.Precio = Decimal.Round(oMovimientoConcepto.Precio*(1 + oMovimientoConcepto.PorcentajeIVA/100), 2);
					row.ImporteTotal = Decimal.Round(oMovimientoConcepto.ImporteTotal*(1 + oMovimientoConcepto.PorcentajeIVA/100), 2);
					row.DescuentoRecargo = Decimal.Round(oMovimientoConcepto.DescuentoRecargo*(1 + oMovimientoConcepto.PorcentajeIVA/100), 2);
					row.DescuentoRecargoProducto = Decimal.Round(oMovimientoConcepto.DescuentoRecargoProducto*(1 + oMovimientoConcepto.PorcentajeIVA/100), 2);
				} else {
					// When IVA is discriminated, the net amounts pass through unchanged, and IVA
					// appears separately through the header parameters.
					row.Precio = oMovimientoConcepto.Precio;
					row.ImporteTotal = oMovimientoConcepto.ImporteTotal;
					row.DescuentoRecargo = oMovimientoConcepto.DescuentoRecargo;
					row.DescuentoRecargoProducto = oMovimientoConcepto.DescuentoRecargoProducto;
				}


				row.DescuentoRecargoPorc = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(oMovimientoConcepto.DescuentoRecargoPorc.ToString());
				row.PorcentajeIVA = oMovimientoConcepto.PorcentajeIVA;

				// The coefficient is applied after the IVA step, so it scales either the gross or
				// the net value. Precio is deliberately left unscaled here.
				row.ImporteTotal = row.ImporteTotal * _CoeficienteValores;
				row.DescuentoRecargo = row.DescuentoRecargo * _CoeficienteValores;
				row.DescuentoRecargoProducto = row.DescuentoRecargoProducto * _CoeficienteValores;

				row.PasajeMovimiento = oMovimientoConcepto.PasajeMovimientos;
				dsMovimientos.AddMovimientosConceptosRow(row);
			}


			// Every name added here must match a parameter declared in the report definition. The
			// report viewer rejects parameters the report does not define.
			List<Rpt.ReportParameter> rptPrm = new List<Rpt.ReportParameter>();
			rptPrm.Add(new Rpt.ReportParameter("NombreEmpresa", Publicos.NombreEmpresa));
			rptPrm.Add(new Rpt.ReportParameter("Numero", _oMovimiento.NumeroComprobante.ToString()));
			rptPrm.Add(new Rpt.ReportParameter("CentroEmisor", _oMovimiento.CentroEmisor.ToString()));
			rptPrm.Add(new Rpt.ReportParameter("RazonSocial", _oMovimiento.Proveedor.NombreProveedor));
			rptPrm.Add(new Rpt.ReportParameter("Direccion", _oMovimiento.Proveedor.DireccionProveedor));
			rptPrm.Add(new Rpt.ReportParameter("Telefono", _oMovimiento.Proveedor.TelefonoProveedor));
			rptPrm.Add(new Rpt.ReportParameter("Localidad", _oMovimiento.Proveedor.NombreLocalidad));
			rptPrm.Add(new Rpt.ReportParameter("Fecha", _oMovimiento.Fecha.ToString()));
			// Header totals are scaled by the same coefficient as the lines so both agree in sign.
			// They are turned into text with ToString, so their formatting follows the current
			// culture.
			rptPrm.Add(new Rpt.ReportParameter("BrutoNoGravado", (_oMovimiento.BrutoNoGravado * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("Bruto105", (_oMovimiento.Bruto105 * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("Bruto210", (_oMovimiento.Bruto210 * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("Bruto270", (_oMovimiento.Bruto270 * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("DescuentoRecargo", (_oMovimiento.DescuentoRecargo * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("DescuentoRecargoPorc", _oMovimiento.DescuentoRecargoPorc.ToString()));
			rptPrm.Add(new Rpt.ReportParameter("NetoNoGravado", (_oMovimiento.NetoNoGravado * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("Neto105", (_oMovimiento.Neto105 * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("Neto210", (_oMovimiento.Neto210 * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("Neto270", (_oMovimiento.Neto270 * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("IVA105", (_oMovimiento.IVA105 * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("IVA210", (_oMovimiento.IVA210 * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("IVA270", (_oMovimiento.IVA270 * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("PercepcionIVA", (_oMovimiento.PercepcionIVA * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("PercepcionIB", (_oMovimiento.PercepcionIB * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("PercepcionGanancias", (_oMovimiento.PercepcionGanancias * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("PercepcionVarias", (_oMovimiento.PercepcionVarias * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("Total", (_oMovimiento.ImporteTotal * _CoeficienteValores).ToString()));
			rptPrm.Add(new Rpt.ReportParameter("TelefonoEmpresa", Usuario.Actual.Sucursal.Telefono));
			rptPrm.Add(new Rpt.ReportParameter("DireccionEmpresa", Usuario.Actual.Sucursal.Direccion));
			rptPrm.Add(new Rpt.ReportParameter("FormaPago", _oMovimiento.FormaPago.DescripcionFormasPago));
			rptPrm.Add(new Rpt.ReportParameter("Observacion", _oMovimiento.Observacion));
			rptPrm.Add(new Rpt.ReportParameter("CategoriaIVA", _oMovimiento.Proveedor.CategoriaFiscal.NombreCategoriaFiscal));
			rptPrm.Add(new Rpt.ReportParameter("Letra", _oMovimiento.Letra));
			rptPrm.Add(new Rpt.ReportParameter("Comprador", ""));



			// CUIT numbers are converted to text, parsed as a long and formatted with a dash mask.
			// For example, 20123456789 becomes "20-12345678-9". A value that is not numeric makes
			// long.Parse throw, which aborts the print.
			if (_oMovimiento.Proveedor.TipoDocProveedor == "CUIT") {
				rptPrm.Add(new Rpt.ReportParameter("TipoYNroDocumento", _oMovimiento.Proveedor.TipoDocProveedor + " - " + long.Parse(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(_oMovimiento.Proveedor.NroDocProveedor)).ToString("00-00000000-0")));
			} else {
				// Any other document type is shown exactly as stored, with no mask.
				rptPrm.Add(new Rpt.ReportParameter("TipoYNroDocumento", _oMovimiento.Proveedor.TipoDocProveedor + " - " + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(_oMovimiento.Proveedor.NroDocProveedor)));
			}

			rptPrm.Add(new Rpt.ReportParameter("Cuit", _oMovimiento.Proveedor.CuitProveedor));
			rptPrm.Add(new Rpt.ReportParameter("Kilos", "0"));
			rptPrm.Add(new Rpt.ReportParameter("TipoComprobante", _oMovimiento.TipoComprobante.Descripcion));
			rptPrm.Add(new Rpt.ReportParameter("PeriodoFiscal", "0"));

			string file_fListado = string.Empty;
			string file_dsListado = string.Empty;
			string titleFormVisor = string.Empty;
			// Default report, loaded as an embedded resource. The dataset name must match the
			// dataset the report definition binds to, or the report gets no rows.
			file_fListado = "Brivitia.SiCAP.Win.ComprobanteMovimiento.rdlc";
			file_dsListado = "SistemaDataSet_MovimientosConceptos";

			titleFormVisor = _oMovimiento.TipoComprobante.Descripcion;

			TiposComprobantesLetras tiposComprobantesLetras = new TiposComprobantesLetras();
			// Configuration for this voucher type and letter. Its file, printer name and embedded
			// flag are read without a null check, so a matching entry is expected to exist.
			TipoComprobanteLetra tipoComprobanteLetra = tiposComprobantesLetras.GetUno(_oMovimiento.TipoComprobante.IdTipoComprobante, _oMovimiento.Letra);

			bool Embebido = true;
			// The configured file and its embedded flag replace the defaults only when a file name
			// is given. Otherwise the embedded default report is used.
			if (!String.IsNullOrEmpty(tipoComprobanteLetra.ArchivoAImprimir))
			{
				file_fListado = tipoComprobanteLetra.ArchivoAImprimir;
				Embebido = tipoComprobanteLetra.ArchivoAImprimirEmbebido;
			}
			
			// Visualizar chooses the output. The viewer is shown modally, so this call blocks
			// until it is closed. The printing path uses the printer configured for the type and
			// letter, and the copy count set on the voucher type.
			if (Visualizar) {
				VisorReportes frmVisor = new VisorReportes(file_fListado, file_dsListado, dsMovimientos, rptPrm, Embebido);
				frmVisor.Text = titleFormVisor;
				frmVisor.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
				frmVisor.ShowDialog();
			} else {
				Imprimir imprimirComprobantes = new Imprimir();
				imprimirComprobantes.Run(file_fListado, file_dsListado, dsMovimientos, rptPrm, Embebido, tipoComprobanteLetra.NombreImpresora, _oMovimiento.TipoComprobante.CantidadCopias)
;
			}

			return _impresionExitosa;
		}
	}
}
