using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win
{
    /// <summary>
    /// The column chooser of a report grid: each column of its first band with a check for shown; Aceptar shows
    /// and hides them and, when guardar, keeps the layout as the owner screen's preference (BaseForm.PreferenciasCargar).
    /// </summary>
    public class Preferencias : Form
    {
        private readonly UltraGrid grilla;
        private readonly bool guardar;
        public CheckedListBox lstColumnas;
        public Button btnAceptar;
        public Button btnCancelar;

        public Preferencias(UltraGrid grilla, bool guardar)
        {
            this.grilla = grilla;
            this.guardar = guardar;
            lstColumnas = new CheckedListBox { Dock = DockStyle.Top, Height = 300, CheckOnClick = true, Name = "lstColumnas" };
            btnAceptar = new Button { Text = "&Aceptar", Location = new Point(110, 310), Size = new Size(90, 30), Name = "btnAceptar" };
            btnCancelar = new Button { Text = "&Cancelar", Location = new Point(205, 310), Size = new Size(90, 30), Name = "btnCancelar", DialogResult = DialogResult.Cancel };
            btnAceptar.Click += (s, e) => Aceptar();
            Controls.Add(lstColumnas);
            Controls.Add(btnAceptar);
            Controls.Add(btnCancelar);
            AcceptButton = btnAceptar;
            CancelButton = btnCancelar;
            ClientSize = new Size(300, 345);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            StartPosition = FormStartPosition.CenterParent;
            Text = "Preferencias";
            if (grilla.DisplayLayout.Bands.Count > 0)
            {
                foreach (UltraGridColumn c in grilla.DisplayLayout.Bands[0].Columns)
                {
                    lstColumnas.Items.Add(c.Key, !c.Hidden);
                }
            }
        }

        private void Aceptar()
        {
            var columnas = grilla.DisplayLayout.Bands[0].Columns;
            for (int i = 0; i < lstColumnas.Items.Count; i++)
            {
                columnas[lstColumnas.Items[i].ToString()].Hidden = !lstColumnas.GetItemChecked(i);
            }
            var duenio = grilla.FindForm() as BaseForm;
            if (guardar && duenio != null)
            {
                duenio.PreferenciasCargar(grilla, null);
            }
            DialogResult = DialogResult.OK;
            Close();
        }
    }
}
