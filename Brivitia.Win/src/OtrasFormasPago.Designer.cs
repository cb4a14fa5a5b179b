#pragma warning disable 1591

namespace Brivitia.Win
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class OtrasFormasPago : global::System.Windows.Forms.Form
    {
        private global::System.ComponentModel.IContainer components;

        private global::Brivitia.Controles.Buscador _bscCuentaBancariaTransfBanc;
        private global::Brivitia.Controles.Label _lblCuentaBancaria;
        private global::Brivitia.Controles.Buscador _bscCodigoLocalidad;
        private global::Brivitia.Controles.Label _lblCodPostal;
        private global::Brivitia.Controles.Buscador _bscBancos;
        private global::Brivitia.Controles.Label _lblBanco;
        private global::System.Windows.Forms.GroupBox _grbCliente;
        private global::Brivitia.Controles.ComboBox _cmbVendedor;
        private global::Brivitia.Controles.Label _lblVendedor;
        private global::Brivitia.Controles.Label _lblObservacion;
        private global::Brivitia.Controles.TextBox _txtObservacion;
        private global::System.Windows.Forms.GroupBox _grpTotales;
        private global::Brivitia.Controles.TextBox _txtSaldoActual;
        private global::Brivitia.Controles.Label _lblSaldoActual;
        private global::Brivitia.Controles.TextBox _txtDiferencia;
        private global::Brivitia.Controles.Label _lblDiferencia;
        private global::Brivitia.Controles.TextBox _txtComprobantes;
        private global::Brivitia.Controles.Label _lblBruto;
        private global::Brivitia.Controles.TextBox _txtTotalEf;
        private global::Brivitia.Controles.Label _lblTotal;
        private global::Brivitia.Controles.Label _lblLineaTotales;
        private global::Brivitia.Controles.TextBox _txtCategoriaFiscal;
        private global::Brivitia.Controles.Label _lblLocalidad;
        private global::Brivitia.Controles.Label _lblCategoriaFiscal;
        private global::Brivitia.Controles.DateTimePicker _dtpFecha;
        private global::Brivitia.Controles.Label _lblFecha;
        private global::Brivitia.Controles.Buscador _bscCliente;
        private global::Brivitia.Controles.Label _lblNombre;
        private global::Brivitia.Controles.TextBox _txtLocalidad;
        private global::Brivitia.Controles.TextBox _txtDireccion;
        private global::Brivitia.Controles.Label _lblDireccion;
        private global::Brivitia.Controles.TextBox _txtTitularCheque;
        private global::Brivitia.Controles.Label _lblTitularCheque;
        private global::System.Windows.Forms.GroupBox _grbCheques;
        private global::Brivitia.Controles.Label _lblNroCheque;
        private global::Brivitia.Controles.Label _lblImporteCheque;
        private global::Brivitia.Controles.Button _btnInsertarCheque;
        private global::Brivitia.Controles.Button _btnEliminarCheque;
        private global::Brivitia.Controles.DateTimePicker _dtpFechaCobro;
        private global::Brivitia.Controles.Label _lblFechaCobro;
        private global::Brivitia.Controles.TextBox _txtNroCheque;
        private global::Brivitia.Controles.TextBox _txtImporteCheque;
        private global::Brivitia.Controles.DateTimePicker _dtpFechaEmision;
        private global::Brivitia.Controles.Label _lblFechaEmision;
        private global::Brivitia.Controles.Label _lblSucursal;
        private global::Brivitia.Controles.TextBox _txtSucursalBanco;
        private global::System.Windows.Forms.TabPage _tbpPagos;
        private global::Brivitia.Controles.Label _lblTarjetas;
        private global::Brivitia.Controles.TextBox _txtCuentaCorriente;
        private global::Brivitia.Controles.Label _lblEfectivo;
        private global::Brivitia.Controles.TextBox _txtEfectivo;
        private global::System.Windows.Forms.TabControl _tbcDetalle;
        private global::System.Windows.Forms.ImageList _imgIconos;
        private global::System.Windows.Forms.ToolStrip _tspFacturacion;
        private global::System.Windows.Forms.ToolStripButton _tsbSalir;
        private global::System.Windows.Forms.ToolStripButton _tsbVolver;
        private global::System.Windows.Forms.TabPage _tbArticulos;
        private global::Brivitia.Controles.Label _lblCantidad;
        private global::Brivitia.Controles.Label _lblMotivo;
        private global::Brivitia.Controles.TextBox _txtCantidad;
        private global::Brivitia.Controles.ComboBox _cmbMotivo;
        private global::Brivitia.Controles.Label _lblarticulo;
        private global::Brivitia.Controles.Label _lblProducto;
        private global::Brivitia.Controles.Buscador _bscCodigoCliente;
        private global::Brivitia.Controles.Label _lblCodigoCliente;
        private global::Brivitia.Controles.Button _btnEliminarNC;
        private global::Brivitia.Controles.Button _btnAgregarNC;
        private global::Brivitia.Controles.TextBox _txtTotalNC;
        private global::Brivitia.Controles.Label _lblTotalNC;
        private global::Brivitia.Controles.TextBox _txtTotalCtaCte;
        private global::Brivitia.Controles.Label _lblTotalCtaCte;
        private global::Brivitia.Controles.TextBox _txtTotalParcial;
        private global::Brivitia.Controles.Label _lblTotalParcial;
        private global::Brivitia.Controles.TextBox _txtTotalCheques;
        private global::Brivitia.Controles.Label _lblTotalCheques;
        private dtsRegistracionPagos _DtsRegistracionPagos;
        private global::System.Windows.Forms.BindingSource _DtsRegistracionPagosBindingSource;
        private global::Infragistics.Win.UltraWinGrid.UltraGrid _ugProductos;
        private global::Infragistics.Win.UltraWinGrid.UltraGrid _ugCheques;
        private global::System.Windows.Forms.BindingSource _ChequesBindingSource;
        private global::System.Windows.Forms.BindingSource _ProductosBindingSource;
        private global::Brivitia.Controles.TextBox _txtCuitCheque;
        private global::Brivitia.Controles.Label _Label2;
        private global::Brivitia.Controles.ComboBox _cmbTipoCheque;
        private global::Brivitia.Controles.Label _lblTipoCheque;
        private global::Brivitia.Controles.TextBox _txtNroOperacion;
        private global::System.Windows.Forms.Label _lblNroOperacion;

        private global::Brivitia.Entidades.dtsRegistracionPagos.PedidosRow _drPedido;
        private global::Brivitia.Entidades.Cliente _cliente;
        private global::Brivitia.Entidades.CategoriaFiscal _categoriaFiscalEmpresa;
        private Publicos _publicos;
        private Publicos _publicosBrivitia;

        [global::System.Diagnostics.DebuggerNonUserCode()]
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
