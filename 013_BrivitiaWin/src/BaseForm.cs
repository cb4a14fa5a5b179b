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
    }
}
