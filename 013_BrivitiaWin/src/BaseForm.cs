using System;
using System.Collections.Generic;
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

        public void ShowError(Exception ex)
        {
            FormExtensions.ShowError(this, ex);
        }

        public void ShowMessage(string mensaje)
        {
            FormExtensions.ShowMessage(this, mensaje);
        }

        public DialogResult ShowPregunta(string pregunta)
        {
            return FormExtensions.ShowPregunta(this, pregunta);
        }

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
