// Stand-in for the suite's print preview event arguments (Infragistics.Win.Printing), which the delegates of
// the vendor files in the Infragistics folder name: raised by the preview dialog before it prints and before it shows the page setup dialog.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.Printing
{
    public class PrintingEventArgs : CancelEventArgs
    {
        public PrintingEventArgs() { }
        public PrintingEventArgs(bool displayPrintDialog) { DisplayPrintDialog = displayPrintDialog; }
        public bool DisplayPrintDialog { get; set; }
    }

    public class PageSetupDialogDisplayingEventArgs : CancelEventArgs
    {
        public PageSetupDialogDisplayingEventArgs(PageSetupDialog dialog) { Dialog = dialog; }
        public PageSetupDialog Dialog { get; private set; }
    }
}
