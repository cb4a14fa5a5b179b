// Stand-in for the suite's calculation manager (Infragistics.Win.UltraWinCalcManager): a component that a
// grid names as its CalcManager; the grid then evaluates its formula summaries (see SummaryFormula).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinCalcManager
{
    public class UltraCalcManager : Component, ISupportInitialize
    {
        public UltraCalcManager() { }
        public UltraCalcManager(IContainer container) { if (container != null) container.Add(this); }
        public ContainerControl ContainingControl { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
