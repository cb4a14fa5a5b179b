using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Brivitia.BrasaVel.WinExe.My
{

    [StandardModule()]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [HideModuleName()]
    internal sealed class MySettingsProperty
    {

        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")]
        internal static MySettings Settings
        {
            get
            {
                return MySettings.Default;
            }
        }
    }
}
