' Holds the control and state fields of a detail form that derives from BaseDetalle. The
' DesignerGenerated attribute marks the class as maintained by the Windows Forms designer. The
' Friend WithEvents controls can be reached from the whole assembly, while the private fields
' below carry form state that starts at the type defaults.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientesDetalle
    Inherits Brivitia.CysaBex.Win.BaseDetalle

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls' events. Assigning a
    ''' new instance to a field moves those handlers to the new control, and assigning Nothing
    ''' leaves them unbound.
    ''' </summary>
    Friend WithEvents btnInsertar As Brivitia.Controles.Button
    Friend WithEvents txtPorcentaje As Brivitia.Controles.TextBox
    Friend WithEvents lblDescuentoRecargoPorc1 As Brivitia.Controles.Label
    Friend WithEvents btnEliminar As Brivitia.Controles.Button
    Friend WithEvents lblActividad As Brivitia.Controles.Label
    Friend WithEvents rbtConvMultilateral As Brivitia.Controles.RadioButton
    Friend WithEvents rbtLocal As Brivitia.Controles.RadioButton
    Friend WithEvents chbInscriptoIB As Brivitia.Controles.CheckBox
    Friend WithEvents dtpFechaVtoCarnet As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label7 As Brivitia.Controles.Label
    ''' <summary>
    ''' Unlike most controls here, the toolstrip and its button use the standard Windows Forms types
    ''' directly.
    ''' </summary>
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbImprimirCredencial As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtIdentificacionCredencial As Brivitia.Controles.TextBox
    Friend WithEvents lblIdentificacionCredencial As Brivitia.Controles.Label
    Friend WithEvents lblCuentaCaracteres As Brivitia.Controles.Label
    Friend WithEvents lblNivelAutorizacion As Brivitia.Controles.Label
    Friend WithEvents grpContabilidad As System.Windows.Forms.GroupBox
    Friend WithEvents UcCuentas1 As Brivitia.Win.ucCuentas
    Friend WithEvents chbEsClienteGenerico As Brivitia.Controles.CheckBox
    Friend WithEvents chbRecibeNotificaciones As Brivitia.Controles.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSiMovilClave As Brivitia.Controles.TextBox
    Friend WithEvents lblSiMovilClave As Brivitia.Controles.Label
    Friend WithEvents txtSiMovilIdUsuario As Brivitia.Controles.TextBox
    Friend WithEvents lblSiMovilIdUsuario As Brivitia.Controles.Label
    Friend WithEvents chbPublicarEnWeb As Brivitia.Controles.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dtpFechaVtoCredencial As Brivitia.Controles.DateTimePicker
    Friend WithEvents chbFechaVtoCredencial As Brivitia.Controles.CheckBox

    Private _publicos As Publicos
    ''' <summary>
    ''' The full qualification ties this field to Brivitia.Win.Publicos whatever Imports are in
    ''' effect. The unqualified Publicos above resolves through the enclosing namespace and imports,
    ''' so the two fields need not share a type.
    ''' </summary>
    Private _publicosBrivitia As Brivitia.Win.Publicos
    Private _categoriaCliente As Brivitia.CysaBex.Entidades.Categoria
    ''' <summary>
    ''' Starts as False until code assigns it, and the string, entity and table fields around it
    ''' start as Nothing.
    ''' </summary>
    Private _MostrarImpCredencial As Boolean
    Private _idProvinciaCliente As String
    Private _idProvinciaSucursal As String
    ''' <summary>
    ''' The unqualified DataTable type resolves through the imports in effect for this file.
    ''' </summary>
    Private _actividades As DataTable
    Private _cuentaCaracteres As String

End Class
