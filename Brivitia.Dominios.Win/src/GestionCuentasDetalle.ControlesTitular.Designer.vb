Namespace Brivitia.Dominios.Win
Partial Public Class GestionCuentasDetalle
    Inherits BaseDetalle

    Friend WithEvents txtTotalDeuda As Brivitia.Controles.TextBox
    Friend WithEvents lblTotalDeuda As Brivitia.Controles.Label
    Friend WithEvents tbcGestAler As System.Windows.Forms.TabControl
    Friend WithEvents tbpGestiones As System.Windows.Forms.TabPage
    Friend WithEvents tbpAlertas As System.Windows.Forms.TabPage
    Friend WithEvents dgvGestiones As Brivitia.Controles.DataGridView
    Friend WithEvents dgvAlertas As Brivitia.Controles.DataGridView
    Friend WithEvents btnInsertarGestion As Brivitia.Controles.Button
    Friend WithEvents btnBorrarGestion As Brivitia.Controles.Button
    Friend WithEvents btnBorrarAlerta As Brivitia.Controles.Button
    Friend WithEvents btnInsertarAlerta As Brivitia.Controles.Button
    Friend WithEvents btnNotificaciones As Brivitia.Controles.Button
    Friend WithEvents btnActDesact As Brivitia.Controles.Button
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbNuevo As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbMail As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbOcultarAlertasPP As System.Windows.Forms.CheckBox
    Friend WithEvents tbpDeudas As System.Windows.Forms.TabPage
    Friend WithEvents dgvPlanPagos As Brivitia.Controles.DataGridView
    Friend WithEvents lblPromesaDePagoActiva As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox7 As Brivitia.Controles.TextBox
    Friend WithEvents Label8 As Brivitia.Controles.Label
    Friend WithEvents TextBox3 As Brivitia.Controles.TextBox
    Friend WithEvents Label4 As Brivitia.Controles.Label
    Friend WithEvents TextBox2 As Brivitia.Controles.TextBox
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents DateTimePicker2 As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label21 As Brivitia.Controles.Label
    Friend WithEvents TextBox16 As Brivitia.Controles.TextBox
    Friend WithEvents Label17 As Brivitia.Controles.Label
    Friend WithEvents dtpFechaDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents TextBox1 As Brivitia.Controles.TextBox
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents grbDatosTitular As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTipoTelefonoTenedor2 As Brivitia.Controles.ComboBox
    Friend WithEvents lblTelefono2Tenedor As Brivitia.Controles.Label
    Friend WithEvents cmbTipoTelefonoTenedor As Brivitia.Controles.ComboBox
    Friend WithEvents lblTelefono2 As Brivitia.Controles.Label
    Friend WithEvents txtTelefono2Tenedor As Brivitia.Controles.TextBox
    Friend WithEvents txtCorreoElectronicoTenedor As Brivitia.Controles.TextBox
    Friend WithEvents lblCorreoElectronicoTenedor As Brivitia.Controles.Label
    Friend WithEvents txtTelefono2 As Brivitia.Controles.TextBox
    Friend WithEvents TextBox19 As Brivitia.Controles.TextBox
    Friend WithEvents Label15 As Brivitia.Controles.Label
    Friend WithEvents TextBox15 As Brivitia.Controles.TextBox
    Friend WithEvents Label16 As Brivitia.Controles.Label
    Friend WithEvents TextBox14 As Brivitia.Controles.TextBox
    Friend WithEvents TextBox13 As Brivitia.Controles.TextBox
    Friend WithEvents Label14 As Brivitia.Controles.Label
    Friend WithEvents TextBox8 As Brivitia.Controles.TextBox
    Friend WithEvents Label9 As Brivitia.Controles.Label
    Friend WithEvents TextBox6 As Brivitia.Controles.TextBox
    Friend WithEvents Label7 As Brivitia.Controles.Label
    Friend WithEvents TextBox5 As Brivitia.Controles.TextBox
    Friend WithEvents Label6 As Brivitia.Controles.Label
    Friend WithEvents TextBox4 As Brivitia.Controles.TextBox
    Friend WithEvents Label5 As Brivitia.Controles.Label
    Friend WithEvents lblLocalidad As Brivitia.Controles.Label
    Friend WithEvents txtDomicilio As Brivitia.Controles.TextBox
End Class
End Namespace
