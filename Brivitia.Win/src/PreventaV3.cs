/*
 * Declares the designer-held controls of an order form that is split into an import tab and an
 * order-generation tab, with a toolbar, file and folder pickers, grids and a typed dataset with
 * binding sources. The constructor builds the controls through InitializeComponent, and Dispose
 * releases the component container before handing off to the base form.
 */
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Brivitia.Controles;
using Brivitia.Entidades;
using Brivitia.Reglas;
using Brivitia.Ayudantes;
using Brivitia.Win;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTabControl;
using Microsoft.VisualBasic;

namespace Brivitia.Win
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class PreventaV3 : BaseForm
    {
        /// <summary>
        /// Container for the non-visual designer components, released in Dispose only if it was
        /// created.
        /// </summary>
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage _UltraTabSharedControlsPage2;
        private System.Windows.Forms.ToolStrip _tstBarra;
        private System.Windows.Forms.ToolStripButton _tsbRefrescar;
        private System.Windows.Forms.ToolStripButton _tsbSalir;
        private System.Windows.Forms.GroupBox _grbFecha;
        private System.Windows.Forms.DateTimePicker _dtpFechaEnvio;
        private Brivitia.Controles.Label _lblFechaEnvio;
        private System.Windows.Forms.StatusStrip _StatusStrip1;
        /// <summary>
        /// Tab control whose two pages, _utpImportar and _utpGenerarPedidos, are declared just
        /// below.
        /// </summary>
        private Infragistics.Win.UltraWinTabControl.UltraTabControl _utcPreventa;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage _UltraTabSharedControlsPage1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl _utpImportar;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl _utpGenerarPedidos;
        private System.Windows.Forms.SplitContainer _SplitContainer1;
        private System.Windows.Forms.ToolStripButton _tsbGenerarPedidos;
        private System.Windows.Forms.OpenFileDialog _ofdArchivo;
        private System.Windows.Forms.FolderBrowserDialog _fbdDirectorio;
        private System.Windows.Forms.ToolStripLabel _tslCantidadPedidos;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator1;
        private Infragistics.Win.UltraWinDataSource.UltraDataSource _UltraDataSource1;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugArchivosImportados;
        private System.Windows.Forms.BindingSource _DsPreventaBindingSource;
        private DsPreventa _DsPreventa;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugPedidos;
        private UltraGridEditable _ugPedidosProductos;
        private System.Windows.Forms.BindingSource _PedidoProductoBindingSource;
        private Brivitia.Controles.Button _btnQuitarArchivo;
        private System.Windows.Forms.ToolStripButton _tsbCambiarEstado;
        private Brivitia.Controles.Button _btnAgregarPedidosWeb;
        private System.Windows.Forms.ToolStripSeparator _tssPedidos1;
        private System.Windows.Forms.ToolStripButton _tsbEliminaWeb;
        private System.Windows.Forms.ToolStripButton _tsbCambiarProducto;
        /// <summary>
        /// Four labels named for the status categories error, warning, correct and OK.
        /// </summary>
        private System.Windows.Forms.Label _lblCantidadError;
        private System.Windows.Forms.Label _lblCantidadAdvertencia;
        private System.Windows.Forms.Label _lblCantidadCorregir;
        private System.Windows.Forms.Label _lblCantidadOK;
        private System.Windows.Forms.FlowLayoutPanel _FlowLayoutPanel1;
        private Brivitia.Controles.Button _btnAgregarDirectorio;
        private Brivitia.Controles.Button _btnAgregarArchivo;
        private System.Windows.Forms.ToolStripSeparator _tssPedidos2;
        private System.Windows.Forms.ToolStripSeparator _tssPedidos3;
        private Brivitia.Controles.CheckBox _chbConIVA;

        /// <summary>
        /// Formulario Pedidos Web
        /// </summary>

        public PreventaV3()
        {
            // Must run first, since every control field above stays null until InitializeComponent
            // assigns it, so touching a control before this call would throw
            // NullReferenceException.
            InitializeComponent();
        }

        private Publicos _publicos;

        /// <summary>
        /// DebuggerNonUserCode makes the debugger step over this method by default.
        /// </summary>
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                // The components is object test is a null check, and when disposing is false the
                // call comes from finalization, where managed objects must not be touched.
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                // Sits in finally so the base form releases its own resources even if disposing
                // the container throws.
                base.Dispose(disposing);
            }
        }
    }
}
