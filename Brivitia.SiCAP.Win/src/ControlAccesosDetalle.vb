' Declares the controls and component container of a detail screen derived from BaseDetalle, and
' releases them on disposal. The screen has document-type combo boxes, document-number and name
' search boxes for an interviewee and for an owner, text boxes for kilos, cargo and delivery-note
' number, and a set of grid columns. Dispose frees the component container before handing off to
' the base class.
Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ControlAccesosDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs even if disposing the container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose (disposing True), not from a
            ' finalizer. The Nothing check covers a container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Always runs last, so the base class releases its own resources after this class's
            ' container is gone.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clauses bound to them follow the
    ''' field. Assigning a new control to a field moves its handlers to that control.
    ''' </summary>
    Friend WithEvents bscNombreEntrevistante As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreEntrevistante As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDocVisita As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocVisitante As Brivitia.Controles.Label
    Friend WithEvents bscNroDocEntrevistante As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocEntrevistante As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDocEntrevistante As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocEntrevistante As Brivitia.Controles.Label
    Friend WithEvents grbSolicitaDatosCarga As System.Windows.Forms.GroupBox
    Friend WithEvents txtKilos As Brivitia.Controles.TextBox
    Friend WithEvents lblKilos As Brivitia.Controles.Label
    Friend WithEvents txtCarga As Brivitia.Controles.TextBox
    Friend WithEvents lblCarga As Brivitia.Controles.Label
    Friend WithEvents txtNroRemito As Brivitia.Controles.TextBox
    Friend WithEvents lblNroRemito As Brivitia.Controles.Label
    Friend WithEvents colTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNroDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' colFoto is the only image column here. The other columns are text columns, so they show
    ''' their values as text.
    ''' </summary>
    Friend WithEvents colFoto As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colFechaUltimoAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTipoDocVisitante As System.Windows.Forms.DataGridViewTextBoxColumn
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
    ''' <summary>
    ''' Two of the owner search boxes use the Buscador2 type, while the number search box uses
    ''' Buscador. Code that walks these controls must handle both types.
    ''' </summary>
    Friend WithEvents bscPropietarioCodigo As Brivitia.Controles.Buscador2
    Friend WithEvents bscPropietarioCliente As Brivitia.Controles.Buscador2
    Friend WithEvents bscPropietarioNroDoc As Brivitia.Controles.Buscador
    Friend WithEvents lblPropietarioNroDoc As Brivitia.Controles.Label
    Friend WithEvents cmbPropietarioTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblPropietarioTipoDoc As Brivitia.Controles.Label

    ''' <summary>
    ''' Publicos here and Brivitia.Win.Publicos on the field below are different types that share a
    ''' simple name. The full qualification on the third field is what keeps them apart, so it must
    ''' stay if imports change.
    ''' </summary>
    Private _publicos As Publicos
    ''' <summary>
    ''' Starts as False because Boolean fields default to False in Visual Basic.
    ''' </summary>
    Private _estaCargando As Boolean
    Private _PublicosBrivitia As Brivitia.Win.Publicos
End Class
End Namespace
