using Microsoft.VisualBasic.CompilerServices;

namespace Brivitia.Win
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class SubRubrosDetalle : BaseDetalle
    {
        private System.ComponentModel.IContainer components;
        private Brivitia.Controles.Label _lblNombre;
        private Brivitia.Controles.TextBox _txtNombreSubRubro;
        private Brivitia.Controles.Label _lblIdSubRubro;
        private Brivitia.Controles.TextBox _txtIdSubRubro;
        private Brivitia.Controles.TextBox _txtDescuentoRecargoPorc1;
        private Brivitia.Controles.Label _lblDescuentoRecargo;
        private Brivitia.Controles.Buscador _bscCodigoRubro;
        private Brivitia.Controles.Buscador _bscRubro;
        private Brivitia.Controles.Label _lblRubro;
        private System.Windows.Forms.GroupBox _GroupBox1;
        private Brivitia.Controles.TextBox _txtUHPorc5;
        private Brivitia.Controles.Label _lblUHPorc5;
        private Brivitia.Controles.TextBox _txtUHPorc4;
        private Brivitia.Controles.Label _lblUHPorc4;
        private Brivitia.Controles.TextBox _txtUHPorc3;
        private Brivitia.Controles.Label _lblUHPorc3;
        private Brivitia.Controles.TextBox _txtUHPorc2;
        private Brivitia.Controles.Label _lblUHPorc2;
        private Brivitia.Controles.TextBox _txtUHPorc1;
        private Brivitia.Controles.Label _lblUHPorc1;
        private Brivitia.Controles.TextBox _txtUnidHasta5;
        private Brivitia.Controles.Label _lblUnidHasta5;
        private Brivitia.Controles.TextBox _txtUnidHasta4;
        private Brivitia.Controles.Label _lblUnidHasta4;
        private Brivitia.Controles.TextBox _txtUnidHasta3;
        private Brivitia.Controles.Label _lblUnidHasta3;
        private Brivitia.Controles.TextBox _txtUnidHasta2;
        private Brivitia.Controles.Label _lblUnidHasta2;
        private Brivitia.Controles.Label _LblPorct6;
        private Brivitia.Controles.TextBox _txtUnidHasta1;
        private Brivitia.Controles.Label _lblUnidHasta1;
        private Brivitia.Controles.Label _LblPorct5;
        private Brivitia.Controles.Label _LblPorct3;
        private Brivitia.Controles.Label _LblPorct4;
        private Brivitia.Controles.Label _LblPorct2;
        private System.Windows.Forms.TabControl _tbcDetalle;
        private System.Windows.Forms.TabPage _tbpDescuentos;
        private System.Windows.Forms.TabPage _tbpComisionPorDesCuento;
        private System.Windows.Forms.Button _btnRefrescarDescRec;
        private Brivitia.Controles.Label _LlblComisonPorc;
        private Brivitia.Controles.Label _lblDesRecHasta;
        private Brivitia.Controles.TextBox _txtComisionDescRec;
        private Brivitia.Controles.TextBox _txtDesRecHasta;
        private Infragistics.Win.UltraWinGrid.UltraGrid _ugDetalle;
        private Brivitia.Controles.Button _btnEliminarSubRubroComsion;
        private Brivitia.Controles.Button _btnInsertarSubRubroComsion;
        private Brivitia.Controles.Label _LblPorct;
        private Brivitia.Controles.TextBox _txtDescuentoRecargoPorc2;
        private Brivitia.Controles.Label _lblDescuentoRecargo2;
        private System.Windows.Forms.TabPage _tpTiendasWeb;
        private Brivitia.Controles.TextBox _txtIdSubRubroML;
        private Brivitia.Controles.Label _lblIdSubRubroML;
        private Brivitia.Controles.TextBox _txtIdSubRubroTiendaNube;
        private Brivitia.Controles.Label _lblIdSubRubroTiendaNube;
        private System.Windows.Forms.TabPage _tpExportacion;
        private Brivitia.Controles.TextBox _txtCodigoExportacion;
        private Brivitia.Controles.Label _Label7;
        private System.Windows.Forms.TabPage _tpAtributos;
        private Brivitia.Controles.CheckBox _chbAtributo04;
        private Brivitia.Controles.CheckBox _chbAtributo03;
        private Brivitia.Controles.CheckBox _chbAtributo02;
        private Brivitia.Controles.CheckBox _chbAtributo01;
        private Brivitia.Controles.Buscador2 _bscDescripcionGrupoAtributo04;
        private Brivitia.Controles.Buscador2 _bscCodigoGrupoAtributo04;
        private Brivitia.Controles.Buscador2 _bscDescripcionGrupoAtributo03;
        private Brivitia.Controles.Buscador2 _bscCodigoGrupoAtributo03;
        private Brivitia.Controles.Buscador2 _bscDescripcionGrupoAtributo02;
        private Brivitia.Controles.Buscador2 _bscCodigoGrupoAtributo02;
        private Brivitia.Controles.Buscador2 _bscDescripcionGrupoAtributo01;
        private Brivitia.Controles.Buscador2 _bscCodigoGrupoAtributo01;
        private Brivitia.Controles.Label _lblMensajeSubRubroAtributo;
        private Brivitia.Controles.TextBox _txtIdSubRubroArborea;
        private Brivitia.Controles.Label _lblIdSubRubroArborea;

        private bool _onLoad;
        private Publicos _publicos;
        private int _idRubro;
        private System.Collections.Generic.Dictionary<string, string> _titSubRubroComisDesRec;
        private System.Collections.Generic.List<Brivitia.Entidades.SubRubroComisionPorDescuento> _EntSubRubroComisDesRec;
        private readonly short TipoAtributo01;
        private readonly short TipoAtributo02;
        private readonly short TipoAtributo03;
        private readonly short TipoAtributo04;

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
