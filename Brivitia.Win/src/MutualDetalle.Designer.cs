namespace Brivitia.Win
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class MutualDetalle : Brivitia.Win.BaseDetalle
    {
        private System.ComponentModel.IContainer components;
        internal System.Windows.Forms.GroupBox grbDatosTitular;
        internal System.Windows.Forms.GroupBox grbTenedorVehiculo;
        internal Brivitia.Controles.TextBox txtTelefonoContacto;
        internal Brivitia.Controles.Label lblTelefono2;
        internal Brivitia.Controles.TextBox txtTotalDeuda;
        internal Brivitia.Controles.Label lblTotalDeuda;
        internal System.Windows.Forms.TabControl tbcGestAler;
        internal System.Windows.Forms.TabPage tbpGestiones;
        internal System.Windows.Forms.TabPage tbpAlertas;
        internal Brivitia.Controles.DataGridView dgvGestiones;
        internal Brivitia.Controles.Button btnInsertarGestion;
        internal Brivitia.Controles.Button btnBorrarGestion;
        internal Brivitia.Controles.Button btnBorrarAlerta;
        internal Brivitia.Controles.Button btnInsertarAlerta;
        internal Brivitia.Controles.Button btnNotificaciones;
        internal Brivitia.Controles.Button btnActDesact;
        internal System.Windows.Forms.ToolStrip tstBarra;
        internal System.Windows.Forms.ToolStripButton tsbNuevo;
        internal System.Windows.Forms.ToolStripButton tsbMail;
        internal Brivitia.Controles.TextBox txtCorreoElectronicoTenedor;
        internal Brivitia.Controles.Label lblCorreoElectronicoTenedor;
        internal System.Windows.Forms.GroupBox grbObservaciones;
        internal Brivitia.Controles.TextBox txtObservacion1;
        internal Brivitia.Controles.Label lblObservacion1;
        internal System.Windows.Forms.CheckBox chbOcultarAlertasPP;
        internal System.Windows.Forms.TabPage tbpDeudas;
        internal System.Windows.Forms.Label lblPromesaDePagoActiva;
        internal System.Windows.Forms.Button btnTelefono;
        internal Brivitia.Controles.TextBox txtCodigoCliente;
        internal Brivitia.Controles.Label lblCodigoCliente;
        internal Brivitia.Controles.TextBox txtNombre;
        internal Brivitia.Controles.Label lblNombre;
        internal Brivitia.Controles.TextBox txtProvinciaLocalidad;
        internal Brivitia.Controles.LinkLabel lnkLocalidad;
        internal Brivitia.Controles.Buscador bscCodigoLocalidad;
        internal Brivitia.Controles.Buscador bscNombreLocalidad;
        internal Brivitia.Controles.TextBox txtDireccion;
        internal Brivitia.Controles.Label lblDireccion;
        internal Brivitia.Controles.TextBox TextBox9;
        internal Brivitia.Controles.Label Label8;
        internal Infragistics.Win.UltraWinGrid.UltraGrid ugDetalle;
        internal System.Windows.Forms.TabPage tbpCtaCte;
        internal Brivitia.Controles.DataGridView dgvContactos;
        internal Brivitia.Controles.Button btnInsertarContacto;
        internal Brivitia.Controles.Button btnEliminarContacto;
        internal Brivitia.Controles.ComboBox cmbTipoContacto;
        internal Brivitia.Controles.TextBox txtObservacionContacto;
        internal Brivitia.Controles.DataGridView dgvAlertas;
        internal System.Windows.Forms.DataGridViewButtonColumn TelepromLlamar;
        internal System.Windows.Forms.DataGridViewTextBoxColumn IdContacto;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn2;
        internal System.Windows.Forms.DataGridViewTextBoxColumn IdTipoContacto;
        internal System.Windows.Forms.DataGridViewTextBoxColumn NombreTipoContacto;
        internal System.Windows.Forms.DataGridViewCheckBoxColumn Activo;
        internal System.Windows.Forms.DataGridViewTextBoxColumn NombreContacto;
        internal System.Windows.Forms.DataGridViewTextBoxColumn Telefono;
        internal System.Windows.Forms.DataGridViewTextBoxColumn Celular;
        internal System.Windows.Forms.DataGridViewTextBoxColumn CorreoElectronico;
        internal System.Windows.Forms.DataGridViewTextBoxColumn Observacion;
        internal System.Windows.Forms.DataGridViewTextBoxColumn Direccion;
        internal System.Windows.Forms.DataGridViewTextBoxColumn IdLocalidad1;
        internal System.Windows.Forms.DataGridViewTextBoxColumn NombreLocalidad1;
        internal System.Windows.Forms.DataGridViewTextBoxColumn NombreProvincia1;
        internal System.Windows.Forms.DataGridViewTextBoxColumn IdUsuario;
        internal System.Windows.Forms.DataGridViewTextBoxColumn IdProspecto;
        internal System.Windows.Forms.DataGridViewTextBoxColumn EnUso;
        internal Infragistics.Win.UltraWinGrid.UltraGrid ugDetalleCtaCte;
        internal System.Windows.Forms.DataGridViewTextBoxColumn gFechaRealizado;
        internal System.Windows.Forms.DataGridViewTextBoxColumn Priorizado;
        internal System.Windows.Forms.DataGridViewTextBoxColumn RevisionAdministrativa;
        internal System.Windows.Forms.DataGridViewTextBoxColumn IdNovedad;
        internal System.Windows.Forms.DataGridViewTextBoxColumn gUsuario;
        internal System.Windows.Forms.DataGridViewTextBoxColumn gDescripcionGestion;
        internal System.Windows.Forms.DataGridViewTextBoxColumn gIdGestion;
        internal System.Windows.Forms.DataGridViewTextBoxColumn gDato;
        internal System.Windows.Forms.DataGridViewTextBoxColumn gIdSucursal;
        internal System.Windows.Forms.DataGridViewTextBoxColumn gPassword;
        internal System.Windows.Forms.DataGridViewTextBoxColumn NombreTipoNovedad;
        internal System.Windows.Forms.DataGridViewTextBoxColumn NombreCategoria;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn1;
        internal System.Windows.Forms.DataGridViewTextBoxColumn IdNovedad1;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn7;
        internal System.Windows.Forms.DataGridViewCheckBoxColumn DataGridViewTextBoxColumn4;
        internal System.Windows.Forms.DataGridViewCheckBoxColumn DataGridViewTextBoxColumn3;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn13;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn6;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn8;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn9;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn10;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn11;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn12;
        internal Brivitia.Controles.ComboBox cmbCategorias;
        internal Brivitia.Controles.Label lblCategoria;
        internal System.Windows.Forms.ToolStrip tspBarraReferencia;
        internal System.Windows.Forms.ToolStripButton tsbModificarReferencia;

        private bool _estaCargando;
        private System.Windows.Forms.ToolTip tt;
        private System.Windows.Forms.ToolTip tt2;
        private System.Windows.Forms.ToolTip tObs;
        private System.Windows.Forms.ToolTip tObs2;
        private System.Threading.Thread _Teleprom;
        private string _URL;
        private Publicos _publicos;
        private System.Data.DataTable _contactos;
        private System.Data.DataTable _contactosBorrados;
        private System.Data.DataRow _contactoEditado;
        private Brivitia.Entidades.Cliente.ModoClienteProspecto _ModoClienteProspecto;

        // Form reemplaza a Dispose para limpiar la lista de componentes.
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
