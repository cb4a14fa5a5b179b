Namespace Brivitia.SiCAP.Win
Partial Class ControlAccesosDetalle
    Inherits BaseDetalle

    Friend WithEvents lblPorteria As Brivitia.Controles.Label
    Friend WithEvents dtpFechaHoraIngreso As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaIngreso As Brivitia.Controles.Label
    Friend WithEvents cmbPorteria As Brivitia.Controles.ComboBox
    Friend WithEvents grbDatosVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents grbDatosVisitante As System.Windows.Forms.GroupBox
    Friend WithEvents grbPropietario As System.Windows.Forms.GroupBox
    Friend WithEvents bscPatente As Brivitia.Controles.Buscador
    Friend WithEvents lblPatenteVehiculo As Brivitia.Controles.Label
    Friend WithEvents lblPropietarioCodigo As Brivitia.Controles.Label
    Friend WithEvents lblPropietarioNombre As Brivitia.Controles.Label
    Friend WithEvents txtModeloVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblColorVehiculo As Brivitia.Controles.Label
    Friend WithEvents lblModeloVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtColorVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents dtpFechaVencimientoSeguro As Brivitia.Controles.DateTimePicker
    Friend WithEvents bscNroDocVisitante As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocVisitante As Brivitia.Controles.Label
    Friend WithEvents bscVisitaNombre As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreVisitante As Brivitia.Controles.Label
    Friend WithEvents lblCantidadPersonas As Brivitia.Controles.Label
    Friend WithEvents txtCantidad As Brivitia.Controles.TextBox
    Friend WithEvents grbAcceso As System.Windows.Forms.GroupBox
    Friend WithEvents grbObservaciones As System.Windows.Forms.GroupBox
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents txtPropietarioLotes As Brivitia.Controles.TextBox
    Friend WithEvents lblPropietarioLotes As Brivitia.Controles.Label
    Friend WithEvents txtPropietarioTelefono As Brivitia.Controles.TextBox
    Friend WithEvents lblPropietarioTelefono As Brivitia.Controles.Label
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbNuevoVisitante As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbNuevoVehiculo As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtMarcaVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents lblEstadoSeguro As System.Windows.Forms.Label
    Friend WithEvents lblTipoAcceso As Brivitia.Controles.Label
    Friend WithEvents cmbTipoAcceso As Brivitia.Controles.ComboBox
    Public WithEvents tsbRegistrarSalida As System.Windows.Forms.ToolStripButton
    Friend WithEvents pcbFotoVisitante As System.Windows.Forms.PictureBox
    Friend WithEvents pcbFotoPropietario As System.Windows.Forms.PictureBox
    Friend WithEvents dgvVisitantes As Brivitia.Controles.DataGridView
    Friend WithEvents btnEliminarVisitante As Brivitia.Controles.Button
    Friend WithEvents btnInsertarVisitante As Brivitia.Controles.Button
    Friend WithEvents txtPropietarioCelular As Brivitia.Controles.TextBox
    Friend WithEvents lblPropietarioCelular As Brivitia.Controles.Label
    Friend WithEvents txtUltimoIngreso As Brivitia.Controles.TextBox
    Friend WithEvents lblFechaUltimoIngreso As Brivitia.Controles.Label
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents grbAutorizado As System.Windows.Forms.GroupBox
    Friend WithEvents bscCodigoAutorizante As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocAutorizante As Brivitia.Controles.Label
    Friend WithEvents bscNombreAutorizante As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreAutorizante As Brivitia.Controles.Label
    Friend WithEvents grbEntrevistado As System.Windows.Forms.GroupBox
End Class
End Namespace
