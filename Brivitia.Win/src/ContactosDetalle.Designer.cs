namespace Brivitia.Win
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ContactosDetalle : BaseDetalle
    {
        private System.ComponentModel.IContainer components;
        private Brivitia.Controles.Label _lblNombre;
        private Brivitia.Controles.TextBox _txtNombre;
        private System.Windows.Forms.GroupBox _grbCliente;
        private Brivitia.Controles.CheckBox _chbActivo;
        private System.Windows.Forms.OpenFileDialog _ofdArchivos;
        private Brivitia.Controles.TextBox _txtCodigoContacto;
        private Brivitia.Controles.Label _lblCodigoCliente;
        private System.Windows.Forms.ToolTip _tlpInfo;
        private System.Windows.Forms.TabPage _tbpFoto;
        private System.Windows.Forms.PictureBox _pcbFoto;
        private Brivitia.Controles.Button _btnLimpiarImagen;
        private Brivitia.Controles.Button _btnBuscarImagen;
        private System.Windows.Forms.TabPage _tbpOtros;
        private System.Windows.Forms.GroupBox _grbOtros;
        private Brivitia.Controles.TextBox _txtObservacion;
        private Brivitia.Controles.Label _lblObservacion;
        private System.Windows.Forms.TabPage _tbpMapa;
        private System.Windows.Forms.GroupBox _grbUbicacion;
        private Brivitia.Controles.Label _lblGeoLocalizacionLat;
        private Brivitia.Controles.Label _lblGeoLocalizacionLng;
        private Brivitia.Controles.TextBox _txtGeoLocalizacionLat;
        private Brivitia.Controles.TextBox _txtGeoLocalizacionLng;
        private System.Windows.Forms.Panel _Panel1;
        private GMap.NET.WindowsForms.GMapControl _gmcMapa;
        private System.Windows.Forms.TrackBar _tcbZoom;
        private System.Windows.Forms.ComboBox _cmbTipoMapa;
        private System.Windows.Forms.Button _btnGeolocalizar;
        private System.Windows.Forms.TabPage _tbpDirecciones;
        private System.Windows.Forms.GroupBox _GroupBox1;
        private Brivitia.Controles.ComboBox _cmbTiposDirecciones;
        private Brivitia.Controles.Label _lblZonaGeografica;
        private Brivitia.Controles.Label _Label6;
        private Brivitia.Controles.Label _Label1;
        private Brivitia.Controles.LinkLabel _lnkLocalidadDir;
        private Brivitia.Controles.Buscador _bscCodigoLocalidadDir;
        private Brivitia.Controles.Buscador _bscNombreLocalidadDir;
        private Brivitia.Controles.TextBox _txtProvinciaLocalidadDir;
        private Brivitia.Controles.TextBox _txtDirecciones;
        private Brivitia.Controles.Label _Label2;
        private Brivitia.Controles.Button _btnRefreshDir;
        private Brivitia.Controles.DataGridView _dgvDirecciones;
        private Brivitia.Controles.Button _btnInsertarDir;
        private Brivitia.Controles.Button _btnEliminarDir;
        private System.Windows.Forms.TabPage _tbpDatos;
        private System.Windows.Forms.GroupBox _grbDatosPersonales;
        private Brivitia.Controles.Label _lblProvinciaLocalidad;
        private Brivitia.Controles.LinkLabel _lnkLocalidad;
        private Brivitia.Controles.Buscador _bscCodigoLocalidad;
        private Brivitia.Controles.Buscador _bscNombreLocalidad;
        private Brivitia.Controles.ComboBox _cmbZonaGeografica;
        private Brivitia.Controles.TextBox _txtProvinciaLocalidad;
        private Brivitia.Controles.TextBox _txtDireccion;
        private Brivitia.Controles.Label _lblDireccion;
        private Brivitia.Controles.ComboBox _cmbTipoDoc;
        private Brivitia.Controles.Label _lblTipoDocumento;
        private Brivitia.Controles.Label _lblID;
        private Brivitia.Controles.TextBox _txtNroDoc;
        private Brivitia.Controles.TextBox _txtTelefonos;
        private Brivitia.Controles.Label _lblTelefonos;
        private Brivitia.Controles.TextBox _txtPaginaWeb;
        private Brivitia.Controles.Label _lblPaginaWeb;
        private Brivitia.Controles.TextBox _txtCorreoElectronico;
        private Brivitia.Controles.Label _lblCorreoElectronico;
        private Brivitia.Controles.TextBox _txtCelular;
        private Brivitia.Controles.Label _lblCelular;
        private Brivitia.Controles.DateTimePicker _dtpFechaAlta;
        private Brivitia.Controles.Label _lblFechaAlta;
        private Brivitia.Controles.TextBox _txtCUIT;
        private Brivitia.Controles.Label _lblCUIT;
        private Brivitia.Controles.ComboBox _cmbCategoriaFiscal;
        private Brivitia.Controles.Label _lblCategoriaFiscal;
        private Brivitia.Controles.DateTimePicker _dtpFechaNacimiento;
        private Brivitia.Controles.Label _lblFechaNac;
        private System.Windows.Forms.TabControl _tbcContacto;
        private Brivitia.Controles.Label _Label3;
        private Brivitia.Controles.Label _Label4;
        private Brivitia.Controles.Label _Label5;
        private Brivitia.Controles.TextBox _txtTelefonoDir;
        private Brivitia.Controles.TextBox _txtCorreoDir;
        private Brivitia.Controles.TextBox _txtCelularDir;
        private Brivitia.Controles.ComboBox _cmbTipoContacto;
        private Brivitia.Controles.Label _Label7;
        private Brivitia.Controles.CheckBox _chbPrivado;
        private System.Windows.Forms.DataGridViewTextBoxColumn _IdContacto;
        private System.Windows.Forms.DataGridViewTextBoxColumn _IdDireccion;
        private System.Windows.Forms.DataGridViewTextBoxColumn _IdLocalidad;
        private System.Windows.Forms.DataGridViewTextBoxColumn _NombreLocalidad;
        private System.Windows.Forms.DataGridViewTextBoxColumn _DataGridViewTextBoxColumn3;
        private System.Windows.Forms.DataGridViewTextBoxColumn _NombreAbrevTipoDireccion;
        private System.Windows.Forms.DataGridViewTextBoxColumn _IdTipoDireccion;
        private System.Windows.Forms.DataGridViewTextBoxColumn _Telefono;
        private System.Windows.Forms.DataGridViewTextBoxColumn _Celular;
        private System.Windows.Forms.DataGridViewTextBoxColumn _CorreoElectronico;
        private Publicos _publicos;
        private bool _estaCargando;
        private System.Data.DataTable _direcciones;

        //Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

    }
}
