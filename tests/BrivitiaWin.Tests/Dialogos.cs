/*
 * Polls every 50 ms on the UI thread for open forms whose type is named MessageBoxForm. It records
 * each one's text from its private msgbox_text field, or its title when that field is missing, and
 * closes it by setting DialogResult. Disposing stops the polling.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace Brivitia.Win.Tests
{
    /// <summary>Records the text of each message box a screen shows while a test presses its buttons, and closes it.</summary>
    public sealed class Dialogos : IDisposable
    {
        public readonly List<string> Mensajes = new List<string>();
        private readonly Timer _timer = new Timer { Interval = 50 };

        public Dialogos()
        {
            _timer.Tick += (s, e) =>
            {
                // ToList takes a snapshot because closing a box changes Application.OpenForms
                // during the loop.
                foreach (Form f in Application.OpenForms.Cast<Form>().Where(f => f.GetType().Name == "MessageBoxForm").ToList())
                {
                    FieldInfo texto = f.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic);
                    Mensajes.Add(texto == null ? f.Text : (string)texto.GetValue(f));
                    f.DialogResult = DialogResult.OK;
                }
            };
            _timer.Start();
        }

        public void Dispose()
        {
            _timer.Stop();
            _timer.Dispose();
        }
    }
}
