using System.Windows.Forms;

namespace Brivitia.Win
{
    /// <summary>
    /// Base of the controls that a CRM novelty's screen (CRMNovedadesDetalle) shows for each dynamic field of
    /// the novelty's kind: a frame (GroupBox1) that the subclass fills, and the dynamic field it stands for.
    /// </summary>
    public class ucNovedades : UserControl
    {
        protected GroupBox GroupBox1;

        public ucNovedades()
        {
            this.GroupBox1 = new GroupBox();
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Dock = DockStyle.Fill;
            this.Controls.Add(this.GroupBox1);
        }

        /// <summary>The dynamic field of the novelty's kind that this control shows.</summary>
        public Brivitia.Entidades.CRMTipoNovedadDinamico Dinamico { get; set; }
    }
}
