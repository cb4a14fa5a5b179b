#Region "Imports"

Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Ayudantes
Imports Brivitia.Controles

#End Region

Namespace Brivitia.Dominios.Win
Partial Public Class GestionCuentasTasaDetalle
    Inherits BaseDetalle

    Friend WithEvents alPrioridadAlta As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents alTitular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alPatenteVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alIdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alIdAlerta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alNombreLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alTipoNotificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdTipoImpuesto2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdMunicipio2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvGestiones As Brivitia.Controles.DataGridView
    Friend WithEvents gFechaRealizado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gDescripcionGestion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gFechaUltimaModificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gIdGestion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gIdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdTipoImpuesto1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdMunicipio1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gTipoNotificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As Brivitia.Controles.Label
    Friend WithEvents TextBox4 As Brivitia.Controles.TextBox
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents TextBox2 As Brivitia.Controles.TextBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents TextBox1 As Brivitia.Controles.TextBox
    Friend WithEvents ppPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppImporteAproximado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImporteActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Observaciones As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Actualizacion12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImporteAproximado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaLiquidacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaUltimaModificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaActualizadoAl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCobro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppImporteCobrado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDarDeBaja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppIdPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDato As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
