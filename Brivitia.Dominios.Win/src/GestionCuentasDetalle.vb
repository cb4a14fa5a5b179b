Imports Brivitia.Entidades

Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GestionCuentasDetalle
    Inherits Brivitia.Dominios.Win.BaseDetalle

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Amount and update columns alternate in pairs that share a number, such as Importe6 with
    ''' Actualizacion6, and run up to 12. Importe5 has no Actualizacion5 declared, so it stands
    ''' alone. Each field holds Nothing until a column object is assigned. The WithEvents modifier
    ''' makes any handler bound with a Handles clause on one of these columns follow the field when
    ''' a new column object is assigned to it.
    ''' </summary>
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
    ''' <summary>
    ''' The pp-prefixed columns form a separate group. Their names are used as they stand, and
    ''' nothing in these declarations ties them to a data source or fixes their order in a grid.
    ''' </summary>
    Friend WithEvents ppFechaCarta1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaLiquidacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCarta3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaUltimaModificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaActualizadoAl As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaCobro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppImporteCobrado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDarDeBaja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppIdPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppLocalidad2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppIdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ppFechaVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Friend access lets other code in the same assembly read or set these columns' properties
    ''' directly, without going through another member of this class.
    ''' </summary>
    Friend WithEvents Accion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cuenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdTipoImpuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdMunicipio As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These are fields of a designer-generated partial class, so the Windows Forms designer
    ''' normally keeps them in step with the layout it maintains. Removing or renaming one by hand
    ''' breaks any Handles clause or other code that refers to it by name.
    ''' </summary>
    Friend WithEvents FechaPago As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
