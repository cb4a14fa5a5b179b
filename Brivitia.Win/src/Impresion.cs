using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.Windows.Forms;
using LibreriaFiscalV2;
using Microsoft.Reporting.WinForms;

namespace Brivitia.Win
{
    /// <summary>
    /// Prints a sales voucher again: a non-fiscal one through the report viewer (its lines as the data, its header as
    /// parameters); a fiscal one, which the fiscal printer cannot issue twice, as a non-fiscal copy on the fiscal printer
    /// (LibreriaFiscalV2) whose model and serial port the parameters IMPRESORAFISCALMODELO (a ModelosFiscales name)
    /// and IMPRESORAFISCALPUERTO name.
    /// </summary>
    public class Impresion
    {
        private readonly Brivitia.Entidades.Venta _venta;

        public Impresion(Brivitia.Entidades.Venta venta)
        {
            _venta = venta;
        }

        /// <summary>
        /// visualizar shows the voucher in the viewer (modal); otherwise it is printed without one (Imprimir). duplicado
        /// prints it as the DUPLICADO copy (else ORIGINAL).
        /// </summary>
        public void ImprimirComprobanteNoFiscal(bool visualizar, bool duplicado)
        {
            DataTable lineas = new Brivitia.Reglas.Ventas().GetProductos(_venta);
            Brivitia.Entidades.Cliente cliente = new Brivitia.Reglas.Clientes().GetUno(_venta.Cliente.IdCliente);
            var parametros = new List<ReportParameter>
            {
                new ReportParameter("NombreEmpresa", Publicos.NombreEmpresa),
                new ReportParameter("NombreSucursal", Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre),
                new ReportParameter("TipoComprobante", _venta.TipoComprobante.DescripcionAbrev),
                new ReportParameter("Numero", Numero()),
                new ReportParameter("Fecha", _venta.Fecha.ToString("dd/MM/yyyy")),
                new ReportParameter("NombreCliente", cliente.NombreCliente),
                new ReportParameter("ImporteTotal", _venta.ImporteTotal.ToString("N2")),
                new ReportParameter("Copia", duplicado ? "DUPLICADO" : "ORIGINAL")
            };
            const string reporte = "Brivitia.Win.ComprobanteVenta.rdlc";
            const string fuente = "SistemaDataSet_VentasProductos";
            if (visualizar)
            {
                using (var visor = new VisorReportes(reporte, fuente, lineas, parametros, true))
                {
                    visor.Text = _venta.TipoComprobante.DescripcionAbrev + " " + Numero();
                    visor.StartPosition = FormStartPosition.CenterScreen;
                    visor.ShowDialog();
                }
            }
            else
            {
                new Imprimir().Run(reporte, fuente, lineas, parametros, true, "", 1);
            }
        }

        /// <summary>
        /// Prints the fiscal voucher's copy on the fiscal printer as a non-fiscal document: its type and number, date,
        /// client, each line and the total.
        /// </summary>
        public void ReImprimirComprobanteFiscal()
        {
            var parametrosSistema = new Brivitia.Reglas.Parametros();
            var modelo = (ControladorFiscal.ModelosFiscales)Enum.Parse(typeof(ControladorFiscal.ModelosFiscales), parametrosSistema.GetValor("IMPRESORAFISCALMODELO"));
            int puerto = int.Parse(parametrosSistema.GetValor("IMPRESORAFISCALPUERTO"));
            DataTable lineas = new Brivitia.Reglas.Ventas().GetProductos(_venta);
            Brivitia.Entidades.Cliente cliente = new Brivitia.Reglas.Clientes().GetUno(_venta.Cliente.IdCliente);
            using (ControladorFiscal impresora = ControladorFiscal.CrearInstancia(modelo))
            {
                impresora.Comenzar(puerto, 9600);
                impresora.AbrirComprobanteNoFiscal();
                impresora.ImprimirTextoNoFiscal("REIMPRESION " + _venta.TipoComprobante.DescripcionAbrev + " " + Numero());
                impresora.ImprimirTextoNoFiscal("Fecha: " + _venta.Fecha.ToString("dd/MM/yyyy"));
                impresora.ImprimirTextoNoFiscal("Cliente: " + cliente.NombreCliente);
                foreach (DataRow linea in lineas.Rows)
                {
                    impresora.ImprimirTextoNoFiscal(string.Format(CultureInfo.InvariantCulture, "{0} x {1:0.00} {2}", linea["Cantidad"], linea["Precio"], linea["NombreProducto"]));
                }
                impresora.ImprimirTextoNoFiscal("Total: " + _venta.ImporteTotal.ToString("0.00", CultureInfo.InvariantCulture));
                impresora.CerrarComprobanteNoFiscal();
            }
        }

        private string Numero()
        {
            return _venta.LetraComprobante + " " + _venta.CentroEmisor.ToString("0000") + "-" + _venta.NumeroComprobante.ToString("00000000");
        }
    }
}
