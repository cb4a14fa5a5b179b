Namespace Brivitia.SiCAP.Win
Partial Public Class ControlAccesosPersonasDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    Friend WithEvents lblPorteria As Brivitia.Controles.Label
    Friend WithEvents dtpFechaHoraIngreso As Controles.DateTimePicker
    Friend WithEvents lblFechaIngreso As Controles.Label
    Friend WithEvents cmbPorteria As Controles.ComboBox
    Friend WithEvents grbDatosVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents grbDatosVisitante As System.Windows.Forms.GroupBox
    Friend WithEvents grbPropietario As System.Windows.Forms.GroupBox
    Friend WithEvents bscPatente As Controles.Buscador
    Friend WithEvents lblPatenteVehiculo As Controles.Label
    Friend WithEvents bscPropietarioNombre As Controles.Buscador
    Friend WithEvents lblNombrePropietario As Controles.Label
    Friend WithEvents txtModeloVehiculo As Controles.TextBox
    Friend WithEvents lblColorVehiculo As Controles.Label
    Friend WithEvents lblModeloVehiculo As Controles.Label
    Friend WithEvents txtColorVehiculo As Controles.TextBox
    Friend WithEvents dtpFechaVencimientoSeguro As Controles.DateTimePicker
    Friend WithEvents grbAcceso As System.Windows.Forms.GroupBox
    Friend WithEvents grbObservaciones As System.Windows.Forms.GroupBox
    Friend WithEvents txtObservacion As Controles.TextBox
    Friend WithEvents txtLotes As Controles.TextBox
    Friend WithEvents lblLotes As Controles.Label
    Friend WithEvents txtTelefonoPropietario As Controles.TextBox
    Friend WithEvents lblTelefonoPropietario As Controles.Label
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbNuevoVisitante As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbNuevoVehiculo As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtMarcaVehiculo As Controles.TextBox
    Friend WithEvents lblMarcaVehiculo As Controles.Label
    Friend WithEvents lblEstadoSeguro As System.Windows.Forms.Label
    Friend WithEvents lblTipoAcceso As Controles.Label
    Friend WithEvents cmbTipoAcceso As Controles.ComboBox
    Public WithEvents tsbRegistrarSalida As System.Windows.Forms.ToolStripButton
    Friend WithEvents pcbFotoVisitante As System.Windows.Forms.PictureBox
    Friend WithEvents pcbFotoPropietario As System.Windows.Forms.PictureBox
    Friend WithEvents dgvVisitantes As Controles.DataGridView
    Friend WithEvents btnEliminarVisitante As Controles.Button
    Friend WithEvents btnInsertarVisitante As Controles.Button
    Friend WithEvents txtCelular As Controles.TextBox
    Friend WithEvents lblCelular As Controles.Label
    Friend WithEvents txtUltimoIngreso As Controles.TextBox
    Friend WithEvents lblFechaUltimoIngreso As Controles.Label
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents grbAutorizado As System.Windows.Forms.GroupBox
    Friend WithEvents bscNroDocAutorizante As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocAutorizante As Brivitia.Controles.Label
    Friend WithEvents bscNombreAutorizante As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreAutorizante As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDocAutorizante As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocAutorizante As Brivitia.Controles.Label
    Friend WithEvents grbEntrevistado As System.Windows.Forms.GroupBox
    Friend WithEvents bscNombreEntrevistante As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreEntrevistante As Brivitia.Controles.Label
    Friend WithEvents bscNroDocEntrevistante As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocEntrevistante As Brivitia.Controles.Label
End Class
End Namespace
