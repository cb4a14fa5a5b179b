namespace Brivitia.Win
{
    using System.Diagnostics;
    using Brivitia.Controles;
    using System.Windows.Forms;
    using System.ComponentModel;
    using Brivitia.Win.Integraciones;
    using Brivitia.Reglas;
    using Brivitia.Entidades;

    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ucConfArchivosWeb : ucConfBase
    {
        private System.ComponentModel.IContainer components;

        public ucConfArchivosWeb() : base()
        {
            InitializeComponent();
        }

        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }

            base.Dispose(disposing);
        }

        private System.Windows.Forms.TabControl _TabControl4;

        internal virtual System.Windows.Forms.TabControl TabControl4
        {
            [DebuggerNonUserCode()]
            get {
                return _TabControl4;
            }
            [DebuggerNonUserCode()]
            set {
                _TabControl4 = value;
            }
        }

        private System.Windows.Forms.TabPage _tbpArchivosWebClientes;

        internal virtual System.Windows.Forms.TabPage tbpArchivosWebClientes
        {
            [DebuggerNonUserCode()]
            get {
                return _tbpArchivosWebClientes;
            }
            [DebuggerNonUserCode()]
            set {
                _tbpArchivosWebClientes = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosClientesTamanoPaginaGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosClientesTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosClientesTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosClientesTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosClientesTamanoPaginaPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosClientesTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosClientesTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosClientesTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosClientesTamanoPaginaGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosClientesTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosClientesTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosClientesTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosClientesTamanoPaginaPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosClientesTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosClientesTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosClientesTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosClientesUrlPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosClientesUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosClientesUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosClientesUrlPost = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosClientesUrlPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosClientesUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosClientesUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosClientesUrlPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosClientesUrlGetCount;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosClientesUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosClientesUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosClientesUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosClientesUrlGetCount;

        internal virtual Brivitia.Controles.Label lblWebArchivosClientesUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosClientesUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosClientesUrlGetCount = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosClientesUrlGetMaxFecha;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosClientesUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosClientesUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosClientesUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosClientesUrlGetMaxFecha;

        internal virtual Brivitia.Controles.Label lblWebArchivosClientesUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosClientesUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosClientesUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosClientesUrlGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosClientesUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosClientesUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosClientesUrlGet = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosClientesUrlGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosClientesUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosClientesUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosClientesUrlGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosClientesUrlDelete;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosClientesUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosClientesUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosClientesUrlDelete = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosClientesUrlDelete;

        internal virtual Brivitia.Controles.Label lblWebArchivosClientesUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosClientesUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosClientesUrlDelete = value;
            }
        }

        private System.Windows.Forms.TabPage _tbpArchivosWebProductos;

        internal virtual System.Windows.Forms.TabPage tbpArchivosWebProductos
        {
            [DebuggerNonUserCode()]
            get {
                return _tbpArchivosWebProductos;
            }
            [DebuggerNonUserCode()]
            set {
                _tbpArchivosWebProductos = value;
            }
        }

        private Brivitia.Controles.Label _lblProductosPublicarEnWeb;

        internal virtual Brivitia.Controles.Label lblProductosPublicarEnWeb
        {
            [DebuggerNonUserCode()]
            get {
                return _lblProductosPublicarEnWeb;
            }
            [DebuggerNonUserCode()]
            set {
                _lblProductosPublicarEnWeb = value;
            }
        }

        private Brivitia.Controles.CheckBox _chbProductosIncluirImagenes;

        internal virtual Brivitia.Controles.CheckBox chbProductosIncluirImagenes
        {
            [DebuggerNonUserCode()]
            get {
                return _chbProductosIncluirImagenes;
            }
            [DebuggerNonUserCode()]
            set {
                _chbProductosIncluirImagenes = value;
            }
        }

        private Brivitia.Controles.Label _lblProductosIncluirImagenes;

        internal virtual Brivitia.Controles.Label lblProductosIncluirImagenes
        {
            [DebuggerNonUserCode()]
            get {
                return _lblProductosIncluirImagenes;
            }
            [DebuggerNonUserCode()]
            set {
                _lblProductosIncluirImagenes = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosUrlGetMaxFecha;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosUrlGetMaxFecha;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosTamanoPaginaGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosTamanoPaginaGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosUrlGetCount;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosUrlGetCount;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosTamanoPaginaPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosTamanoPaginaPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosUrlPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosUrlPost = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosUrlPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosUrlPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosUrlGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosUrlGet = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosUrlGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosUrlGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosUrlDelete;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosUrlDelete = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosUrlDelete;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosUrlDelete = value;
            }
        }

        private Brivitia.Controles.ComboBox _cmbProductosPublicarEnWeb;

        internal virtual Brivitia.Controles.ComboBox cmbProductosPublicarEnWeb
        {
            [DebuggerNonUserCode()]
            get {
                return _cmbProductosPublicarEnWeb;
            }
            [DebuggerNonUserCode()]
            set {
                _cmbProductosPublicarEnWeb = value;
            }
        }

        private System.Windows.Forms.TabPage _tbpArchivosWebStock;

        internal virtual System.Windows.Forms.TabPage tbpArchivosWebStock
        {
            [DebuggerNonUserCode()]
            get {
                return _tbpArchivosWebStock;
            }
            [DebuggerNonUserCode()]
            set {
                _tbpArchivosWebStock = value;
            }
        }

        private Brivitia.Controles.CheckBox _chbWebArchivosProductosActualizaStockEstoyAca;

        internal virtual Brivitia.Controles.CheckBox chbWebArchivosProductosActualizaStockEstoyAca
        {
            [DebuggerNonUserCode()]
            get {
                return _chbWebArchivosProductosActualizaStockEstoyAca;
            }
            [DebuggerNonUserCode()]
            set {
                _chbWebArchivosProductosActualizaStockEstoyAca = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalUrlGetMaxFecha;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalUrlGetMaxFecha;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalTamanoPaginaGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalTamanoPaginaGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalUrlGetCount;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalUrlGetCount;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalTamanoPaginaPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalTamanoPaginaPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalUrlPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalUrlPost = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalUrlPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalUrlPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalUrlGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalUrlGet = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalUrlGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalUrlGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalUrlDelete;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalUrlDelete = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalUrlDelete;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalUrlDelete = value;
            }
        }

        private System.Windows.Forms.TabPage _tbpArchivosWebPrecios;

        internal virtual System.Windows.Forms.TabPage tbpArchivosWebPrecios
        {
            [DebuggerNonUserCode()]
            get {
                return _tbpArchivosWebPrecios;
            }
            [DebuggerNonUserCode()]
            set {
                _tbpArchivosWebPrecios = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalesPreciosUrlGetMaxFecha;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalesPreciosUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalesPreciosUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalesPreciosUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalesPreciosUrlGetMaxFecha;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalesPreciosUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalesPreciosUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalesPreciosUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalesPreciosTamanoPaginaGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalesPreciosTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalesPreciosTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalesPreciosTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalesPreciosTamanoPaginaGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalesPreciosTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalesPreciosTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalesPreciosTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalesPreciosUrlGetCount;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalesPreciosUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalesPreciosUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalesPreciosUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalesPreciosUrlGetCount;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalesPreciosUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalesPreciosUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalesPreciosUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalesPreciosTamanoPaginaPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalesPreciosTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalesPreciosTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalesPreciosTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalesPreciosTamanoPaginaPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalesPreciosTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalesPreciosTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalesPreciosTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalesPreciosUrlPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalesPreciosUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalesPreciosUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalesPreciosUrlPost = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalesPreciosUrlPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalesPreciosUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalesPreciosUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalesPreciosUrlPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalesPreciosUrlGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalesPreciosUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalesPreciosUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalesPreciosUrlGet = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalesPreciosUrlGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalesPreciosUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalesPreciosUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalesPreciosUrlGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosProductosSucursalesPreciosUrlDelete;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosProductosSucursalesPreciosUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosProductosSucursalesPreciosUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosProductosSucursalesPreciosUrlDelete = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosProductosSucursalesPreciosUrlDelete;

        internal virtual Brivitia.Controles.Label lblWebArchivosProductosSucursalesPreciosUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosProductosSucursalesPreciosUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosProductosSucursalesPreciosUrlDelete = value;
            }
        }

        private System.Windows.Forms.TabPage _tbpArchivosWebLocalidades;

        internal virtual System.Windows.Forms.TabPage tbpArchivosWebLocalidades
        {
            [DebuggerNonUserCode()]
            get {
                return _tbpArchivosWebLocalidades;
            }
            [DebuggerNonUserCode()]
            set {
                _tbpArchivosWebLocalidades = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosLocalidadesUrlGetMaxFecha;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosLocalidadesUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosLocalidadesUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosLocalidadesUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosLocalidadesUrlGetMaxFecha;

        internal virtual Brivitia.Controles.Label lblWebArchivosLocalidadesUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosLocalidadesUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosLocalidadesUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosLocalidadesTamanoPaginaGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosLocalidadesTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosLocalidadesTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosLocalidadesTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosLocalidadesTamanoPaginaGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosLocalidadesTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosLocalidadesTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosLocalidadesTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosLocalidadesUrlGetCount;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosLocalidadesUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosLocalidadesUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosLocalidadesUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosLocalidadesUrlGetCount;

        internal virtual Brivitia.Controles.Label lblWebArchivosLocalidadesUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosLocalidadesUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosLocalidadesUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosLocalidadesTamanoPaginaPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosLocalidadesTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosLocalidadesTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosLocalidadesTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosLocalidadesTamanoPaginaPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosLocalidadesTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosLocalidadesTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosLocalidadesTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosLocalidadesUrlPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosLocalidadesUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosLocalidadesUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosLocalidadesUrlPost = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosLocalidadesUrlPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosLocalidadesUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosLocalidadesUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosLocalidadesUrlPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosLocalidadesUrlGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosLocalidadesUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosLocalidadesUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosLocalidadesUrlGet = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosLocalidadesUrlGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosLocalidadesUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosLocalidadesUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosLocalidadesUrlGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosLocalidadesUrlDelete;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosLocalidadesUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosLocalidadesUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosLocalidadesUrlDelete = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosLocalidadesUrlDelete;

        internal virtual Brivitia.Controles.Label lblWebArchivosLocalidadesUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosLocalidadesUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosLocalidadesUrlDelete = value;
            }
        }

        private System.Windows.Forms.TabPage _tbpArchivosWebRubros;

        internal virtual System.Windows.Forms.TabPage tbpArchivosWebRubros
        {
            [DebuggerNonUserCode()]
            get {
                return _tbpArchivosWebRubros;
            }
            [DebuggerNonUserCode()]
            set {
                _tbpArchivosWebRubros = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosRubrosUrlGetMaxFecha;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosRubrosUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosRubrosUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosRubrosUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosRubrosUrlGetMaxFecha;

        internal virtual Brivitia.Controles.Label lblWebArchivosRubrosUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosRubrosUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosRubrosUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosRubrosTamanoPaginaGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosRubrosTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosRubrosTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosRubrosTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosRubrosTamanoPaginaGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosRubrosTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosRubrosTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosRubrosTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosRubrosUrlGetCount;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosRubrosUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosRubrosUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosRubrosUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosRubrosUrlGetCount;

        internal virtual Brivitia.Controles.Label lblWebArchivosRubrosUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosRubrosUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosRubrosUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosRubrosTamanoPaginaPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosRubrosTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosRubrosTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosRubrosTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosRubrosTamanoPaginaPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosRubrosTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosRubrosTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosRubrosTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosRubrosUrlPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosRubrosUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosRubrosUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosRubrosUrlPost = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosRubrosUrlPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosRubrosUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosRubrosUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosRubrosUrlPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosRubrosUrlGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosRubrosUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosRubrosUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosRubrosUrlGet = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosRubrosUrlGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosRubrosUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosRubrosUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosRubrosUrlGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosRubrosUrlDelete;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosRubrosUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosRubrosUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosRubrosUrlDelete = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosRubrosUrlDelete;

        internal virtual Brivitia.Controles.Label lblWebArchivosRubrosUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosRubrosUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosRubrosUrlDelete = value;
            }
        }

        private System.Windows.Forms.TabPage _tbpArchivosWebSubRubros;

        internal virtual System.Windows.Forms.TabPage tbpArchivosWebSubRubros
        {
            [DebuggerNonUserCode()]
            get {
                return _tbpArchivosWebSubRubros;
            }
            [DebuggerNonUserCode()]
            set {
                _tbpArchivosWebSubRubros = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubRubrosUrlGetMaxFecha;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubRubrosUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubRubrosUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubRubrosUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubRubrosUrlGetMaxFecha;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubRubrosUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubRubrosUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubRubrosUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubRubrosTamanoPaginaGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubRubrosTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubRubrosTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubRubrosTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubRubrosTamanoPaginaGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubRubrosTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubRubrosTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubRubrosTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubRubrosUrlGetCount;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubRubrosUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubRubrosUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubRubrosUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubRubrosUrlGetCount;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubRubrosUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubRubrosUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubRubrosUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubRubrosTamanoPaginaPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubRubrosTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubRubrosTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubRubrosTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubRubrosTamanoPaginaPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubRubrosTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubRubrosTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubRubrosTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubRubrosUrlPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubRubrosUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubRubrosUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubRubrosUrlPost = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubRubrosUrlPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubRubrosUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubRubrosUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubRubrosUrlPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubRubrosUrlGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubRubrosUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubRubrosUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubRubrosUrlGet = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubRubrosUrlGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubRubrosUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubRubrosUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubRubrosUrlGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubRubrosUrlDelete;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubRubrosUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubRubrosUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubRubrosUrlDelete = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubRubrosUrlDelete;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubRubrosUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubRubrosUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubRubrosUrlDelete = value;
            }
        }

        private System.Windows.Forms.TabPage _tbpArchivosWebSubSubRubros;

        internal virtual System.Windows.Forms.TabPage tbpArchivosWebSubSubRubros
        {
            [DebuggerNonUserCode()]
            get {
                return _tbpArchivosWebSubSubRubros;
            }
            [DebuggerNonUserCode()]
            set {
                _tbpArchivosWebSubSubRubros = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubSubRubrosUrlGetMaxFecha;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubSubRubrosUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubSubRubrosUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubSubRubrosUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubSubRubrosUrlGetMaxFecha;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubSubRubrosUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubSubRubrosUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubSubRubrosUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubSubRubrosTamanoPaginaGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubSubRubrosTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubSubRubrosTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubSubRubrosTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubSubRubrosTamanoPaginaGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubSubRubrosTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubSubRubrosTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubSubRubrosTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubSubRubrosUrlGetCount;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubSubRubrosUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubSubRubrosUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubSubRubrosUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubSubRubrosUrlGetCount;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubSubRubrosUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubSubRubrosUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubSubRubrosUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubSubRubrosTamanoPaginaPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubSubRubrosTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubSubRubrosTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubSubRubrosTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubSubRubrosTamanoPaginaPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubSubRubrosTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubSubRubrosTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubSubRubrosTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubSubRubrosUrlPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubSubRubrosUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubSubRubrosUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubSubRubrosUrlPost = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubSubRubrosUrlPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubSubRubrosUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubSubRubrosUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubSubRubrosUrlPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubSubRubrosUrlGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubSubRubrosUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubSubRubrosUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubSubRubrosUrlGet = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubSubRubrosUrlGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubSubRubrosUrlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubSubRubrosUrlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubSubRubrosUrlGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosSubSubRubrosUrlDelete;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosSubSubRubrosUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosSubSubRubrosUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosSubSubRubrosUrlDelete = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosSubSubRubrosUrlDelete;

        internal virtual Brivitia.Controles.Label lblWebArchivosSubSubRubrosUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosSubSubRubrosUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosSubSubRubrosUrlDelete = value;
            }
        }

        private System.Windows.Forms.TabPage _tpTableroControl;

        internal virtual System.Windows.Forms.TabPage tpTableroControl
        {
            [DebuggerNonUserCode()]
            get {
                return _tpTableroControl;
            }
            [DebuggerNonUserCode()]
            set {
                _tpTableroControl = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosTabControlUrlGetMaxFecha;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosTabControlUrlGetMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosTabControlUrlGetMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosTabControlUrlGetMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosTabControlMaxFecha;

        internal virtual Brivitia.Controles.Label lblWebArchivosTabControlMaxFecha
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosTabControlMaxFecha;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosTabControlMaxFecha = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosTabControlPaginaGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosTabControlPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosTabControlPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosTabControlPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosTabControlTamanoPaginaGet;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosTabControlTamanoPaginaGet
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosTabControlTamanoPaginaGet;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosTabControlTamanoPaginaGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosTabControlUrlGetCount;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosTabControlUrlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosTabControlUrlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosTabControlUrlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosTabControlGetCount;

        internal virtual Brivitia.Controles.Label lblWebArchivosTabControlGetCount
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosTabControlGetCount;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosTabControlGetCount = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosTabControlPaginaPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosTabControlPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosTabControlPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosTabControlPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosTabControlTamanoPaginaPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosTabControlTamanoPaginaPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosTabControlTamanoPaginaPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosTabControlTamanoPaginaPost = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosTabControlUrlPost;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosTabControlUrlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosTabControlUrlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosTabControlUrlPost = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosTabControlPost;

        internal virtual Brivitia.Controles.Label lblWebArchivosTabControlPost
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosTabControlPost;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosTabControlPost = value;
            }
        }

        private Brivitia.Controles.TextBox _TextBox6;

        internal virtual Brivitia.Controles.TextBox TextBox6
        {
            [DebuggerNonUserCode()]
            get {
                return _TextBox6;
            }
            [DebuggerNonUserCode()]
            set {
                _TextBox6 = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosTabControlGet;

        internal virtual Brivitia.Controles.Label lblWebArchivosTabControlGet
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosTabControlGet;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosTabControlGet = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosTabControlUrlDelete;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosTabControlUrlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosTabControlUrlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosTabControlUrlDelete = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosTabControlDelete;

        internal virtual Brivitia.Controles.Label lblWebArchivosTabControlDelete
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosTabControlDelete;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosTabControlDelete = value;
            }
        }

        private System.Windows.Forms.Panel _pnlWebArchivosCarpetaExportacion;

        internal virtual System.Windows.Forms.Panel pnlWebArchivosCarpetaExportacion
        {
            [DebuggerNonUserCode()]
            get {
                return _pnlWebArchivosCarpetaExportacion;
            }
            [DebuggerNonUserCode()]
            set {
                _pnlWebArchivosCarpetaExportacion = value;
            }
        }

        private Brivitia.Controles.Label _lblCambioUbicacionConfiguracionTSL;

        internal virtual Brivitia.Controles.Label lblCambioUbicacionConfiguracionTSL
        {
            [DebuggerNonUserCode()]
            get {
                return _lblCambioUbicacionConfiguracionTSL;
            }
            [DebuggerNonUserCode()]
            set {
                _lblCambioUbicacionConfiguracionTSL = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosCarpetaExportacionObs;

        internal virtual Brivitia.Controles.Label lblWebArchivosCarpetaExportacionObs
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosCarpetaExportacionObs;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosCarpetaExportacionObs = value;
            }
        }

        private Brivitia.Controles.TextBox _txtWebArchivosCarpetaExportacion;

        internal virtual Brivitia.Controles.TextBox txtWebArchivosCarpetaExportacion
        {
            [DebuggerNonUserCode()]
            get {
                return _txtWebArchivosCarpetaExportacion;
            }
            [DebuggerNonUserCode()]
            set {
                _txtWebArchivosCarpetaExportacion = value;
            }
        }

        private Brivitia.Controles.Label _lblWebArchivosCarpetaExportacion;

        internal virtual Brivitia.Controles.Label lblWebArchivosCarpetaExportacion
        {
            [DebuggerNonUserCode()]
            get {
                return _lblWebArchivosCarpetaExportacion;
            }
            [DebuggerNonUserCode()]
            set {
                _lblWebArchivosCarpetaExportacion = value;
            }
        }
    }
}
