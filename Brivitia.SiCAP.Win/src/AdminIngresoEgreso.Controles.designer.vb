Namespace Brivitia.SiCAP.Win
Partial Class AdminIngresoEgreso
    Inherits BaseDetalle

    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDocPersona As Brivitia.Controles.ComboBox
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents bscPersonaNombre As Brivitia.Controles.Buscador
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbNuevoVehiculo As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbNuevaPersona As System.Windows.Forms.ToolStripButton
    Friend WithEvents dtpFechaHoraIngreso As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaIngreso As Brivitia.Controles.Label
    Friend WithEvents grbDatosVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents dtpFechaVencimientoSeguro As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblEstadoSeguro As System.Windows.Forms.Label
    Friend WithEvents txtMarcaVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtColorVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblColorVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtModeloVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblModeloVehiculo As Brivitia.Controles.Label
    Friend WithEvents bscPatente As Brivitia.Controles.Buscador
    Friend WithEvents grbResponsable As System.Windows.Forms.GroupBox
    Friend WithEvents txtCelular As Brivitia.Controles.TextBox
    Friend WithEvents lblCelular As Brivitia.Controles.Label
    Friend WithEvents txtTelefonoPropietario As Brivitia.Controles.TextBox
    Friend WithEvents lblTelefonoPropietario As Brivitia.Controles.Label
    Friend WithEvents bscNroDocResponsable As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocPropietario As Brivitia.Controles.Label
    Friend WithEvents bscResponsableNombre As Brivitia.Controles.Buscador
    Friend WithEvents lblNombrePropietario As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDocEmpleado As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocPropietario As Brivitia.Controles.Label
    Friend WithEvents txtObservacion As Brivitia.Controles.TextBox
    Friend WithEvents Label4 As Brivitia.Controles.Label
    Friend WithEvents chbCaminando As Brivitia.Controles.CheckBox
    Friend WithEvents grbSalida As System.Windows.Forms.GroupBox
    Friend WithEvents chbCaminandoEgreso As Brivitia.Controles.CheckBox
    Friend WithEvents dtpFechaVencimientoSeguroEgreso As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblEstadoSeguroEgreso As System.Windows.Forms.Label
    Friend WithEvents txtMarcaEgreso As Brivitia.Controles.TextBox
    Friend WithEvents Label6 As Brivitia.Controles.Label
    Friend WithEvents txtColorEgreso As Brivitia.Controles.TextBox
    Friend WithEvents Label7 As Brivitia.Controles.Label
    Friend WithEvents txtModeloEgreso As Brivitia.Controles.TextBox
    Friend WithEvents Label8 As Brivitia.Controles.Label
    Friend WithEvents bscPatenteEgreso As Brivitia.Controles.Buscador
    Friend WithEvents Label9 As Brivitia.Controles.Label
    Public WithEvents tsbRegistrarSalida As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbIngreso As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAccesoDenegado As System.Windows.Forms.Button
    Friend WithEvents btnAccesoPermitido As System.Windows.Forms.Button
    Friend WithEvents rtbDatos As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dtpVTV As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblVTV As System.Windows.Forms.Label
    Friend WithEvents dtpRUTA As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblRUTA As System.Windows.Forms.Label
    Friend WithEvents lnkPatente As Brivitia.Controles.LinkLabel
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
End Namespace
