Namespace Brivitia.Dominios.Win
Partial Class GestionCuentasTasaDetalle
    Inherits Brivitia.Dominios.Win.BaseDetalle

    Friend WithEvents grbDatosTitular As System.Windows.Forms.GroupBox
    Friend WithEvents txtContribuyente As Brivitia.Controles.TextBox
    Friend WithEvents lblTitular As Brivitia.Controles.Label
    Friend WithEvents txtDomicilio As Brivitia.Controles.TextBox
    Friend WithEvents lblDomicilio As Brivitia.Controles.Label
    Friend WithEvents lblLocalidad As Brivitia.Controles.Label
    Friend WithEvents grbTenedorVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents txtDomicilio2 As Brivitia.Controles.TextBox
    Friend WithEvents lblDomicilio2 As Brivitia.Controles.Label
    Friend WithEvents txtTelefono2 As Brivitia.Controles.TextBox
    Friend WithEvents lblTelefono2 As Brivitia.Controles.Label
    Friend WithEvents txtNombre As Brivitia.Controles.TextBox
    Friend WithEvents grbDatosVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents txtMarcaModelo As Brivitia.Controles.TextBox
    Friend WithEvents lblMarcaModelo As Brivitia.Controles.Label
    Friend WithEvents txtAnioVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblAnioVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtTotalDeuda As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalDeuda As Brivitia.Controles.Label
    Friend WithEvents tbcGestAler As System.Windows.Forms.TabControl
    Friend WithEvents tbpGestiones As System.Windows.Forms.TabPage
    Friend WithEvents tbpAlertas As System.Windows.Forms.TabPage
    Friend WithEvents btnInsertarGestion As Brivitia.Controles.Button
    Friend WithEvents btnBorrarGestion As Brivitia.Controles.Button
    Friend WithEvents btnBorrarAlerta As Brivitia.Controles.Button
    Friend WithEvents btnInsertarAlerta As Brivitia.Controles.Button
    Friend WithEvents btnNotificaciones As Brivitia.Controles.Button
    Friend WithEvents btnActDesact As Brivitia.Controles.Button
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbNuevo As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbMail As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtTelefono2Tenedor As Brivitia.Controles.TextBox
    Friend WithEvents lblTelefono2Tenedor As Brivitia.Controles.Label
    Friend WithEvents txtCorreoElectronicoTenedor As Brivitia.Controles.TextBox
    Friend WithEvents lblCorreoElectronicoTenedor As Brivitia.Controles.Label
    Friend WithEvents grbObservaciones As System.Windows.Forms.GroupBox
    Friend WithEvents txtObservacion2 As Brivitia.Controles.TextBox
    Friend WithEvents lblObservacion2 As Brivitia.Controles.Label
    Friend WithEvents txtObservacion1 As Brivitia.Controles.TextBox
    Friend WithEvents lblObservacion1 As Brivitia.Controles.Label
    Friend WithEvents chbOcultarAlertasPP As System.Windows.Forms.CheckBox
    Friend WithEvents tbpDeudas As System.Windows.Forms.TabPage
    Friend WithEvents lblPromesaDePagoActiva As System.Windows.Forms.Label
    Friend WithEvents txtObservacionTelefonoTenedor2 As Brivitia.Controles.TextBox
    Friend WithEvents txtObservacionTelefonoTenedor As Brivitia.Controles.TextBox
    Friend WithEvents cmbTipoTelefonoTenedor2 As Brivitia.Controles.ComboBox
    Friend WithEvents cmbTipoTelefonoTenedor As Brivitia.Controles.ComboBox
    Friend WithEvents btnTelefono As System.Windows.Forms.Button
    Friend WithEvents btnTelefono2 As System.Windows.Forms.Button
    Friend WithEvents TextBox5 As Brivitia.Controles.TextBox
    Friend WithEvents Label5 As Brivitia.Controles.Label
    Friend WithEvents TextBox3 As Brivitia.Controles.TextBox
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents dgvPlanPagos As Brivitia.Controles.DataGridView
    Friend WithEvents dgvAlertas As Brivitia.Controles.DataGridView
    Friend WithEvents alFechaAlerta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alMotivoAlerta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alDesactivar As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
End Namespace
