''' <summary>
''' Adapts the shared list screen to tournament types by supplying the detail form, the rules object
''' and the selected entity, and by labelling the grid columns. GetDetalle calls GetEntidad only in
''' the Load state. In that state the selected record is loaded again by its ID through the rules'
''' GetUno. Any other state starts a blank TipoTorneo.
''' </summary>
Public Class TiposTorneosABM

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.tsbImprimir.Visible = False
    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As Brivitia.Win.BaseDetalle
        If estado = Brivitia.Win.StateForm.Load Then
            Return New TiposTorneosDetalle(CType(Me.GetEntidad(), Entidades.TipoTorneo))
        Else
            Return New TiposTorneosDetalle(New Entidades.TipoTorneo())
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.TiposTorneos
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        ' Uses the row of the first selected cell, so at least one cell must be selected. The ID
        ' column is read by the enum member name and parsed, so the cell must hold an integer.
        Dim rowSelected As DataGridViewRow = Me.dgvDatos.SelectedCells(0).OwningRow
        Return New Reglas.TiposTorneos().GetUno(Integer.Parse(rowSelected.Cells(Entidades.TipoTorneo.Columnas.IdTipoTorneo.ToString).Value().ToString()))

    End Function

    Protected Overrides Sub FormatearGrilla()

        ' Columns are looked up by the Columnas enum names, so each name must match a column of
        ' the bound data or the lookup fails.
        With Me.dgvDatos
            'ID
            With .Columns(Entidades.TipoTorneo.Columnas.IdTipoTorneo.ToString)
                .HeaderText = "Código"
                .Width = 80
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With

            'NOMBRE
            With .Columns(Entidades.TipoTorneo.Columnas.NombreTipoTorneo.ToString)
                .HeaderText = "Nombre"
                .Width = 120
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End With

            'HANDICAP AL 85%
            With .Columns(Entidades.TipoTorneo.Columnas.HandicapAl85.ToString)
                .HeaderText = "Handicap al 85%"
                .Width = 80

            End With
        End With
    End Sub

End Class
