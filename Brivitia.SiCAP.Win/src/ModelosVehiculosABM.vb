' A list form for vehicle models that works like the brands list. It supplies a ModelosVehiculos
' rules object and a ModelosVehiculosDetalle form. When editing, it reloads the model whose id is
' in the first cell of the selected row. It hides the print button and labels both the model and
' brand columns of the grid.
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Public Class ModelosVehiculosABM
    Inherits BaseABM

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' This runs after the base OnLoad, so the print button stays hidden whatever that load
        ' sets.
        Me.tsbImprimir.Visible = False
    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As Brivitia.SiCAP.Win.BaseDetalle
        Dim frm As BaseDetalle
        If (estado = StateForm.Actualizar) Then
            frm = New ModelosVehiculosDetalle(CType(GetEntidad(), ModeloVehiculo))
        Else
            frm = New ModelosVehiculosDetalle(New ModeloVehiculo())
        End If

        Return frm
    End Function

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New ModelosVehiculos()
    End Function

    ''' <summary>
    ''' Needs at least one selected cell, and the first cell of its row must parse as an integer id.
    ''' Otherwise this throws.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Brivitia.SiCAP.Entidades.Entidad
        Dim vehiculos As New ModeloVehiculo()
        Dim _dao As New ModelosVehiculos()
        Dim row As DataGridViewRow = dgvDatos.SelectedCells(0).OwningRow
        Dim entidad As ModeloVehiculo = _dao.GetUna(Integer.Parse(row.Cells(0).Value.ToString))
        row = Nothing
        Return entidad
    End Function

    Protected Overrides Sub FormatearGrilla()
        With dgvDatos
            ' The first two columns are found by position, while the brand columns are found by
            ' their Columnas names. Reordering the data source would put the headers on the wrong
            ' columns.
            .Columns(0).HeaderText = "Nro. Modelo"
            .Columns(0).Width = 70

            .Columns(1).HeaderText = "Descripcion Modelo"
            .Columns(1).Width = 250

            .Columns(ModeloVehiculo.Columnas.IdMarcaVehiculo.ToString()).HeaderText = "Nro. Marca"
            .Columns(ModeloVehiculo.Columnas.IdMarcaVehiculo.ToString()).Width = 70
            .Columns(ModeloVehiculo.Columnas.IdMarcaVehiculo.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(ModeloVehiculo.Columnas.NombreMarcaVehiculo.ToString()).HeaderText = "Descripcion Marca"
            .Columns(ModeloVehiculo.Columnas.NombreMarcaVehiculo.ToString()).Width = 250

            ' Column index 3 takes whatever width is left.
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End With
    End Sub

End Class
End Namespace
