' Designer-side declarations for a detail form built on BaseDetalle: it holds the control fields
' and the component container, and overrides Dispose so that container is released along with the
' form. The fields are declared WithEvents so event handlers elsewhere in the class can attach to
' them with Handles clauses.
Imports Brivitia.SiCAP.Win.AdminIngresoEgreso
Imports Brivitia.SiCAP.Comun
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AdminIngresoEgreso
    Inherits BaseDetalle

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even when disposing the container throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed container
            ' is left alone; it is also skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents bscNroDocPersona As Controles.Buscador
    Friend WithEvents Label1 As Controles.Label
    Friend WithEvents txtTipoAcceso As Controles.TextBox
    Friend WithEvents Label10 As Controles.Label
    Friend WithEvents grbProveedor As System.Windows.Forms.GroupBox
    Friend WithEvents bscNroDocProv As Controles.Buscador
    Friend WithEvents lblNroDocProveedor As Controles.Label
    Friend WithEvents bscProveedor As Controles.Buscador
    Friend WithEvents lblNombreProveedor As Controles.Label
    Friend WithEvents cmbTipoDocProv As Controles.ComboBox
    Friend WithEvents lblTipoDocProveedor As Controles.Label
    Friend WithEvents cmbAreasComunes As Controles.ComboBox
    Friend WithEvents Label5 As Controles.Label
    Friend WithEvents btnRefrescar As System.Windows.Forms.Button
    Friend WithEvents dtpFechaVtoInduccSeguridad As Controles.DateTimePicker
    Friend WithEvents grbDatosPersona As System.Windows.Forms.GroupBox
    Friend WithEvents lblFechaVtoInduccSeguridad As System.Windows.Forms.Label
    Friend WithEvents pcbFoto As System.Windows.Forms.PictureBox

    Private _publicos As Publicos
End Class
End Namespace
