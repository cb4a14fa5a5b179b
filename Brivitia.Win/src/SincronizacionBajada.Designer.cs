using Brivitia.Controles;

using Brivitia.Ayudantes;

using Infragistics.Win.UltraWinGrid;


using System.Diagnostics;

using System.Windows.Forms;

namespace Brivitia.Win
{
    using global::Microsoft.VisualBasic;
    using global::Microsoft.VisualBasic.CompilerServices;
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class SincronizacionBajada : Brivitia.Win.BaseForm
    {
        private System.ComponentModel.IContainer components;

        private System.Windows.Forms.StatusStrip _stsStado;
        private System.Windows.Forms.ToolStripStatusLabel _tssInfo;
        private System.Windows.Forms.ToolStripProgressBar _tspBarra;
        private System.Windows.Forms.ToolStripStatusLabel _tssRegistros;
        private System.Windows.Forms.ToolStrip _tstBarra;
        private System.Windows.Forms.ToolStripButton _tsbRefrescar;
        private System.Windows.Forms.ToolStripSeparator _toolStripSeparator3;
        private System.Windows.Forms.ToolStripButton _tsbBajarDatos;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator1;
        private System.Windows.Forms.ToolStripButton _tsbSalir;
        private System.Windows.Forms.TabControl _tbcDatos;
        private System.Windows.Forms.TabPage _tbpConfiguracion;
        private System.Windows.Forms.TabPage _tbpClientes;
        private System.Windows.Forms.TabPage _tbpProductos;
        private System.Windows.Forms.TabPage _tbpProductosSucursales;
        private System.Windows.Forms.TabPage _tbpProductosSucursalesPrecios;
        private Brivitia.Controles.Label _lblCantidadProductosSucursalesPrecios;
        private Brivitia.Controles.Label _lblCantidadProductosSucursales;
        private Brivitia.Controles.Label _lblCantidadProductos;
        private Brivitia.Controles.CheckBox _chbProductos;
        private Brivitia.Controles.Label _lblCantidadClientes;
        private Brivitia.Controles.CheckBox _chbClientes;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugClientes;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugProductos;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugProductosSucursales;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugProductosSucursalesPrecios;
        private System.Windows.Forms.ToolStripButton _tsbLeerArchivos;
        private System.Windows.Forms.FolderBrowserDialog _FolderBrowserDialog1;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator2;
        private System.Windows.Forms.ToolStripButton _tsbImportar;
        private System.Windows.Forms.ImageList _ImageList1;
        private System.Windows.Forms.ToolStripSeparator _ToolStripSeparator4;
        private System.Windows.Forms.ToolStripButton _tsbRevalidar;
        private Brivitia.Controles.Label _lblCantidadSubSubRubros;
        private Brivitia.Controles.Label _lblCantidadSubRubros;
        private Brivitia.Controles.Label _lblCantidadRubros;
        private Brivitia.Controles.CheckBox _chbRubros;
        private Brivitia.Controles.Label _lblCantidadLocalidades;
        private Brivitia.Controles.CheckBox _chbLocalidades;
        private System.Windows.Forms.TabPage _tbpLocalidades;
        private System.Windows.Forms.TabPage _tbpRubros;
        private System.Windows.Forms.TabPage _tbpSubRubro;
        private System.Windows.Forms.TabPage _tbpSubSubRubros;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugLocalidades;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugRubros;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugSubRubros;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugSubSubRubros;
        private System.Windows.Forms.TableLayoutPanel _TableLayoutPanel1;
        private Brivitia.Controles.DateTimePicker _dtpClientes;
        private Brivitia.Controles.DateTimePicker _dtpProductos;
        private Brivitia.Controles.DateTimePicker _dtpProductosSucursales;
        private Brivitia.Controles.DateTimePicker _dtpProductosSucursalesPrecios;
        private Brivitia.Controles.DateTimePicker _dtpLocalidades;
        private Brivitia.Controles.DateTimePicker _dtpRubros;
        private Brivitia.Controles.DateTimePicker _dtpSubRubros;
        private Brivitia.Controles.DateTimePicker _dtpSubSubRubros;
        private Brivitia.Controles.Label _lblFechaActualizacionDesde;
        private Brivitia.Controles.CheckBox _chbTodosClientes;
        private Brivitia.Controles.CheckBox _chbTodosProductos;
        private Brivitia.Controles.CheckBox _chbTodosProductosSucursales;
        private Brivitia.Controles.CheckBox _chbTodosProductosSucursalesPrecios;
        private Brivitia.Controles.CheckBox _chbTodosLocalidades;
        private Brivitia.Controles.CheckBox _chbTodosRubros;
        private Brivitia.Controles.CheckBox _chbTodosSubRubros;
        private Brivitia.Controles.CheckBox _chbTodosSubSubRubros;
        private Brivitia.Controles.Label _lblClientesPaginaActual;
        private Brivitia.Controles.Label _lblProductosPaginaActual;
        private Brivitia.Controles.Label _lblProductosSucursalesPaginaActual;
        private Brivitia.Controles.Label _lblProductosSucursalesPreciosPaginaActual;
        private Brivitia.Controles.Label _lblLocalidadesPaginaActual;
        private Brivitia.Controles.Label _lblRubrosPaginaActual;
        private Brivitia.Controles.Label _lblSubRubrosPaginaActual;
        private Brivitia.Controles.Label _lblSubSubRubrosPaginaActual;
        private Brivitia.Controles.Label _Label8;
        private Brivitia.Controles.Label _Label9;
        private Brivitia.Controles.Label _Label10;
        private Brivitia.Controles.Label _Label11;
        private Brivitia.Controles.Label _Label12;
        private Brivitia.Controles.Label _Label13;
        private Brivitia.Controles.Label _Label14;
        private Brivitia.Controles.Label _Label15;
        private Brivitia.Controles.Label _lblClientesTotalPaginas;
        private Brivitia.Controles.Label _lblProductosTotalPaginas;
        private Brivitia.Controles.Label _lblProductosSucursalesTotalPaginas;
        private Brivitia.Controles.Label _lblProductosSucursalesPreciosTotalPaginas;
        private Brivitia.Controles.Label _lblLocalidadesTotalPaginas;
        private Brivitia.Controles.Label _lblRubrosTotalPaginas;
        private Brivitia.Controles.Label _lblSubRubrosTotalPaginas;
        private Brivitia.Controles.Label _lblSubSubRubrosTotalPaginas;
        private System.Windows.Forms.ToolStripButton _tsbContinuarBajando;
        private Brivitia.Controles.CheckBox _chbMarcas;
        private Brivitia.Controles.Label _lblCantidadMarcas;
        private Brivitia.Controles.DateTimePicker _dtpMarcas;
        private Brivitia.Controles.CheckBox _chbTodosMarcas;
        private Brivitia.Controles.Label _lblMarcasPaginaActual;
        private Brivitia.Controles.Label _Label2;
        private Brivitia.Controles.Label _lblMarcasTotalPaginas;
        private System.Windows.Forms.TabPage _tbpMarcas;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugMarcas;
        private Brivitia.Controles.CheckBox _chbRubrosCompras;
        private Brivitia.Controles.CheckBox _chbProveedores;
        private Brivitia.Controles.Label _lblCantidadRubrosCompras;
        private Brivitia.Controles.Label _lblCantidadProveedores;
        private Brivitia.Controles.DateTimePicker _dtpRubrosCompras;
        private Brivitia.Controles.DateTimePicker _dtpProveedores;
        private Brivitia.Controles.CheckBox _chbTodosRubrosCompras;
        private Brivitia.Controles.CheckBox _chbTodosProveedores;
        private Brivitia.Controles.Label _lblRubrosComprasPaginaActual;
        private Brivitia.Controles.Label _lblProveedoresPaginaActual;
        private Brivitia.Controles.Label _lblHashRuCom;
        private Brivitia.Controles.Label _lblHashProv;
        private Brivitia.Controles.Label _lblRubrosComprasTotalPaginas;
        private Brivitia.Controles.Label _lblProveedoresTotalPaginas;
        private System.Windows.Forms.TabPage _tbpRubrosCompras;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugRubrosCompras;
        private System.Windows.Forms.TabPage _tbpProveedores;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugProveedores;

        private const string EstadoColumnName = "___estado";
        private const string MensajeErrorColumnName = "___mensajeError";

        private SincronizacionBajada.ObjetosDt<Brivitia.Entidades.JSonEntidades.Archivos.ClienteJSonTransporte> _objetosClientes;
        private SincronizacionBajada.ObjetosDt<Brivitia.Entidades.JSonEntidades.Archivos.ProductoJSonTransporte> _objetosProductos;
        private SincronizacionBajada.ObjetosDt<Brivitia.Entidades.JSonEntidades.Archivos.ProductoSucursalJSonTransporte> _objetosProductosSucursales;
        private SincronizacionBajada.ObjetosDt<Brivitia.Entidades.JSonEntidades.Archivos.ProductoSucursalPrecioJSonTransporte> _objetosProductosSucursalesPrecios;
        private SincronizacionBajada.ObjetosDt<Brivitia.Entidades.JSonEntidades.Archivos.LocalidadJSonTransporte> _objetosLocalidades;
        private SincronizacionBajada.ObjetosDt<Brivitia.Entidades.JSonEntidades.Archivos.RubroJSonTransporte> _objetosRubros;
        private SincronizacionBajada.ObjetosDt<Brivitia.Entidades.JSonEntidades.Archivos.SubRubroJSonTransporte> _objetosSubRubros;
        private SincronizacionBajada.ObjetosDt<Brivitia.Entidades.JSonEntidades.Archivos.SubSubRubroJSonTransporte> _objetosSubSubRubros;
        private SincronizacionBajada.ObjetosEntidad<Brivitia.Entidades.JSonEntidades.Archivos.MarcaJSonTransporte, Brivitia.Entidades.JSonEntidades.Archivos.MarcaJSon> _objetosMarcas;
        private SincronizacionBajada.ObjetosEntidad<Brivitia.Entidades.JSonEntidades.Archivos.RubroCompraJSonTransporte, Brivitia.Entidades.JSonEntidades.Archivos.RubroCompraJson> _objetosRubrosCompras;
        private SincronizacionBajada.ObjetosEntidad<Brivitia.Entidades.JSonEntidades.Archivos.ProveedorJSonTransporte, Brivitia.Entidades.JSonEntidades.Archivos.ProveedorJSon> _objetosProveedores;

        // Form reemplaza a Dispose para limpiar la lista de componentes.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }
}
