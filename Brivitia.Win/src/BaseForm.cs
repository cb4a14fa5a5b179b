using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Brivitia.Win.Extensiones;
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win
{
    /// <summary>
    /// Base of every screen: knows the menu function that opened it and offers the shared message and
    /// error handling of FormExtensions as its own members.
    /// </summary>
    public class BaseForm : Form, IConIdFuncion
    {
        public string IdFuncion { get; set; }

        public void TryCatched(Action accion, Action<Form> siFalla = null)
        {
            FormExtensions.TryCatched(this, accion, siFalla);
        }

        /// <summary>
        /// Runs accion; on an error siFalla handles it (shows it, restores the screen) instead of the usual message.
        /// </summary>
        public void TryCatched(Action accion, Action<Form, Exception> siFalla)
        {
            try
            {
                accion();
            }
            catch (Exception ex)
            {
                siFalla(this, ex);
            }
        }

        /// <summary>
        /// The same, and alFinal runs afterwards whether accion failed or not.
        /// </summary>
        public void TryCatched(Action accion, Action<Form, Exception> siFalla, Action<Form> alFinal)
        {
            try
            {
                TryCatched(accion, siFalla);
            }
            finally
            {
                alFinal(this);
            }
        }

        /// <summary>
        /// TryCatched for the given screen, as the screens that name it call it.
        /// </summary>
        public static void TryCatched(Form form, Action accion)
        {
            FormExtensions.TryCatched(form, accion);
        }

        public void ShowError(Exception ex)
        {
            FormExtensions.ShowError(this, ex);
        }

        public void ShowMessage(string mensaje)
        {
            FormExtensions.ShowMessage(this, mensaje);
        }

        /// <summary>Clears the information message of the main window the screen sits in (its status label tssInfo).</summary>
        public void LimpiarMensaje()
        {
            if (MdiParent == null) return;
            foreach (StatusStrip barra in MdiParent.Controls.OfType<StatusStrip>())
                foreach (ToolStripItem item in barra.Items.Find("tssInfo", false)) item.Text = string.Empty;
        }

        public DialogResult ShowPregunta(string pregunta)
        {
            return FormExtensions.ShowPregunta(this, pregunta);
        }

        /// <summary>
        /// Yes/No question with the given default button.
        /// </summary>
        public DialogResult ShowPregunta(string pregunta, MessageBoxDefaultButton botonPredeterminado)
        {
            return MessageBox.Show(this, pregunta, this.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, botonPredeterminado);
        }

        /// <summary>
        /// Whether the screen closes by itself once its job is done (a picker after its choice, a detail after saving).
        /// </summary>
        public bool CierraAutomaticamente { get; set; }

        public Dictionary<string, string> GetColumnasVisiblesGrilla(UltraGrid grilla)
        {
            return FormExtensions.GetColumnasVisiblesGrilla(grilla);
        }

        public void AjustarColumnasGrilla(UltraGrid grilla, Dictionary<string, string> titulos)
        {
            FormExtensions.AjustarColumnasGrilla(grilla, titulos);
        }
    
        /// <summary>The file that keeps this screen's grid layout: FormName + "Grid.xml" in the working folder.</summary>
        private string ArchivoPreferencias()
        {
            return this.Name + "Grid.xml";
        }

        /// <summary>Applies the grid layout the user saved with PreferenciasCargar, if any.</summary>
        public void PreferenciasLeer(UltraGrid grilla, ToolStripButton boton)
        {
            grilla.DisplayLayout.LoadFromXml(ArchivoPreferencias());
        }

        /// <summary>Saves the grid's layout (columns' order, width, caption, hidden) as this screen's preference.</summary>
        public void PreferenciasCargar(UltraGrid grilla, ToolStripButton boton)
        {
            grilla.DisplayLayout.SaveAsXml(ArchivoPreferencias());
        }
    }
}
