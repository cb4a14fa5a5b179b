using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win.Extensiones
{
    /// <summary>
    /// Messages and error handling shared by every screen: an action run through TryCatched shows its
    /// error instead of breaking the screen.
    /// </summary>
    public static class FormExtensions
    {
        /// <summary>
        /// Runs accion; an error is shown to the user and then siFalla, when given, runs with the form.
        /// </summary>
        public static void TryCatched(this Form form, Action accion, Action<Form> siFalla = null)
        {
            Cursor cursor = form.Cursor;
            try
            {
                accion();
            }
            catch (Exception ex)
            {
                form.Cursor = cursor;
                form.ShowError(ex);
                if (siFalla != null)
                {
                    siFalla(form);
                }
            }
        }

        public static void ShowError(this Form form, Exception ex)
        {
            MessageBox.Show(form, ex.Message, form.Text, MessageBoxButtons.OK, MessageBoxIcon.Error);
        }

        public static void ShowMessage(this Form form, string mensaje)
        {
            MessageBox.Show(form, mensaje, form.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
        }

        /// <summary>
        /// Yes/No question; No is the default button.
        /// </summary>
        public static DialogResult ShowPregunta(this Form form, string pregunta)
        {
            return MessageBox.Show(form, pregunta, form.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2);
        }

        /// <summary>
        /// Key and caption of each visible column of the grid's first band, as the designer laid them
        /// out, so that they can be applied again after the grid is bound to new data.
        /// </summary>
        public static Dictionary<string, string> GetColumnasVisiblesGrilla(this Form form, UltraGrid grilla)
        {
            return GetColumnasVisiblesGrilla(grilla);
        }

        public static Dictionary<string, string> GetColumnasVisiblesGrilla(UltraGrid grilla)
        {
            var columnas = new Dictionary<string, string>();
            foreach (UltraGridColumn columna in grilla.DisplayLayout.Bands[0].Columns)
            {
                if (!columna.Hidden)
                {
                    columnas[columna.Key] = columna.Header.Caption;
                }
            }
            return columnas;
        }

        /// <summary>
        /// Shows only the columns named in titulos, each under its caption; the rest are hidden.
        /// </summary>
        public static void AjustarColumnasGrilla(this Form form, UltraGrid grilla, Dictionary<string, string> titulos)
        {
            AjustarColumnasGrilla(grilla, titulos);
        }

        public static void AjustarColumnasGrilla(UltraGrid grilla, Dictionary<string, string> titulos)
        {
            foreach (UltraGridColumn columna in grilla.DisplayLayout.Bands[0].Columns)
            {
                string titulo;
                columna.Hidden = !titulos.TryGetValue(columna.Key, out titulo);
                if (!columna.Hidden)
                {
                    columna.Header.Caption = titulo;
                }
            }
        }
    }
}
