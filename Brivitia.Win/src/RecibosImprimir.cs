using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;
using Microsoft.Reporting.WinForms;

namespace Brivitia.Win
{
    /// <summary>
    /// Prints a receipt of the clients' current accounts again: its installments (the vouchers it pays) as the
    /// report's data, with the company, branch, client, number, date and total as parameters.
    /// </summary>
    public class RecibosImprimir
    {
        /// <summary>
        /// visualizar shows the report in the viewer (modal); otherwise it is printed without one (Imprimir).
        /// </summary>
        public void ImprimirRecibo(Brivitia.Entidades.CuentaCorriente recibo, bool visualizar)
        {
            DataTable pagos = new Brivitia.Reglas.CuentasCorrientesPagos().GetPorComprobante(recibo);
            Brivitia.Entidades.Cliente cliente = new Brivitia.Reglas.Clientes().GetUno(recibo.Cliente.IdCliente);
            var parametros = new List<ReportParameter>
            {
                new ReportParameter("NombreEmpresa", Publicos.NombreEmpresa),
                new ReportParameter("NombreSucursal", Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre),
                new ReportParameter("Numero", recibo.Letra + " " + recibo.CentroEmisor.ToString("0000") + "-" + recibo.NumeroComprobante.ToString("00000000")),
                new ReportParameter("Fecha", recibo.Fecha.ToString("dd/MM/yyyy")),
                new ReportParameter("NombreCliente", cliente.NombreCliente),
                new ReportParameter("ImporteTotal", recibo.ImporteTotal.ToString("N2"))
            };
            const string reporte = "Brivitia.Win.Recibo.rdlc";
            const string fuente = "SistemaDataSet_CuentasCorrientesPagos";
            if (visualizar)
            {
                using (var visor = new VisorReportes(reporte, fuente, pagos, parametros, true))
                {
                    visor.Text = recibo.TipoComprobante.IdTipoComprobante + " " + recibo.NumeroComprobante;
                    visor.StartPosition = FormStartPosition.CenterScreen;
                    visor.ShowDialog();
                }
            }
            else
            {
                new Imprimir().Run(reporte, fuente, pagos, parametros, true, "", 1);
            }
        }
    }
}
