using Publicos = Brivitia.Ayudantes.Publicos;

namespace Brivitia.Win
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class TurnosDetalle : Brivitia.Win.BaseForm
    {
        private System.ComponentModel.IContainer components;
        [System.Runtime.CompilerServices.AccessedThroughProperty("imageList1")]
        private System.Windows.Forms.ImageList _imageList1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnAceptar")]
        private System.Windows.Forms.Button _btnAceptar;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnCancelar")]
        private System.Windows.Forms.Button _btnCancelar;
        [System.Runtime.CompilerServices.AccessedThroughProperty("bscCodigoCliente")]
        private Brivitia.Controles.Buscador2 _bscCodigoCliente;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblCodigoCliente")]
        private Brivitia.Controles.Label _lblCodigoCliente;
        [System.Runtime.CompilerServices.AccessedThroughProperty("bscCliente")]
        private Brivitia.Controles.Buscador2 _bscCliente;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblNombre")]
        private Brivitia.Controles.Label _lblNombre;
        [System.Runtime.CompilerServices.AccessedThroughProperty("dtpHoraHasta")]
        private Brivitia.Controles.DateTimePicker _dtpHoraHasta;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblHoraHasta")]
        private Brivitia.Controles.Label _lblHoraHasta;
        [System.Runtime.CompilerServices.AccessedThroughProperty("dtpHoraDesde")]
        private Brivitia.Controles.DateTimePicker _dtpHoraDesde;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblHoraDesde")]
        private Brivitia.Controles.Label _lblHoraDesde;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtObservacion")]
        private Brivitia.Controles.TextBox _txtObservacion;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblObservaciones")]
        private Brivitia.Controles.Label _lblObservaciones;
        [System.Runtime.CompilerServices.AccessedThroughProperty("chbEfectivo")]
        private Brivitia.Controles.CheckBox _chbEfectivo;
        [System.Runtime.CompilerServices.AccessedThroughProperty("cmbTipoTurno")]
        private Brivitia.Controles.ComboBox _cmbTipoTurno;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblTipoTurno")]
        private Brivitia.Controles.Label _lblTipoTurno;
        [System.Runtime.CompilerServices.AccessedThroughProperty("bscProducto2")]
        private Brivitia.Controles.Buscador2 _bscProducto2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("bscCodigoProducto2")]
        private Brivitia.Controles.Buscador2 _bscCodigoProducto2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("chbProducto")]
        private Brivitia.Controles.CheckBox _chbProducto;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtDescRecGralPorc")]
        private Brivitia.Controles.TextBox _txtDescRecGralPorc;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblDescRecGralPorc")]
        private Brivitia.Controles.Label _lblDescRecGralPorc;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblPrecio")]
        private Brivitia.Controles.Label _lblPrecio;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtPrecio")]
        private Brivitia.Controles.TextBox _txtPrecio;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtPrecioNeto")]
        private Brivitia.Controles.TextBox _txtPrecioNeto;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblPrecioNeto")]
        private Brivitia.Controles.Label _lblPrecioNeto;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblDescRecPorc2")]
        private Brivitia.Controles.Label _lblDescRecPorc2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblDescRecPorc1")]
        private Brivitia.Controles.Label _lblDescRecPorc1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtDescRecPorc1")]
        private Brivitia.Controles.TextBox _txtDescRecPorc1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtDescRecPorc2")]
        private Brivitia.Controles.TextBox _txtDescRecPorc2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtPrecioLista")]
        private Brivitia.Controles.TextBox _txtPrecioLista;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtSesion")]
        private Brivitia.Controles.TextBox _txtSesion;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblSesion")]
        private Brivitia.Controles.Label _lblSesion;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnEliminar")]
        private Brivitia.Controles.Button _btnEliminar;
        [System.Runtime.CompilerServices.AccessedThroughProperty("bscCodigoZona")]
        private Brivitia.Controles.Buscador2 _bscCodigoZona;
        [System.Runtime.CompilerServices.AccessedThroughProperty("bscZonas")]
        private Brivitia.Controles.Buscador2 _bscZonas;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
        private Brivitia.Controles.Label _Label1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
        private Brivitia.Controles.Label _Label2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("ugProductoZonas")]
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugProductoZonas;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtNroSesion")]
        private Brivitia.Controles.TextBox _txtNroSesion;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
        private Brivitia.Controles.Label _Label3;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnInsertar")]
        private Brivitia.Controles.Button _btnInsertar;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnlProductoZona")]
        private System.Windows.Forms.Panel _pnlProductoZona;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        private Brivitia.Controles.Label _Label4;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtFluencia")]
        private Brivitia.Controles.TextBox _txtFluencia;
        [System.Runtime.CompilerServices.AccessedThroughProperty("cmbEstadosTurnos")]
        private Brivitia.Controles.ComboBox _cmbEstadosTurnos;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label5")]
        private Brivitia.Controles.Label _Label5;
        [System.Runtime.CompilerServices.AccessedThroughProperty("ugEmbarcaciones")]
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugEmbarcaciones;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnlEmbarcaciones")]
        private System.Windows.Forms.Panel _pnlEmbarcaciones;
        [System.Runtime.CompilerServices.AccessedThroughProperty("cmbDestinos")]
        private Brivitia.Controles.ComboBox _cmbDestinos;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblDestino")]
        private Brivitia.Controles.Label _lblDestino;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtDestinoLibre")]
        private Brivitia.Controles.TextBox _txtDestinoLibre;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblFechaHoraLlegada")]
        private Brivitia.Controles.Label _lblFechaHoraLlegada;
        [System.Runtime.CompilerServices.AccessedThroughProperty("dtpFechaHoraLlegada")]
        private Brivitia.Controles.DateTimePicker _dtpFechaHoraLlegada;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtCantidadPasajeros")]
        private Brivitia.Controles.TextBox _txtCantidadPasajeros;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lblCantidadPasajeros")]
        private Brivitia.Controles.Label _lblCantidadPasajeros;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnlEmbarcacionesBotado")]
        private System.Windows.Forms.Panel _pnlEmbarcacionesBotado;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
        private System.Windows.Forms.Panel _Panel1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnlDatosTurno")]
        private System.Windows.Forms.Panel _pnlDatosTurno;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnlSolicitaVehiculo")]
        private System.Windows.Forms.Panel _pnlSolicitaVehiculo;
        [System.Runtime.CompilerServices.AccessedThroughProperty("bscCodigoVehiculo")]
        private Brivitia.Controles.Buscador2 _bscCodigoVehiculo;
        [System.Runtime.CompilerServices.AccessedThroughProperty("flpTurnos")]
        private System.Windows.Forms.FlowLayoutPanel _flpTurnos;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnlClienteTurno")]
        private System.Windows.Forms.Panel _pnlClienteTurno;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtModeloVehiculo")]
        private Brivitia.Controles.TextBox _txtModeloVehiculo;
        [System.Runtime.CompilerServices.AccessedThroughProperty("txtMarcaVehiculo")]
        private Brivitia.Controles.TextBox _txtMarcaVehiculo;
        [System.Runtime.CompilerServices.AccessedThroughProperty("Label6")]
        private Brivitia.Controles.Label _Label6;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LnkABMVehiculo")]
        private Brivitia.Controles.LinkLabel _LnkABMVehiculo;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnImprimir")]
        private System.Windows.Forms.Button _btnImprimir;
        [System.Runtime.CompilerServices.AccessedThroughProperty("lnkCliente")]
        private Brivitia.Controles.LinkLabel _lnkCliente;
        private Publicos _publicos;
        private Brivitia.Entidades.CategoriaFiscal _categoriaFiscalEmpresa;
        private bool _calculaDescuentoRecargo2;
        private bool _buscaVehiculos;
        private System.Data.DataTable _dtEmbarcaciones;
        private System.Collections.Generic.Dictionary<string, string> _tit;
        private Brivitia.Entidades.TurnoCalendario _Turno;
        private System.Collections.Generic.List<Brivitia.Entidades.TurnoCalendario> _Turnos;
        private StateForm _StateForm;
        private Brivitia.Entidades.Calendario _Calendario;
        private int _LapsoActual;

        public TurnosDetalle() : base()
        {
            InitializeComponent();
        }

        // Form in overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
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
