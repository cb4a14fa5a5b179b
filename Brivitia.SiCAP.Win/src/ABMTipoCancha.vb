' List form for court types, built on BaseABM, with printing hidden. Opening a record builds an
' ABMTipoCanchaDetalle: for updates it holds the entity loaded from the selected grid row,
' otherwise it holds a new TipoCancha. The record id is always read from the first cell of the
' selected row. Deleting asks the rules whether courts still use the type, and shows a message
' instead of deleting when they do.
Imports Brivitia.Controles
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Public Class ABMTipoCancha
    Inherits BaseABM


    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.tsbImprimir.Visible = False
    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle

        Dim detalle As BaseDetalle
        ' Only Actualizar loads the selected record; every other state gets an empty TipoCancha.
        If (estado = StateForm.Actualizar) Then
            detalle = New ABMTipoCanchaDetalle(DirectCast(GetEntidad(), TipoCancha))
        Else
            detalle = New ABMTipoCanchaDetalle(New TipoCancha)
        End If

        Return detalle
    End Function

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.TiposCancha()
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.SiCAP.Entidades.Entidad
        Dim entidad As New TipoCancha
        Dim reglas As New TiposCancha
        Dim fila As DataGridViewRow

        ' Any selected cell identifies its row, and cell 0 of that row is taken as the id.
        fila = Me.dgvDatos.SelectedCells(0).OwningRow
        ' The cell value goes through its text, so a cell holding 3 becomes GetUna(3).
        entidad = reglas.GetUna(Integer.Parse(fila.Cells(0).Value.ToString))
        fila = Nothing

        Return entidad
    End Function

    Protected Overrides Sub FormatearGrilla()
        With Me.dgvDatos
            .Columns(TipoCancha.Columnas.idTipoCancha.ToString()).HeaderText = "Cód. Tpo. Cancha"
            .Columns(TipoCancha.Columnas.idTipoCancha.ToString()).Width = 95
            .Columns(TipoCancha.Columnas.idTipoCancha.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(TipoCancha.Columnas.NombreTipoCancha.ToString()).HeaderText = "Descripcion Tpo. Cancha"
            .Columns(TipoCancha.Columnas.NombreTipoCancha.ToString()).Width = 250

            ' The column at index 1 fills whatever width the grid has left.
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End With
    End Sub


    Private Function ValidarDelete(ByVal idTipoCancha As Integer) As Boolean

        ' True means associated courts exist, so True blocks the delete.
        Return New TiposCancha().TieneCanchasAsociadas(idTipoCancha)

    End Function


    Protected Overrides Sub Borrar()

        'Antes de borrar validamos si hay canchas asociadas a este Tpo de cancha
        If ValidarDelete(CInt(Me.dgvDatos.SelectedCells(0).OwningRow.Cells(0).Value)) Then
            MessageBox.Show("Este Tipo de Cancha tiene asociada/s cancha/s. No se puede eliminar", "Canchas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            'Si no tiene canchas asociadas se borra
            MyBase.Borrar()
        End If

    End Sub

End Class
End Namespace
