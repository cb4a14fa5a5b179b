#pragma warning disable IDE1006
using System;
using System.Windows.Forms;
using Brivitia.Entidades.Extensiones;

namespace Brivitia.Win
{
    public partial class ConsultarOrdenesProduccion : BaseForm
    {

        private void chbOrdenCompra_CheckedChanged(object sender, EventArgs e)
        {
            try
            {
                txtOrdenCompra.Enabled = chbOrdenCompra.Checked;
                if (!chbOrdenCompra.Checked)
                {
                    txtOrdenCompra.Text = string.Empty;
                }
                else
                {
                    txtOrdenCompra.Focus();
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
        }

        private void tsbPreferencias_Click(object sender, EventArgs e)
        {
            try
            {
                PreferenciasCargar(ugDetalle, tsbPreferencias);
                _tit = GetColumnasVisiblesGrilla(ugDetalle);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
        }

        private void chbPlanMaestro_CheckedChanged(object sender, EventArgs e)
        {
            txtPlanMaestro.Enabled = chbPlanMaestro.Checked;
            txtPlanMaestro.Text = "0";
            txtPlanMaestro.Select();
        }

        private void chbFechaPlanMaestro_CheckedChanged(object sender, EventArgs e)
        {
            dtpDesdePlanMaestro.Enabled = chbFechaPlanMaestro.Checked;
            dtpHastaPlanMaestro.Enabled = chbFechaPlanMaestro.Checked;
            dtpDesdePlanMaestro.Value = DateTime.Today;
            dtpHastaPlanMaestro.Value = DateTime.Today.UltimoSegundoDelDia();
        }

        private void chbFechaEntrega_CheckedChanged(object sender, EventArgs e)
        {
            dtpDesdeFechaEntrega.Enabled = chbFechaEntrega.Checked;
            dtpHastaFechaEntrega.Enabled = chbFechaEntrega.Checked;
            dtpDesdeFechaEntrega.Value = DateTime.Today;
            dtpHastaFechaEntrega.Value = DateTime.Today.UltimoSegundoDelDia();
        }
    }
}
#pragma warning restore IDE1006
