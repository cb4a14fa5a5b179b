using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Brivitia.Controles;
using Brivitia.Entidades;
using Brivitia.Reglas;
using Brivitia.Win;

namespace Brivitia.Win
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class CategoriasDetalle : Brivitia.Win.BaseDetalle
    {
        private Brivitia.Win.Publicos _publicos;
        private bool _estaCargando;
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private IContainer components;

        private Brivitia.Controles.Label _lblNombre;
        internal virtual Brivitia.Controles.Label lblNombre
        {
            get { return _lblNombre; }
            set { _lblNombre = value; }
        }

        private Brivitia.Controles.TextBox _txtNombreCategoria;
        internal virtual Brivitia.Controles.TextBox txtNombreCategoria
        {
            get { return _txtNombreCategoria; }
            set { _txtNombreCategoria = value; }
        }

        private Brivitia.Controles.Label _lblId;
        internal virtual Brivitia.Controles.Label lblId
        {
            get { return _lblId; }
            set { _lblId = value; }
        }

        private Brivitia.Controles.TextBox _txtCategoria;
        internal virtual Brivitia.Controles.TextBox txtCategoria
        {
            get { return _txtCategoria; }
            set { _txtCategoria = value; }
        }

        private Brivitia.Controles.TextBox _txtDescuentoRecargo;
        internal virtual Brivitia.Controles.TextBox txtDescuentoRecargo
        {
            get { return _txtDescuentoRecargo; }
            set { _txtDescuentoRecargo = value; }
        }

        private Brivitia.Controles.Label _lblDescuentoRecargo;
        internal virtual Brivitia.Controles.Label lblDescuentoRecargo
        {
            get { return _lblDescuentoRecargo; }
            set { _lblDescuentoRecargo = value; }
        }

        private Brivitia.Controles.ComboBox _cmbCajas;
        internal virtual Brivitia.Controles.ComboBox cmbCajas
        {
            get { return _cmbCajas; }
            set { _cmbCajas = value; }
        }

        private Brivitia.Controles.CheckBox _chbCaja;
        internal virtual Brivitia.Controles.CheckBox chbCaja
        {
            get { return _chbCaja; }
            set { _chbCaja = value; }
        }

        private Brivitia.Controles.CheckBox _chbTipoDeComprobante;
        internal virtual Brivitia.Controles.CheckBox chbTipoDeComprobante
        {
            get { return _chbTipoDeComprobante; }
            set { _chbTipoDeComprobante = value; }
        }

        private Brivitia.Controles.ComboBox _cmbTiposComprobantes;
        internal virtual Brivitia.Controles.ComboBox cmbTiposComprobantes
        {
            get { return _cmbTiposComprobantes; }
            set { _cmbTiposComprobantes = value; }
        }

        private ucCuentas _UcCuentas1;
        internal virtual ucCuentas UcCuentas1
        {
            get { return _UcCuentas1; }
            set { _UcCuentas1 = value; }
        }

        private Brivitia.Controles.CheckBox _chbIntereses;
        internal virtual Brivitia.Controles.CheckBox chbIntereses
        {
            get { return _chbIntereses; }
            set { _chbIntereses = value; }
        }

        private Brivitia.Controles.ComboBox _cmbIntereses;
        internal virtual Brivitia.Controles.ComboBox cmbIntereses
        {
            get { return _cmbIntereses; }
            set { _cmbIntereses = value; }
        }

        private ucCuentas _UcCuentas2;
        internal virtual ucCuentas UcCuentas2
        {
            get { return _UcCuentas2; }
            set { _UcCuentas2 = value; }
        }

        private Brivitia.Controles.Label _lblCuentaSecundaria;
        internal virtual Brivitia.Controles.Label lblCuentaSecundaria
        {
            get { return _lblCuentaSecundaria; }
            set { _lblCuentaSecundaria = value; }
        }

        private Brivitia.Controles.Buscador2 _bscProducto2;
        internal virtual Brivitia.Controles.Buscador2 bscProducto2
        {
            get { return _bscProducto2; }
            set { _bscProducto2 = value; }
        }

        private Brivitia.Controles.Buscador2 _bscCodigoProducto2;
        internal virtual Brivitia.Controles.Buscador2 bscCodigoProducto2
        {
            get { return _bscCodigoProducto2; }
            set { _bscCodigoProducto2 = value; }
        }

        private Brivitia.Controles.Label _lblConcepto;
        internal virtual Brivitia.Controles.Label lblConcepto
        {
            get { return _lblConcepto; }
            set { _lblConcepto = value; }
        }

        private Brivitia.Controles.CheckBox _chbInteresesCuotas;
        internal virtual Brivitia.Controles.CheckBox chbInteresesCuotas
        {
            get { return _chbInteresesCuotas; }
            set { _chbInteresesCuotas = value; }
        }

        private Brivitia.Controles.ComboBox _cmbInteresesCuotas;
        internal virtual Brivitia.Controles.ComboBox cmbInteresesCuotas
        {
            get { return _cmbInteresesCuotas; }
            set { _cmbInteresesCuotas = value; }
        }

        private Brivitia.Controles.CheckBox _chbRequiereRevisionAdministrativa;

        internal virtual Brivitia.Controles.CheckBox chbRequiereRevisionAdministrativa
        {
            get { return _chbRequiereRevisionAdministrativa; }
            set { _chbRequiereRevisionAdministrativa = value; }
        }

        private Brivitia.Controles.TextBox _txtGrupo;
        internal virtual Brivitia.Controles.TextBox txtGrupo
        {
            get { return _txtGrupo; }
            set { _txtGrupo = value; }
        }

        private Brivitia.Controles.Label _lblGrupo;
        internal virtual Brivitia.Controles.Label lblGrupo
        {
            get { return _lblGrupo; }
            set { _lblGrupo = value; }
        }

        private System.Windows.Forms.TabControl _tbcCategoria;
        internal virtual System.Windows.Forms.TabControl tbcCategoria
        {
            get { return _tbcCategoria; }
            set { _tbcCategoria = value; }
        }

        private System.Windows.Forms.TabPage _tbpDetalle;
        internal virtual System.Windows.Forms.TabPage tbpDetalle
        {
            get { return _tbpDetalle; }
            set { _tbpDetalle = value; }
        }

        private System.Windows.Forms.TabPage _tbpDescuentos;
        internal virtual System.Windows.Forms.TabPage tbpDescuentos
        {
            get { return _tbpDescuentos; }
            set { _tbpDescuentos = value; }
        }

        private System.Windows.Forms.TabControl _tbcDescuentosDetalle;
        internal virtual System.Windows.Forms.TabControl tbcDescuentosDetalle
        {
            get { return _tbcDescuentosDetalle; }
            set { _tbcDescuentosDetalle = value; }
        }

        private System.Windows.Forms.TabPage _tbpRubro;
        internal virtual System.Windows.Forms.TabPage tbpRubro
        {
            get { return _tbpRubro; }
            set { _tbpRubro = value; }
        }

        private System.Windows.Forms.Button _btnRefrescarRubros;
        internal virtual System.Windows.Forms.Button btnRefrescarRubros
        {
            get { return _btnRefrescarRubros; }
            set { _btnRefrescarRubros = value; }
        }

        private Brivitia.Controles.Label _lblDescuentoRubros;
        internal virtual Brivitia.Controles.Label lblDescuentoRubros
        {
            get { return _lblDescuentoRubros; }
            set { _lblDescuentoRubros = value; }
        }

        private Brivitia.Controles.Button _btnEliminarRubros;
        internal virtual Brivitia.Controles.Button btnEliminarRubros
        {
            get { return _btnEliminarRubros; }
            set { _btnEliminarRubros = value; }
        }

        private Brivitia.Controles.TextBox _txtDescuentoRubros;
        internal virtual Brivitia.Controles.TextBox txtDescuentoRubros
        {
            get { return _txtDescuentoRubros; }
            set { _txtDescuentoRubros = value; }
        }

        private Brivitia.Controles.DataGridView _dgvComisionesRubros;
        internal virtual Brivitia.Controles.DataGridView dgvComisionesRubros
        {
            get { return _dgvComisionesRubros; }
            set { _dgvComisionesRubros = value; }
        }

        private Brivitia.Controles.Button _btnInsertarRubros;
        internal virtual Brivitia.Controles.Button btnInsertarRubros
        {
            get { return _btnInsertarRubros; }
            set { _btnInsertarRubros = value; }
        }

        private System.Windows.Forms.TabPage _tbpSubSubRubro;
        internal virtual System.Windows.Forms.TabPage tbpSubSubRubro
        {
            get { return _tbpSubSubRubro; }
            set { _tbpSubSubRubro = value; }
        }

        private System.Windows.Forms.Button _btnRefrescarSubSubRubro;
        internal virtual System.Windows.Forms.Button btnRefrescarSubSubRubro
        {
            get { return _btnRefrescarSubSubRubro; }
            set { _btnRefrescarSubSubRubro = value; }
        }

        private Brivitia.Controles.Button _btnEliminarSubSubRubro;
        internal virtual Brivitia.Controles.Button btnEliminarSubSubRubro
        {
            get { return _btnEliminarSubSubRubro; }
            set { _btnEliminarSubSubRubro = value; }
        }

        private Brivitia.Controles.Button _btnInsertarSubSubRubro;
        internal virtual Brivitia.Controles.Button btnInsertarSubSubRubro
        {
            get { return _btnInsertarSubSubRubro; }
            set { _btnInsertarSubSubRubro = value; }
        }

        private Brivitia.Controles.Label _lblDescuentoSubSubRubro;
        internal virtual Brivitia.Controles.Label lblDescuentoSubSubRubro
        {
            get { return _lblDescuentoSubSubRubro; }
            set { _lblDescuentoSubSubRubro = value; }
        }

        private Brivitia.Controles.TextBox _txtDescuentoSubSubRubro;
        internal virtual Brivitia.Controles.TextBox txtDescuentoSubSubRubro
        {
            get { return _txtDescuentoSubSubRubro; }
            set { _txtDescuentoSubSubRubro = value; }
        }

        private Brivitia.Controles.DataGridView _dgvComisionesSubSubRubros;
        internal virtual Brivitia.Controles.DataGridView dgvComisionesSubSubRubros
        {
            get { return _dgvComisionesSubSubRubros; }
            set { _dgvComisionesSubSubRubros = value; }
        }

        private System.Windows.Forms.TabPage _tbpSubRubro;
        internal virtual System.Windows.Forms.TabPage tbpSubRubro
        {
            get { return _tbpSubRubro; }
            set { _tbpSubRubro = value; }
        }

        private Brivitia.Controles.Buscador2 _bscCodigoRubro1;
        internal virtual Brivitia.Controles.Buscador2 bscCodigoRubro1
        {
            get { return _bscCodigoRubro1; }
            set { _bscCodigoRubro1 = value; }
        }

        private System.Windows.Forms.Button _btnRefrescarSubRubros;
        internal virtual System.Windows.Forms.Button btnRefrescarSubRubros
        {
            get { return _btnRefrescarSubRubros; }
            set { _btnRefrescarSubRubros = value; }
        }

        private Brivitia.Controles.Button _btnEliminarSubRubros;
        internal virtual Brivitia.Controles.Button btnEliminarSubRubros
        {
            get { return _btnEliminarSubRubros; }
            set { _btnEliminarSubRubros = value; }
        }

        private Brivitia.Controles.Button _btnInsertarSubRubros;
        internal virtual Brivitia.Controles.Button btnInsertarSubRubros
        {
            get { return _btnInsertarSubRubros; }
            set { _btnInsertarSubRubros = value; }
        }

        private Brivitia.Controles.Label _lblDescuentoSubRubros;
        internal virtual Brivitia.Controles.Label lblDescuentoSubRubros
        {
            get { return _lblDescuentoSubRubros; }
            set { _lblDescuentoSubRubros = value; }
        }

        private Brivitia.Controles.TextBox _txtDescuentoSubRubros;
        internal virtual Brivitia.Controles.TextBox txtDescuentoSubRubros
        {
            get { return _txtDescuentoSubRubros; }
            set { _txtDescuentoSubRubros = value; }
        }

        private Brivitia.Controles.DataGridView _dgvComisionesSubRubros;
        internal virtual Brivitia.Controles.DataGridView dgvComisionesSubRubros
        {
            get { return _dgvComisionesSubRubros; }
            set { _dgvComisionesSubRubros = value; }
        }

        private Brivitia.Controles.Buscador2 _bscNombreRubro1;
        internal virtual Brivitia.Controles.Buscador2 bscNombreRubro1
        {
            get { return _bscNombreRubro1; }
            set { _bscNombreRubro1 = value; }
        }

        private Brivitia.Controles.Buscador2 _bscNombreSubRubro1;
        internal virtual Brivitia.Controles.Buscador2 bscNombreSubRubro1
        {
            get { return _bscNombreSubRubro1; }
            set { _bscNombreSubRubro1 = value; }
        }

        private Brivitia.Controles.Buscador2 _bscCodigoSubRubro1;
        internal virtual Brivitia.Controles.Buscador2 bscCodigoSubRubro1
        {
            get { return _bscCodigoSubRubro1; }
            set { _bscCodigoSubRubro1 = value; }
        }

        private Brivitia.Controles.Label _lblRubro;
        internal virtual Brivitia.Controles.Label lblRubro
        {
            get { return _lblRubro; }
            set { _lblRubro = value; }
        }

        private Brivitia.Controles.Label _lblSubRubro;
        internal virtual Brivitia.Controles.Label lblSubRubro
        {
            get { return _lblSubRubro; }
            set { _lblSubRubro = value; }
        }

        private Brivitia.Controles.Buscador2 _bscNombreRubro0;
        internal virtual Brivitia.Controles.Buscador2 bscNombreRubro0
        {
            get { return _bscNombreRubro0; }
            set { _bscNombreRubro0 = value; }
        }

        private Brivitia.Controles.Buscador2 _bscCodigoRubro0;
        internal virtual Brivitia.Controles.Buscador2 bscCodigoRubro0
        {
            get { return _bscCodigoRubro0; }
            set { _bscCodigoRubro0 = value; }
        }

        private Brivitia.Controles.Label _Label1;
        internal virtual Brivitia.Controles.Label Label1
        {
            get { return _Label1; }
            set { _Label1 = value; }
        }

        private Brivitia.Controles.Label _Label2;
        internal virtual Brivitia.Controles.Label Label2
        {
            get { return _Label2; }
            set { _Label2 = value; }
        }

        private Brivitia.Controles.Buscador2 _bscCodigoSubRubro2;
        internal virtual Brivitia.Controles.Buscador2 bscCodigoSubRubro2
        {
            get { return _bscCodigoSubRubro2; }
            set { _bscCodigoSubRubro2 = value; }
        }

        private Brivitia.Controles.Buscador2 _bscNombreSubRubro2;
        internal virtual Brivitia.Controles.Buscador2 bscNombreSubRubro2
        {
            get { return _bscNombreSubRubro2; }
            set { _bscNombreSubRubro2 = value; }
        }

        private Brivitia.Controles.Buscador2 _bscNombreRubro2;
        internal virtual Brivitia.Controles.Buscador2 bscNombreRubro2
        {
            get { return _bscNombreRubro2; }
            set { _bscNombreRubro2 = value; }
        }

        private Brivitia.Controles.Buscador2 _bscCodigoRubro2;
        internal virtual Brivitia.Controles.Buscador2 bscCodigoRubro2
        {
            get { return _bscCodigoRubro2; }
            set { _bscCodigoRubro2 = value; }
        }

        private Brivitia.Controles.Buscador2 _bscCodigoSubSubRubro2;
        internal virtual Brivitia.Controles.Buscador2 bscCodigoSubSubRubro2
        {
            get { return _bscCodigoSubSubRubro2; }
            set { _bscCodigoSubSubRubro2 = value; }
        }

        private Brivitia.Controles.Buscador2 _bscNombreSubSubRubro2;
        internal virtual Brivitia.Controles.Buscador2 bscNombreSubSubRubro2
        {
            get { return _bscNombreSubSubRubro2; }
            set { _bscNombreSubSubRubro2 = value; }
        }

        private Brivitia.Controles.Label _Label3;
        internal virtual Brivitia.Controles.Label Label3
        {
            get { return _Label3; }
            set { _Label3 = value; }
        }

        private Brivitia.Controles.Label _Label4;
        internal virtual Brivitia.Controles.Label Label4
        {
            get { return _Label4; }
            set { _Label4 = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _IdCategoria;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn IdCategoria
        {
            get { return _IdCategoria; }
            set { _IdCategoria = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _Codigo;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn Codigo
        {
            get { return _Codigo; }
            set { _Codigo = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _Nombre;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn Nombre
        {
            get { return _Nombre; }
            set { _Nombre = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _DescuentoRecargoPorc1;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn DescuentoRecargoPorc1
        {
            get { return _DescuentoRecargoPorc1; }
            set { _DescuentoRecargoPorc1 = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _IdCategoriaTwo;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn IdCategoriaTwo
        {
            get { return _IdCategoriaTwo; }
            set { _IdCategoriaTwo = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _IdRubro;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn IdRubro
        {
            get { return _IdRubro; }
            set { _IdRubro = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _NombreRubro;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn NombreRubro
        {
            get { return _NombreRubro; }
            set { _NombreRubro = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _IdSubRubro;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn IdSubRubro
        {
            get { return _IdSubRubro; }
            set { _IdSubRubro = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _NombreSubRubro;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn NombreSubRubro
        {
            get { return _NombreSubRubro; }
            set { _NombreSubRubro = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _DescuentoRecargoPorc2;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn DescuentoRecargoPorc2
        {
            get { return _DescuentoRecargoPorc2; }
            set { _DescuentoRecargoPorc2 = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _IdCategoriaTres;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn IdCategoriaTres
        {
            get { return _IdCategoriaTres; }
            set { _IdCategoriaTres = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _IdRubroTwo;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn IdRubroTwo
        {
            get { return _IdRubroTwo; }
            set { _IdRubroTwo = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _NombreRubroTwo;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn NombreRubroTwo
        {
            get { return _NombreRubroTwo; }
            set { _NombreRubroTwo = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _IdSubRubroTwo;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn IdSubRubroTwo
        {
            get { return _IdSubRubroTwo; }
            set { _IdSubRubroTwo = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _NombreSubRubroTwo;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn NombreSubRubroTwo
        {
            get { return _NombreSubRubroTwo; }
            set { _NombreSubRubroTwo = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _IdSubSubRubro;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn IdSubSubRubro
        {
            get { return _IdSubSubRubro; }
            set { _IdSubSubRubro = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _NombreSubSubRubro;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn NombreSubSubRubro
        {
            get { return _NombreSubSubRubro; }
            set { _NombreSubSubRubro = value; }
        }

        private System.Windows.Forms.DataGridViewTextBoxColumn _DescuentoRecargoPorc3;
        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn DescuentoRecargoPorc3
        {
            get { return _DescuentoRecargoPorc3; }
            set { _DescuentoRecargoPorc3 = value; }
        }

        private System.Windows.Forms.TabPage _tbpLicencias;

        internal virtual System.Windows.Forms.TabPage tbpLicencias
        {
            get { return _tbpLicencias; }
            set { _tbpLicencias = value; }
        }

        private Brivitia.Controles.CheckBox _chbControlarBackup;

        internal virtual Brivitia.Controles.CheckBox chbControlarBackup
        {
            get { return _chbControlarBackup; }
            set { _chbControlarBackup = value; }
        }

        private Brivitia.Controles.TextBox _txtNivelAutorizacion;

        internal virtual Brivitia.Controles.TextBox txtNivelAutorizacion
        {
            get { return _txtNivelAutorizacion; }
            set { _txtNivelAutorizacion = value; }
        }

        private Brivitia.Controles.Label _lblNivelAutorizacion;

        internal virtual Brivitia.Controles.Label lblNivelAutorizacion
        {
            get { return _lblNivelAutorizacion; }
            set { _lblNivelAutorizacion = value; }
        }

        private Brivitia.Controles.CheckBox _chbActualizarAplicacion;

        internal virtual Brivitia.Controles.CheckBox chbActualizarAplicacion
        {
            get { return _chbActualizarAplicacion; }
            set { _chbActualizarAplicacion = value; }
        }

        private Brivitia.Controles.CheckBox _chbActualizarVersion;

        internal virtual Brivitia.Controles.CheckBox chbActualizarVersion
        {
            get { return _chbActualizarVersion; }
            set { _chbActualizarVersion = value; }
        }

        private Brivitia.Controles.TextBox _txtComisiones;

        internal virtual Brivitia.Controles.TextBox txtComisiones
        {
            get { return _txtComisiones; }
            set { _txtComisiones = value; }
        }

        private Brivitia.Controles.Label _lblComisiones;

        internal virtual Brivitia.Controles.Label lblComisiones
        {
            get { return _lblComisiones; }
            set { _lblComisiones = value; }
        }

        private System.Windows.Forms.TabPage _tbpMarina;

        internal virtual System.Windows.Forms.TabPage tbpMarina
        {
            get { return _tbpMarina; }
            set { _tbpMarina = value; }
        }

        private Brivitia.Controles.CheckBox _chbLimiteMesesDeudaBotado;

        internal virtual Brivitia.Controles.CheckBox chbLimiteMesesDeudaBotado
        {
            get { return _chbLimiteMesesDeudaBotado; }
            set { _chbLimiteMesesDeudaBotado = value; }
        }

        private Brivitia.Controles.ComboBox _cmbCategoriaInversionista;

        internal virtual Brivitia.Controles.ComboBox cmbCategoriaInversionista
        {
            get { return _cmbCategoriaInversionista; }
            set { _cmbCategoriaInversionista = value; }
        }

        private Brivitia.Controles.ComboBox _cmbAdquiereCamas;

        internal virtual Brivitia.Controles.ComboBox cmbAdquiereCamas
        {
            get { return _cmbAdquiereCamas; }
            set { _cmbAdquiereCamas = value; }
        }

        private Brivitia.Controles.Label _lblAdquiereCamas;

        internal virtual Brivitia.Controles.Label lblAdquiereCamas
        {
            get { return _lblAdquiereCamas; }
            set { _lblAdquiereCamas = value; }
        }

        private Brivitia.Controles.CheckBox _chbCategoriaInversionista;

        internal virtual Brivitia.Controles.CheckBox chbCategoriaInversionista
        {
            get { return _chbCategoriaInversionista; }
            set { _chbCategoriaInversionista = value; }
        }

        private Brivitia.Controles.TextBox _txtLimiteMesesDeudaBotado;

        internal virtual Brivitia.Controles.TextBox txtLimiteMesesDeudaBotado
        {
            get { return _txtLimiteMesesDeudaBotado; }
            set { _txtLimiteMesesDeudaBotado = value; }
        }

        private Brivitia.Controles.ComboBox _cmbPideEmbarcacion;

        internal virtual Brivitia.Controles.ComboBox cmbPideEmbarcacion
        {
            get { return _cmbPideEmbarcacion; }
            set { _cmbPideEmbarcacion = value; }
        }

        private Brivitia.Controles.Label _lblPideEmbarcacion;

        internal virtual Brivitia.Controles.Label lblPideEmbarcacion
        {
            get { return _lblPideEmbarcacion; }
            set { _lblPideEmbarcacion = value; }
        }

        private Brivitia.Controles.Label _lblAdquiereAcciones;

        internal virtual Brivitia.Controles.Label lblAdquiereAcciones
        {
            get { return _lblAdquiereAcciones; }
            set { _lblAdquiereAcciones = value; }
        }

        private Brivitia.Controles.CheckBox _chbPerteneceAlComplejo;

        internal virtual Brivitia.Controles.CheckBox chbPerteneceAlComplejo
        {
            get { return _chbPerteneceAlComplejo; }
            set { _chbPerteneceAlComplejo = value; }
        }

        private Brivitia.Controles.CheckBox _chbTPFisicaDatosAdicionales;

        internal virtual Brivitia.Controles.CheckBox chbTPFisicaDatosAdicionales
        {
            get { return _chbTPFisicaDatosAdicionales; }
            set { _chbTPFisicaDatosAdicionales = value; }
        }

        private Brivitia.Controles.CheckBox _chbPideConyuge;

        internal virtual Brivitia.Controles.CheckBox chbPideConyuge
        {
            get { return _chbPideConyuge; }
            set { _chbPideConyuge = value; }
        }

        private Brivitia.Controles.CheckBox _chbFirmaMandato;

        internal virtual Brivitia.Controles.CheckBox chbFirmaMandato
        {
            get { return _chbFirmaMandato; }
            set { _chbFirmaMandato = value; }
        }

        private Brivitia.Controles.ComboBox _cmbAdquiereAcciones;

        internal virtual Brivitia.Controles.ComboBox cmbAdquiereAcciones
        {
            get { return _cmbAdquiereAcciones; }
            set { _cmbAdquiereAcciones = value; }
        }

        private Brivitia.Controles.CheckBox _chbForeColor;

        internal virtual Brivitia.Controles.CheckBox chbForeColor
        {
            get { return _chbForeColor; }
            set { _chbForeColor = value; }
        }

        private Brivitia.Controles.CheckBox _chbBackColor;

        internal virtual Brivitia.Controles.CheckBox chbBackColor
        {
            get { return _chbBackColor; }
            set { _chbBackColor = value; }
        }

        private System.Windows.Forms.Button _btnForeColor;

        internal virtual System.Windows.Forms.Button btnForeColor
        {
            get { return _btnForeColor; }
            set { _btnForeColor = value; }
        }

        private Brivitia.Controles.TextBox _txtColor;

        internal virtual Brivitia.Controles.TextBox txtColor
        {
            get { return _txtColor; }
            set { _txtColor = value; }
        }

        private Brivitia.Controles.Label _lblColor;

        internal virtual Brivitia.Controles.Label lblColor
        {
            get { return _lblColor; }
            set { _lblColor = value; }
        }

        private System.Windows.Forms.Button _btnBackColor;

        internal virtual System.Windows.Forms.Button btnBackColor
        {
            get { return _btnBackColor; }
            set { _btnBackColor = value; }
        }

        private System.Windows.Forms.ColorDialog _cdColor;

        internal virtual System.Windows.Forms.ColorDialog cdColor
        {
            get { return _cdColor; }
            set { _cdColor = value; }
        }

        private Brivitia.Controles.Label _lblImporteGtosAdm;

        internal virtual Brivitia.Controles.Label lblImporteGtosAdm
        {
            get => _lblImporteGtosAdm;
            set => _lblImporteGtosAdm = value;
        }

        private Brivitia.Controles.TextBox _txtImporteGtosAdm;

        internal virtual Brivitia.Controles.TextBox txtImporteGtosAdm
        {
            get => _txtImporteGtosAdm;
            set => _txtImporteGtosAdm = value;
        }

        private Brivitia.Controles.CheckBox _chbPagaExpensas;

        internal virtual Brivitia.Controles.CheckBox chbPagaExpensas
        {
            get => _chbPagaExpensas;
            set => _chbPagaExpensas = value;
        }

        private Brivitia.Controles.CheckBox _chbPagaAlquiler;

        internal virtual Brivitia.Controles.CheckBox chbPagaAlquiler
        {
            get => _chbPagaAlquiler;
            set => _chbPagaAlquiler = value;
        }
    }
}
