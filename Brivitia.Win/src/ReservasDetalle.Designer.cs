using System.Windows.Forms;
using Brivitia.Controles;
using Microsoft.VisualBasic.CompilerServices;
using Infragistics.Win;

namespace Brivitia.Win
{
    [DesignerGenerated()]
    public partial class ReservasDetalle : BaseDetalle
    {
        private System.ComponentModel.IContainer components;

        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        private Brivitia.Controles.TextBox _txtNumeroReserva;
        private Brivitia.Controles.DateTimePicker _dtpFechaReserva;
        private Brivitia.Controles.TextBox _txtDireccion;
        private Brivitia.Controles.ComboBox _cmbEstadoTurismo;
        private Brivitia.Controles.Label _lblNumeroReserva;
        private Brivitia.Controles.Label _lblFechaNovedad;
        private Brivitia.Controles.Label _lblDireccion;
        private Brivitia.Controles.Label _lblEstadoReserva;
        private System.Windows.Forms.Panel _pnlComentarios;
        private Brivitia.Controles.ComboBox _cmbTipoReserva;
        private System.Windows.Forms.Button _btnBanderaColor;
        private System.Windows.Forms.OpenFileDialog _DialogoAbrirArchivo;
        private System.Windows.Forms.Panel _Panel1;
        private System.Windows.Forms.LinkLabel _lnlEnviarMail;
        private Brivitia.Controles.Label _lblNumeroAutomatico;
        private Brivitia.Controles.CheckBox _chbNumeroAutomatico;
        private Brivitia.Controles.TextBox _txtCapacidadMax;
        private Brivitia.Controles.TextBox _txtLetra;
        private Brivitia.Controles.TextBox _txtCentroEmisor;
        private Brivitia.Controles.Label _lblEstablecimiento;
        private Brivitia.Controles.Label _lblAño;
        private Brivitia.Controles.Label _lblTurno;
        private Brivitia.Controles.Label _lblDivision;
        private Brivitia.Controles.TextBox _txtDivision;
        private Brivitia.Controles.Label _lblLocalidad;
        private Brivitia.Controles.TextBox _txtLocalidad;
        private Brivitia.Controles.Label _lblEmail;
        private Brivitia.Controles.TextBox _txtEmail;
        private Brivitia.Controles.Label _lblResponsable;
        private Brivitia.Controles.Buscador _bscResponsable;
        private Brivitia.Controles.Label _lblTelefono;
        private Brivitia.Controles.TextBox _txtTelefono;
        private Brivitia.Controles.Label _lblCargo;
        private Brivitia.Controles.Label _lblEmailResp;
        private Brivitia.Controles.TextBox _txtEmailResponsable;
        private System.Windows.Forms.GroupBox _GroupBox1;
        private System.Windows.Forms.GroupBox _GroupBox2;
        private Brivitia.Controles.TextBox _txtMes;
        private Brivitia.Controles.Label _lblMes;
        private Brivitia.Controles.Label _lblPrograma;
        private Brivitia.Controles.Buscador2 _bscProducto2;
        private Brivitia.Controles.Label _lblDia;
        private Brivitia.Controles.Buscador2 _bscCodigoProducto2;
        private Brivitia.Controles.TextBox _TxtQuincena;
        private Brivitia.Controles.Label _lblQuincena;
        private Brivitia.Controles.ComboBox _cmbFormaPago;
        private Brivitia.Controles.Label _lblFormaPago;
        private Brivitia.Controles.Label _Label21;
        private Brivitia.Controles.TextBox _txtEnBaseAlumnos;
        private Brivitia.Controles.Label _lblEnBase;
        private Brivitia.Controles.TextBox _txtCosto;
        private Brivitia.Controles.Label _lblCosto;
        private Brivitia.Controles.TextBox _txtCantidadAlumnos;
        private Brivitia.Controles.Label _lblCantAlumnos;
        private Brivitia.Controles.TextBox _txtLugarSalida;
        private Brivitia.Controles.Label _lblCapMax;
        private Brivitia.Controles.Label _lblTransporte;
        private Brivitia.Controles.ComboBox _cmbTipoVehiculo;
        private Brivitia.Controles.Label _lblLugarSalida;
        private System.Windows.Forms.TabControl _tbcVisitas;
        private System.Windows.Forms.TabPage _tbpVisitas;
        private System.Windows.Forms.TabPage _tbpGastronomia;
        private Brivitia.Controles.TextBox _txtLiberados;
        private Brivitia.Controles.Label _lblLiberados;
        private Brivitia.Controles.CheckBox _chbCDDigital;
        private Brivitia.Controles.CheckBox _chbSeguimiento;
        private Brivitia.Controles.Buscador _bscCodigoResponsable;
        private Brivitia.Controles.LinkLabel _llbCliente;
        private Brivitia.Controles.ComboBox _cmbTurno;
        private Brivitia.Controles.ComboBox _cmbCargo;
        private Brivitia.Controles.Button _btnPreferenciasComponentes;
        private Brivitia.Controles.Button _btnPreferenciasProductos;
        private Infragistics.Win.UltraWinGrid.UltraGrid _dgvProductos;
        private Brivitia.Controles.Button _btnEliminarComponente;
        private Brivitia.Controles.Button _btnAgregarComponente;
        private Brivitia.Controles.Button _btnPreferenciasDetGast;
        private Brivitia.Controles.Button _btnPreferenciasGast;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugvProductosGastronomicos;
        private Brivitia.Controles.Button _btnEliminarGastronomico;
        private Brivitia.Controles.Button _btnAgregarGastronomico;
        private Brivitia.Controles.ComboBox _cmbCurso;
        private System.Windows.Forms.TabPage _tbpPasajeros;
        private Brivitia.Controles.Buscador _Buscador2;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugPasajeros;
        private Brivitia.Controles.Label _Label4;
        private Brivitia.Controles.TextBox _txtLiberadosPasajeros;
        private Brivitia.Controles.Label _Label3;
        private Brivitia.Controles.CheckBox _chbLiberadoPasajero;
        private Brivitia.Controles.TextBox _txtCostoPasajeros;
        private Brivitia.Controles.Button _btnInsertarPasajeros;
        private Brivitia.Controles.Button _btnEliminarPasajero;
        private Brivitia.Controles.LinkLabel _llbPasajero;
        private Brivitia.Controles.LinkLabel _lblRespPasajero;
        private System.Windows.Forms.StatusStrip _StatusStripPasajeros;
        private System.Windows.Forms.ToolStripStatusLabel _ToolStripStatusLabel1;
        private System.Windows.Forms.ToolStripProgressBar _ToolStripProgressBar1;
        private System.Windows.Forms.ToolStripStatusLabel _tssPasajeros;
        private Brivitia.Controles.TextBox _txtDia;
        private Infragistics.Win.UltraWinGrid.UltraGrid _dgvComponentes1;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugdDetalleGastronomico1;
        private Brivitia.Controles.Buscador2 _bscCodPasajero;
        private Brivitia.Controles.Buscador2 _bscPasajero;
        private Brivitia.Controles.Buscador2 _bscCodRespPasajero;
        private Brivitia.Controles.Buscador2 _bscRespPasajero;
        private Brivitia.Controles.Buscador2 _bscCodigoCliente;
        private Brivitia.Controles.Buscador2 _bscCliente;
        private Brivitia.Controles.DateTimePicker _dtpFechaViaje;
        private Brivitia.Controles.CheckBox _chbFechaViaje;
        private System.Windows.Forms.TabPage _tbpObservaciones;
        private Brivitia.Controles.Label _Label2;
        private Brivitia.Controles.Label _Label1;
        private Brivitia.Controles.TextBox _txtObservacionesInternas;
        private Brivitia.Controles.TextBox _txtObservacionVendedor;
        private System.Windows.Forms.TabPage _tbpErroresSincronizacion;
        private Brivitia.Controles.TextBox _txtErroresSincronizacion;
        private Brivitia.Controles.Label _Label5;
        private Brivitia.Controles.Button _btnSeleccionMultiple;
        private Brivitia.Controles.TextBox _txtIdUsuarioAlta;
        private Brivitia.Controles.Label _lblSemaforoCapacidadTransporte;
        private Brivitia.Controles.ComboBox _cmbTipoViaje;
        private Brivitia.Controles.Label _lblTipoViaje;
        private System.Windows.Forms.TabPage _tbpFacturacion;
        private System.Windows.Forms.TableLayoutPanel _TableLayoutPanel2;
        private System.Windows.Forms.Panel _Panel2;
        private Brivitia.Controles.Button _btnInsertarFacturacion;
        private Brivitia.Controles.Button _btnEliminarFacturacion;
        private System.Windows.Forms.Panel _Panel3;
        private Brivitia.Controles.Buscador2 _bscNombreProductoFacturacion2;
        private Brivitia.Controles.Label _lblCantidad;
        private System.Windows.Forms.LinkLabel _lnkProducto;
        private Brivitia.Controles.Label _lblPrecio;
        private Brivitia.Controles.TextBox _txtCantidadFacturacion;
        private Brivitia.Controles.TextBox _txtPrecioFacturacion;
        private Brivitia.Controles.Label _lblCodProducto;
        private Brivitia.Controles.Button _btnLimpiarProductoFacturacion;
        private Brivitia.Controles.Buscador2 _bscCodigoProductoFacturacion2;
        private Brivitia.Controles.ComboBox _cmbPorcentajeIvaFacturacion;
        private Brivitia.Controles.Label _lblAlicutotaIVA;
        private Brivitia.Controles.Label _llbTotalProducto;
        private Brivitia.Controles.TextBox _txtTotalProductoFacturacion;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugProductosFacturacion;

        private Publicos _publicos;
        private bool _OnLoad;
        private Brivitia.Entidades.Venta _comprobante;
        private int _EstadoOriginal;
        private System.Data.DataTable _Productos;
        private System.Collections.Generic.List<Brivitia.Entidades.ReservaTurismoProducto> _VisitasLugares;
        private System.Collections.Generic.List<Brivitia.Entidades.ReservaTurismoProducto> _Gastronomia;
        private bool _ConfiguracionImpresoras;
        private bool _estaCargando;
    }
}
