' Declares the designer-generated half of a detail form derived from BaseDetalle: disposal of its
' component container, and the fields behind its combo boxes, labels, text boxes, Buscador
' controls, check box, buttons, group box, file dialog, tooltip and data-grid columns. Every
' control field is Friend WithEvents, so event handlers elsewhere in the partial class can bind
' with Handles clauses. Besides the controls, the class holds two Publicos fields that are typed
' differently on purpose, as their own comments explain.
Imports Brivitia.Win
Imports Brivitia.Controles
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ControlAccesosPersonasDetalle
    Inherits BaseDetalle

    'Descripción: Limpia los recursos que se estén utilizando.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws, so the base form always releases its own resources.
        Try
            ' When disposing is False the call comes from finalization, and managed components
            ' must not be touched, so only the base cleanup runs. The container is also skipped
            ' when it is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets BaseDetalle and the underlying form apply the same
            ' managed-versus-finalizer rule to their own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes the field a property whose setter rewires Handles-clause handlers whenever
    ''' a new control is assigned. Friend scope lets other code in the same assembly reach these
    ''' controls directly.
    ''' </summary>
    Friend WithEvents cmbTipoDocEntrevistante As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocEntrevistante As Brivitia.Controles.Label
    Friend WithEvents grbSolicitaDatosCarga As System.Windows.Forms.GroupBox
    Friend WithEvents txtKilos As Brivitia.Controles.TextBox
    Friend WithEvents lblKilos As Brivitia.Controles.Label
    Friend WithEvents txtCarga As Brivitia.Controles.TextBox
    Friend WithEvents lblCarga As Brivitia.Controles.Label
    Friend WithEvents txtNroRemito As Brivitia.Controles.TextBox
    Friend WithEvents lblNroRemito As Brivitia.Controles.Label
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents bscNroDocPersona As Brivitia.Controles.Buscador
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents bscPersonaNombre As Brivitia.Controles.Buscador
    Friend WithEvents chbCaminando As Brivitia.Controles.CheckBox
    Friend WithEvents btnLimpiarImagen As Brivitia.Controles.Button
    Friend WithEvents btnBuscarImagen As Brivitia.Controles.Button
    Friend WithEvents ofdArchivos As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tlpInfo As System.Windows.Forms.ToolTip
    Friend WithEvents btnLimpiarImagenProp As Brivitia.Controles.Button
    Friend WithEvents btnBuscarImagenProp As Brivitia.Controles.Button
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbTipoDocPersona As Brivitia.Controles.ComboBox
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents bscCodigoPropietario As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocPropietario As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDocPropietario As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocPropietario As Brivitia.Controles.Label
    ''' <summary>
    ''' The grid columns are kept as fields so code can address each column by name instead of by
    ''' index or string key. Names such as Localidad, Proveedor and idProveedor lack the col prefix
    ''' but work the same way.
    ''' </summary>
    Friend WithEvents colTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNroDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' colFoto is the only image column in this set. Its cells display an image object, while every
    ''' other column declared here shows text.
    ''' </summary>
    Friend WithEvents colFoto As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colFechaUltimoAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFechaNacimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIdLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Localidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCelular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTelefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCorreoElectronico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colObservacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFechaAlta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Activo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocPersona As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreTipoAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idAreaComun As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaVtoInduccSeguridad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents idProveedor As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Private"

#Region "Campos"

    ''' <summary>
    ''' The unqualified Publicos resolves through the enclosing Brivitia.SiCAP.Win, Brivitia.SiCAP and
    ''' Brivitia namespaces before the Imports are searched. It may therefore name a different type
    ''' than Brivitia.Win.Publicos.
    ''' </summary>
    Private _publicos As Publicos


#End Region

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' This field is fully qualified so it always refers to Brivitia.Win.Publicos, whatever the
    ''' unqualified Publicos above resolves to.
    ''' </summary>
    Private _PublicosBrivitia As Brivitia.Win.Publicos

#End Region

#Region "Propiedades Heredadas"
#Region "Propiedades Heredadas Visibles"

#End Region
#End Region

#Region "Métodos Heredados"
#Region "Métodos Heredados Invisibles"

#End Region
#End Region

End Class
End Namespace
