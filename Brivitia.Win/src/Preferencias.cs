/*
 * Builds a modal column chooser for an Infragistics grid. The constructor lists the first band's
 * columns in a checked list, checking those now visible. Aceptar writes each check back to its
 * column's Hidden flag and closes with OK, while Cancel leaves the grid untouched. Each list entry
 * holds its column object, so the list and the grid stay tied by reference rather than by
 * position.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win
{
    /// <summary>
    /// The column preferences of a report's grid: a checked list of its columns (by caption), where
    /// a checked column is shown; Aceptar applies the choice to the grid. incluirOcultas lists the
    /// columns the grid hides too, so they can be shown again.
    /// </summary>
    public class Preferencias : Form
    {
        private readonly UltraGrid _grilla;
        private readonly CheckedListBox clbColumnas = new CheckedListBox();
        private readonly Button btnAceptar = new Button();
        private readonly Button btnCancelar = new Button();

        public Preferencias(UltraGrid grilla, bool incluirOcultas)
        {
            _grilla = grilla;
            Text = "Preferencias";
            ClientSize = new System.Drawing.Size(300, 360);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            StartPosition = FormStartPosition.CenterParent;
            MaximizeBox = false;
            MinimizeBox = false;
            clbColumnas.Name = "clbColumnas";
            clbColumnas.CheckOnClick = true;
            clbColumnas.SetBounds(10, 10, 280, 300);
            btnAceptar.Text = "&Aceptar";
            btnAceptar.Name = "btnAceptar";
            btnAceptar.SetBounds(104, 318, 90, 30);
            // Aceptar applies the choice before closing. Cancel needs no handler, because its
            // DialogResult closes the form when it is shown as a dialog.
            btnAceptar.Click += (s, e) => { Aplicar(); DialogResult = DialogResult.OK; Close(); };
            btnCancelar.Text = "&Cancelar";
            btnCancelar.Name = "btnCancelar";
            btnCancelar.DialogResult = DialogResult.Cancel;
            btnCancelar.SetBounds(200, 318, 90, 30);
            AcceptButton = btnAceptar;
            CancelButton = btnCancelar;
            Controls.AddRange(new Control[] { clbColumnas, btnAceptar, btnCancelar });
            // A grid with no bands leaves the list empty, and Aceptar then changes nothing.
            if (grilla.DisplayLayout.Bands.Count == 0) return;
            foreach (UltraGridColumn columna in grilla.DisplayLayout.Bands[0].Columns)
            {
                // Listed hidden columns start unchecked, so accepting without changes keeps them
                // hidden.
                if (columna.Hidden && !incluirOcultas) continue;
                clbColumnas.Items.Add(new Item(columna), !columna.Hidden);
            }
        }

        private void Aplicar()
        {
            // Only listed columns are touched, so with incluirOcultas false the hidden columns
            // stay hidden.
            for (int i = 0; i < clbColumnas.Items.Count; i++)
                ((Item)clbColumnas.Items[i]).Columna.Hidden = !clbColumnas.GetItemChecked(i);
        }

        private sealed class Item
        {
            public readonly UltraGridColumn Columna;
            public Item(UltraGridColumn columna) { Columna = columna; }
            /// <summary>
            /// CheckedListBox shows each item through ToString, so this picks the caption, or the
            /// key when the caption is null or empty.
            /// </summary>
            public override string ToString() => string.IsNullOrEmpty(Columna.Header.Caption) ? Columna.Key : Columna.Header.Caption;
        }
    }
}
