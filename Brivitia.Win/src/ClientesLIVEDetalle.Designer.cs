namespace Brivitia.Win
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ClientesLIVEDetalle : BaseDetalle
    {

        #region Códido generado por la migración

        private global::System.ComponentModel.IContainer components;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtNroDoc")]
        private global::Brivitia.Controles.TextBox _txtNroDoc;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblID")]
        private global::Brivitia.Controles.Label _lblID;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblNombre")]
        private global::Brivitia.Controles.Label _lblNombre;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtNombre")]
        private global::Brivitia.Controles.TextBox _txtNombre;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtDireccionAdicional")]
        private global::Brivitia.Controles.TextBox _txtDireccionAdicional;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbTipoDoc")]
        private global::Brivitia.Controles.ComboBox _cmbTipoDoc;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblTipoDocCliente")]
        private global::Brivitia.Controles.Label _lblTipoDocCliente;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblFechaAlta")]
        private global::Brivitia.Controles.Label _lblFechaAlta;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpFechaAlta")]
        private global::Brivitia.Controles.DateTimePicker _dtpFechaAlta;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("grbUbicacion")]
        private global::System.Windows.Forms.GroupBox _grbUbicacion;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("grbDatosPersonales")]
        private global::System.Windows.Forms.GroupBox _grbDatosPersonales;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("grbTrabajo")]
        private global::System.Windows.Forms.GroupBox _grbTrabajo;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblTelefonos")]
        private global::Brivitia.Controles.Label _lblTelefonos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtCorreoElectronico")]
        private global::Brivitia.Controles.TextBox _txtCorreoElectronico;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblCorreoElectronico")]
        private global::Brivitia.Controles.Label _lblCorreoElectronico;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtCelular")]
        private global::Brivitia.Controles.TextBox _txtCelular;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblCelular")]
        private global::Brivitia.Controles.Label _lblCelular;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbTipoCliente")]
        private global::Brivitia.Controles.ComboBox _cmbTipoCliente;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblTipoDeCliente")]
        private global::Brivitia.Controles.Label _lblTipoDeCliente;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbCategoriaFiscal")]
        private global::Brivitia.Controles.ComboBox _cmbCategoriaFiscal;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblCategoriaFiscal")]
        private global::Brivitia.Controles.Label _lblCategoriaFiscal;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbcCliente")]
        private global::System.Windows.Forms.TabControl _tbcCliente;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbpDatosPersonales")]
        private global::System.Windows.Forms.TabPage _tbpDatosPersonales;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbpUbicacion")]
        private global::System.Windows.Forms.TabPage _tbpUbicacion;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbpVisitas")]
        private global::System.Windows.Forms.TabPage _tbpVisitas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbpCondicDeVenta")]
        private global::System.Windows.Forms.TabPage _tbpCondicDeVenta;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbVerEnConsultas")]
        private global::Brivitia.Controles.CheckBox _chbVerEnConsultas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtNombreDeFantasia")]
        private global::Brivitia.Controles.TextBox _txtNombreDeFantasia;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblNombreDeFantasia")]
        private global::Brivitia.Controles.Label _lblNombreDeFantasia;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtContacto")]
        private global::Brivitia.Controles.TextBox _txtContacto;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblContacto")]
        private global::Brivitia.Controles.Label _lblContacto;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbCategoria")]
        private global::Brivitia.Controles.ComboBox _cmbCategoria;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblCategoria")]
        private global::Brivitia.Controles.Label _lblCategoria;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtAltura")]
        private global::Brivitia.Controles.TextBox _txtAltura;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblAltura")]
        private global::Brivitia.Controles.Label _lblAltura;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtTelefonos")]
        private global::Brivitia.Controles.TextBox _txtTelefonos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtPaginaWeb")]
        private global::Brivitia.Controles.TextBox _txtPaginaWeb;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblPaginaWeb")]
        private global::Brivitia.Controles.Label _lblPaginaWeb;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtAltura2")]
        private global::Brivitia.Controles.TextBox _txtAltura2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblAltura2")]
        private global::Brivitia.Controles.Label _lblAltura2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtDireccionAdicional2")]
        private global::Brivitia.Controles.TextBox _txtDireccionAdicional2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtObservaciones")]
        private global::Brivitia.Controles.TextBox _txtObservaciones;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblObservaciones")]
        private global::Brivitia.Controles.Label _lblObservaciones;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpFechaBaja")]
        private global::Brivitia.Controles.DateTimePicker _dtpFechaBaja;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblFechaBaja")]
        private global::Brivitia.Controles.Label _lblFechaBaja;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lnkCalle")]
        private global::Brivitia.Controles.LinkLabel _lnkCalle;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lnkCalle2")]
        private global::Brivitia.Controles.LinkLabel _lnkCalle2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lnkCopiarDireccion")]
        private global::Brivitia.Controles.LinkLabel _lnkCopiarDireccion;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtFax")]
        private global::Brivitia.Controles.TextBox _txtFax;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblFax2")]
        private global::Brivitia.Controles.Label _lblFax2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtTelefonosParticulares")]
        private global::Brivitia.Controles.TextBox _txtTelefonosParticulares;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblTelefono2")]
        private global::Brivitia.Controles.Label _lblTelefono2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("grbClave")]
        private global::System.Windows.Forms.GroupBox _grbClave;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("grbCondicionesVenta")]
        private global::System.Windows.Forms.GroupBox _grbCondicionesVenta;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbListaDePrecios")]
        private global::Brivitia.Controles.ComboBox _cmbListaDePrecios;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblListaDePrecios")]
        private global::Brivitia.Controles.Label _lblListaDePrecios;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbFormaPago")]
        private global::Brivitia.Controles.ComboBox _cmbFormaPago;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblFormaPago")]
        private global::Brivitia.Controles.Label _lblFormaPago;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtLimiteDeCredito")]
        private global::Brivitia.Controles.TextBox _txtLimiteDeCredito;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblLimiteDeCredito")]
        private global::Brivitia.Controles.Label _lblLimiteDeCredito;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("grbDescuentos")]
        private global::System.Windows.Forms.GroupBox _grbDescuentos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("grbHorarios")]
        private global::System.Windows.Forms.GroupBox _grbHorarios;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtDescuentoRecargoPorc")]
        private global::Brivitia.Controles.TextBox _txtDescuentoRecargoPorc;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblDescuentoRecargoPorc")]
        private global::Brivitia.Controles.Label _lblDescuentoRecargoPorc;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbEstado")]
        private global::Brivitia.Controles.ComboBox _cmbEstado;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblEstadoCliente")]
        private global::Brivitia.Controles.Label _lblEstadoCliente;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpFechaSUS")]
        private global::Brivitia.Controles.DateTimePicker _dtpFechaSUS;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblFechaSUS")]
        private global::Brivitia.Controles.Label _lblFechaSUS;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("grbClienteCtaCte")]
        private global::System.Windows.Forms.GroupBox _grbClienteCtaCte;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblNombreClienteCtaCte")]
        private global::Brivitia.Controles.Label _lblNombreClienteCtaCte;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscNombreClienteCtaCte")]
        private global::Brivitia.Controles.Buscador _bscNombreClienteCtaCte;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox2")]
        private global::System.Windows.Forms.GroupBox _GroupBox2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox1")]
        private global::System.Windows.Forms.GroupBox _GroupBox1;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label5")]
        private global::Brivitia.Controles.Label _Label5;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label6")]
        private global::Brivitia.Controles.Label _Label6;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblHoraLaVHasta")]
        private global::Brivitia.Controles.Label _lblHoraLaVHasta;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblHoraLaVDesde")]
        private global::Brivitia.Controles.Label _lblHoraLaVDesde;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbcDescuentos")]
        private global::System.Windows.Forms.TabControl _tbcDescuentos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbpMarcas")]
        private global::System.Windows.Forms.TabPage _tbpMarcas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbpRubros")]
        private global::System.Windows.Forms.TabPage _tbpRubros;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dgvDescuentosMarcas")]
        private global::Brivitia.Controles.DataGridView _dgvDescuentosMarcas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbpProductos")]
        private global::System.Windows.Forms.TabPage _tbpProductos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtDescuentoProducto")]
        private global::Brivitia.Controles.TextBox _txtDescuentoProducto;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label12")]
        private global::Brivitia.Controles.Label _Label12;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnEliminarMarca")]
        private global::Brivitia.Controles.Button _btnEliminarMarca;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbMarcas")]
        private global::Brivitia.Controles.ComboBox _cmbMarcas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnInsertarMarca")]
        private global::Brivitia.Controles.Button _btnInsertarMarca;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbRubros")]
        private global::Brivitia.Controles.ComboBox _cmbRubros;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtHistorial")]
        private global::Brivitia.Controles.TextBox _txtHistorial;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblHistorial")]
        private global::Brivitia.Controles.Label _lblHistorial;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("grbVisitas")]
        private global::System.Windows.Forms.GroupBox _grbVisitas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dgvVisitas")]
        private global::Brivitia.Controles.DataGridView _dgvVisitas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbHorarioCorridoSab")]
        private global::Brivitia.Controles.CheckBox _chbHorarioCorridoSab;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbHorarioCorridoLaV")]
        private global::Brivitia.Controles.CheckBox _chbHorarioCorridoLaV;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lnkCopiarNombreCliente")]
        private global::System.Windows.Forms.LinkLabel _lnkCopiarNombreCliente;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscCalles")]
        private global::Brivitia.Controles.Buscador _bscCalles;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscCalles2")]
        private global::Brivitia.Controles.Buscador _bscCalles2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chkClienteCtaCte")]
        private global::System.Windows.Forms.CheckBox _chkClienteCtaCte;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscCodigoProducto")]
        private global::Brivitia.Controles.Buscador2 _bscCodigoProducto;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscProducto")]
        private global::Brivitia.Controles.Buscador2 _bscProducto;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnRefrescarMarcas")]
        private global::System.Windows.Forms.Button _btnRefrescarMarcas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dgvDescuentosProductos")]
        private global::Brivitia.Controles.DataGridView _dgvDescuentosProductos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dgvDescuentosRubros")]
        private global::Brivitia.Controles.DataGridView _dgvDescuentosRubros;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
        private global::Brivitia.Controles.Label _Label2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtDescuentoMarcas")]
        private global::Brivitia.Controles.TextBox _txtDescuentoMarcas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
        private global::Brivitia.Controles.Label _Label1;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtDescuentoRubro")]
        private global::Brivitia.Controles.TextBox _txtDescuentoRubro;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnRefrescarRubros")]
        private global::System.Windows.Forms.Button _btnRefrescarRubros;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnEliminarRubros")]
        private global::Brivitia.Controles.Button _btnEliminarRubros;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnInsertarRubros")]
        private global::Brivitia.Controles.Button _btnInsertarRubros;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnRefrescarProductos")]
        private global::System.Windows.Forms.Button _btnRefrescarProductos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnEliminarProductos")]
        private global::Brivitia.Controles.Button _btnEliminarProductos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnInsertarProductos")]
        private global::Brivitia.Controles.Button _btnInsertarProductos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
        private global::Brivitia.Controles.Label _Label3;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtCantidadVisitas")]
        private global::Brivitia.Controles.TextBox _txtCantidadVisitas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtCUIT")]
        private global::Brivitia.Controles.TextBox _txtCUIT;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblCUIT")]
        private global::Brivitia.Controles.Label _lblCUIT;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbActivo")]
        private global::Brivitia.Controles.CheckBox _chbActivo;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbTiposComprobantes")]
        private global::Brivitia.Controles.ComboBox _cmbTiposComprobantes;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblTiposComprobantes")]
        private global::Brivitia.Controles.Label _lblTiposComprobantes;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtCodigoCliente")]
        private global::Brivitia.Controles.TextBox _txtCodigoCliente;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblCodigoCliente")]
        private global::Brivitia.Controles.Label _lblCodigoCliente;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        private global::Brivitia.Controles.Label _Label4;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscCodigoClienteCtaCte")]
        private global::Brivitia.Controles.Buscador _bscCodigoClienteCtaCte;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbTipoDocCliente")]
        private global::System.Windows.Forms.CheckBox _chbTipoDocCliente;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbpImpuestos")]
        private global::System.Windows.Forms.TabPage _tbpImpuestos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gpbTiposDeExension")]
        private global::System.Windows.Forms.GroupBox _gpbTiposDeExension;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbTiposDeExension")]
        private global::Brivitia.Controles.ComboBox _cmbTiposDeExension;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblTipoDeExension")]
        private global::Brivitia.Controles.Label _lblTipoDeExension;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox3")]
        private global::Brivitia.Controles.TextBox _TextBox3;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblExensionNumeroCertificadoPropio")]
        private global::Brivitia.Controles.Label _lblExensionNumeroCertificadoPropio;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtExencionNumeroCertificado")]
        private global::Brivitia.Controles.TextBox _txtExencionNumeroCertificado;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblExencionNumeroCertificado")]
        private global::Brivitia.Controles.Label _lblExencionNumeroCertificado;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblExensionAnio")]
        private global::Brivitia.Controles.Label _lblExensionAnio;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtExensionAnio")]
        private global::Brivitia.Controles.TextBox _txtExensionAnio;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("gpbActividades")]
        private global::System.Windows.Forms.GroupBox _gpbActividades;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnRefresh")]
        private global::Brivitia.Controles.Button _btnRefresh;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscActividades")]
        private global::Brivitia.Controles.Buscador _bscActividades;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblProvincia")]
        private global::Brivitia.Controles.Label _lblProvincia;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dgvDetalle")]
        private global::Brivitia.Controles.DataGridView _dgvDetalle;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("DataGridViewTextBoxColumn1")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _DataGridViewTextBoxColumn1;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("IdProvincia")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _IdProvincia;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("NombreProvincia")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _NombreProvincia;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("IdActividad")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _IdActividad;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("NombreActividad")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _NombreActividad;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Porcentaje")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _Porcentaje;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbProvincia")]
        private global::Brivitia.Controles.ComboBox _cmbProvincia;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnInsertar")]
        private global::Brivitia.Controles.Button _btnInsertar;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtPorcentaje")]
        private global::Brivitia.Controles.TextBox _txtPorcentaje;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblDescuentoRecargoPorc1")]
        private global::Brivitia.Controles.Label _lblDescuentoRecargoPorc1;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("btnEliminar")]
        private global::Brivitia.Controles.Button _btnEliminar;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblActividad")]
        private global::Brivitia.Controles.Label _lblActividad;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("rbtConvMultilateral")]
        private global::Brivitia.Controles.RadioButton _rbtConvMultilateral;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("rbtLocal")]
        private global::Brivitia.Controles.RadioButton _rbtLocal;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbInscriptoIB")]
        private global::Brivitia.Controles.CheckBox _chbInscriptoIB;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtIngresosBrutos")]
        private global::Brivitia.Controles.TextBox _txtIngresosBrutos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblIngresosBrutos")]
        private global::Brivitia.Controles.Label _lblIngresosBrutos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("IdCliente")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _IdCliente;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("IdMarca")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _IdMarca;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Marca")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _Marca;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Descuento")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _Descuento;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("DescuentoRecargoPorc2")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _DescuentoRecargoPorc2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("IdClienteR")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _IdClienteR;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("IdRubro")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _IdRubro;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Rubros")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _Rubros;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("DescuentoRecargoPorc1Rub")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _DescuentoRecargoPorc1Rub;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("DescuentoRecargoPorc2Rub")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _DescuentoRecargoPorc2Rub;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblObservacionWeb")]
        private global::Brivitia.Controles.Label _lblObservacionWeb;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtObservacionWeb")]
        private global::Brivitia.Controles.TextBox _txtObservacionWeb;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtLimiteDiasVtoFactura")]
        private global::Brivitia.Controles.TextBox _txtLimiteDiasVtoFactura;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblLimiteDiasVtoFactura")]
        private global::Brivitia.Controles.Label _lblLimiteDiasVtoFactura;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblZonaGeografica")]
        private global::Brivitia.Controles.Label _lblZonaGeografica;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbZonaGeografica")]
        private global::Brivitia.Controles.ComboBox _cmbZonaGeografica;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtCorreoAdministrativo")]
        private global::Brivitia.Controles.TextBox _txtCorreoAdministrativo;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblCorreoAdministrativo")]
        private global::Brivitia.Controles.Label _lblCorreoAdministrativo;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbCajas")]
        private global::Brivitia.Controles.ComboBox _cmbCajas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbCaja")]
        private global::Brivitia.Controles.CheckBox _chbCaja;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("grbVendedores")]
        private global::System.Windows.Forms.GroupBox _grbVendedores;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbHabilitarVisita")]
        private global::Brivitia.Controles.CheckBox _chbHabilitarVisita;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbTransportistas")]
        private global::Brivitia.Controles.ComboBox _cmbTransportistas;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblTransportista")]
        private global::Brivitia.Controles.Label _lblTransportista;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbVendedor")]
        private global::Brivitia.Controles.ComboBox _cmbVendedor;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblVendedor")]
        private global::Brivitia.Controles.Label _lblVendedor;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbDadoAltaPor")]
        private global::Brivitia.Controles.ComboBox _cmbDadoAltaPor;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblDadoAltaPor")]
        private global::Brivitia.Controles.Label _lblDadoAltaPor;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("ChbRepartoIndep")]
        private global::Brivitia.Controles.CheckBox _ChbRepartoIndep;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtNivelAutorizacion")]
        private global::Brivitia.Controles.TextBox _txtNivelAutorizacion;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblNivelAutorizacion")]
        private global::Brivitia.Controles.Label _lblNivelAutorizacion;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbEsClienteGenerico")]
        private global::Brivitia.Controles.CheckBox _chbEsClienteGenerico;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscCodigoCalles2")]
        private global::Brivitia.Controles.Buscador _bscCodigoCalles2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("tbpSiMovil")]
        private global::System.Windows.Forms.TabPage _tbpSiMovil;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblSiMovilClave")]
        private global::Brivitia.Controles.Label _lblSiMovilClave;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtSiMovilIdUsuario")]
        private global::Brivitia.Controles.TextBox _txtSiMovilIdUsuario;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblSiMovilIdUsuario")]
        private global::Brivitia.Controles.Label _lblSiMovilIdUsuario;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("CmbAlicuota2deProducto")]
        private global::Brivitia.Controles.ComboBox _CmbAlicuota2deProducto;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblUtilizaAlicuota2deProducto")]
        private global::Brivitia.Controles.Label _lblUtilizaAlicuota2deProducto;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblHastaCertificado")]
        private global::Brivitia.Controles.Label _lblHastaCertificado;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblDesdeCertificado")]
        private global::Brivitia.Controles.Label _lblDesdeCertificado;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbCertificadoMiPyme")]
        private global::Brivitia.Controles.CheckBox _chbCertificadoMiPyme;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpFechaHastaCertificado")]
        private global::Brivitia.Controles.DateTimePicker _dtpFechaHastaCertificado;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpFechaDesdeCertificado")]
        private global::Brivitia.Controles.DateTimePicker _dtpFechaDesdeCertificado;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtSiMovilClave")]
        private global::Brivitia.Controles.TextBox _txtSiMovilClave;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("IdClienteP")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _IdClienteP;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("IdProducto")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _IdProducto;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Productos")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _Productos;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("DescuentosProd")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _DescuentosProd;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("DescuentoRecargoProdPorc2")]
        private global::System.Windows.Forms.DataGridViewTextBoxColumn _DescuentoRecargoProdPorc2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblProvinciaLocalidad")]
        private global::Brivitia.Controles.Label _lblProvinciaLocalidad;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lnkLocalidad")]
        private global::Brivitia.Controles.LinkLabel _lnkLocalidad;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscCodigoLocalidad")]
        private global::Brivitia.Controles.Buscador _bscCodigoLocalidad;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscNombreLocalidad")]
        private global::Brivitia.Controles.Buscador _bscNombreLocalidad;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtProvinciaLocalidad")]
        private global::Brivitia.Controles.TextBox _txtProvinciaLocalidad;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblDireccionCompleta")]
        private global::Brivitia.Controles.Label _lblDireccionCompleta;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtDireccionCompleta")]
        private global::Brivitia.Controles.TextBox _txtDireccionCompleta;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscCodigoCalles")]
        private global::Brivitia.Controles.Buscador _bscCodigoCalles;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lnkLocalidad2")]
        private global::Brivitia.Controles.LinkLabel _lnkLocalidad2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscCodigoLocalidad2")]
        private global::Brivitia.Controles.Buscador _bscCodigoLocalidad2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("bscNombreLocalidad2")]
        private global::Brivitia.Controles.Buscador _bscNombreLocalidad2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbPublicarEnWeb")]
        private global::Brivitia.Controles.CheckBox _chbPublicarEnWeb;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblNumeroAutomatico")]
        private global::System.Windows.Forms.Label _lblNumeroAutomatico;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbNumeroAutomatico")]
        private global::Brivitia.Controles.CheckBox _chbNumeroAutomatico;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpHoraHasta")]
        private global::Brivitia.Controles.DateTimePicker _dtpHoraHasta;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpHoraDesde")]
        private global::Brivitia.Controles.DateTimePicker _dtpHoraDesde;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpHoraSabHasta2")]
        private global::Brivitia.Controles.DateTimePicker _dtpHoraSabHasta2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpHoraSabDesde2")]
        private global::Brivitia.Controles.DateTimePicker _dtpHoraSabDesde2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpHoraSabHasta")]
        private global::Brivitia.Controles.DateTimePicker _dtpHoraSabHasta;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label7")]
        private global::Brivitia.Controles.Label _Label7;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpHoraSabDesde")]
        private global::Brivitia.Controles.DateTimePicker _dtpHoraSabDesde;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label8")]
        private global::Brivitia.Controles.Label _Label8;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label9")]
        private global::Brivitia.Controles.Label _Label9;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label10")]
        private global::Brivitia.Controles.Label _Label10;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpHoraHasta2")]
        private global::Brivitia.Controles.DateTimePicker _dtpHoraHasta2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("dtpHoraDesde2")]
        private global::Brivitia.Controles.DateTimePicker _dtpHoraDesde2;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("txtHorarioClienteCompleto")]
        private global::Brivitia.Controles.TextBox _txtHorarioClienteCompleto;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label11")]
        private global::Brivitia.Controles.Label _Label11;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("chbEsExentoPercIVARes53292023")]
        private global::Brivitia.Controles.CheckBox _chbEsExentoPercIVARes53292023;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("cmbEstadosCiviles")]
        private global::Brivitia.Controles.ComboBox _cmbEstadosCiviles;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("lblEstadoCivil")]
        private global::Brivitia.Controles.Label _lblEstadoCivil;
        #endregion

        private global::Brivitia.Entidades.Cliente.ModoClienteProspecto _ModoClienteProspecto;
        private Publicos _publico;
        private Publicos _publicos;
        private bool _cargandoPantalla;
        private global::System.Data.DataTable _actividades;
        private string _idProvinciaCliente;
        private string _idProvinciaSucursal;
        private bool _soloProvinciasClienteEmpresa;
        private bool _ExistFactBlanco;
        private bool _DireccionCorregida;
        private string _codigoActualCliente;
        private string _cuitActualCliente;
        private global::System.Data.DataTable _descuentosMarcas;
        private global::System.Data.DataTable _descuentosRubros;
        private global::System.Data.DataTable _descuentosProducto;

    }
}
