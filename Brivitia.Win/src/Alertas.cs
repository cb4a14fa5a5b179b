/*
 * Fills the alert list in two steps: first a single placeholder entry saying it is loading, then
 * the alerts built from rules. If building them throws, the error is logged and the placeholder is
 * relabeled as an error instead.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Windows.Forms;
using System.Threading.Tasks;
using Brivitia.Entidades;

namespace Brivitia.Win
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Alertas : Form
    {
        #region Metodos

        async public System.Threading.Tasks.Task CargarAlertas()
        {
            List<Alerta> Alertas = new List<Alerta>();
            Alerta provisoria = new Alerta();
            provisoria.Key = Alerta.Tipos.SinAlerta;
            provisoria.Titulo = "      Cargando...";
            Alertas.Add(provisoria);
            // Shows the placeholder before the await, so the list has an entry while rule alerts
            // are being built.
            ParalelMethod(Alertas);
            try
            {
                Alertas = await GetAlertasDeReglasAsync();
                ParalelMethod(Alertas);
            }
            catch (Exception ex)
            {
                // Any failure while logging is swallowed, so the error label below is still shown.
                try
                {
                    My.MyProject.Application.Log.WriteEntry(string.Format("ERROR CARGANDO ALERTAS{0}{0}Error: {1}{0}Stack Trace: {2}", Environment.NewLine, ex.Message, ex.StackTrace), TraceEventType.Error);
                }
                catch (Exception)
                {
                }

                // Alertas still holds only the placeholder, because the assignment above never
                // completed.
                provisoria.Titulo = "   ERROR Cargando Alertas...";
                ParalelMethod(Alertas);
            }
        }

        async public System.Threading.Tasks.Task<List<Alerta>> GetAlertasDeReglasAsync()
        {
            // This method has no await, so the rules are evaluated synchronously on the caller's
            // thread before the task is returned.
            return GetAlertasDeReglas();
        }
        #endregion

    }
}
