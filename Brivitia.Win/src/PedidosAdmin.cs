/*
 * Restores the detail grid's saved layout from an XML file keyed by form name and
 * _tipoTipoComprobante, ties the geographic-zone combo to its checkbox, and matches a row's
 * IdEstado against the chosen state text.
 */
using Brivitia.Ayudantes;
using Brivitia.Controles;
using Brivitia.Entidades;
using Brivitia.Reglas;
using Brivitia.Win.Integraciones;
using Infragistics.Win.UltraWinGrid;
using LibreriaFiscalV2;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Nemiro.OAuth;
using Nemiro.OAuth.LoginForms;
using System;
using System.Data;
using System.IO;
using System.ServiceProcess;
using System.Windows.Forms;

namespace Brivitia.Win
{
	public partial class PedidosAdmin : BaseForm, IConParametros
	{
		protected virtual void LeerPreferencias()
		{
			try
			{
				// The name has no folder, so the file is looked up relative to the current working
				// directory.
				string archivo = ugDetalle.FindForm().Name + _tipoTipoComprobante + "Grid.xml";
				if (File.Exists(archivo))
				{
					ugDetalle.DisplayLayout.LoadFromXml(archivo);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				// Load errors are only shown to the user, so the grid keeps its default layout.
				MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				ProjectData.ClearProjectError();
			}
		}

		private void chbZonaGeografica_CheckedChanged(object sender, EventArgs e)
		{
			cmbZonaGeografica.Enabled = chbZonaGeografica.Checked;
			if (chbZonaGeografica.Checked == false)
			{
				// Unchecking clears the selection and returns early, so focus isn't moved.
				cmbZonaGeografica.SelectedIndex = -1;
				return;
			}
			if (cmbZonaGeografica.Items.Count > 0)
			{
				cmbZonaGeografica.SelectedIndex = 0;
			}
			cmbZonaGeografica.Focus();
		}

		private bool CoincideEstadoCambiar(DataRow dr)
		{
			// Passing false makes this a binary, case-sensitive comparison.
			return Operators.CompareString(dr.Field<string>("IdEstado"), cmbEstadoCambiar.Text, false) == 0;
		}
	}
}
