' Manages courts (Cancha records) through a list form with a grid, and the base class calls the
' overrides shown here. GetEntidad reads the court id from the first column of the selected grid
' row and loads that court through the Canchas rules. When updating, GetDetalle passes that court
' to the detail form; otherwise it passes a blank Cancha. FormatearGrilla labels and sizes the
' grid columns, and Borrar refuses to delete a court that has bookings (turnos).
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Imports Brivitia.Controles
Imports Brivitia.Win
Public Class ABMCanchas

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' Printing is not offered for this list, so the toolbar button is hidden once the base
        ' load has run.
        tsbImprimir.Visible = False

    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle

        ' Only the update state loads the selected court; any other state edits a new Cancha.
        If estado = StateForm.Update Then
            Return New ABMCanchasDetalle(CType(GetEntidad, Cancha))
        Else
            Return New ABMCanchasDetalle(New Cancha)
        End If
    End Function


    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Canchas
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        Dim cancha As New Cancha
        Dim canchas As New Canchas
        ' Takes the row of the first selected cell, so any selected cell picks its row; with
        ' nothing selected this index fails.
        Dim oRow As DataGridViewRow = dgvDatos.SelectedCells(0).OwningRow
        cancha = canchas.GetUna(Int32.Parse(oRow.Cells(0).Value.ToString()))
        oRow = Nothing
        Return cancha
    End Function

    Protected Overrides Sub FormatearGrilla()

        'Formateo de las columnas
        With Me.dgvDatos
            ' Columns are looked up by the enum name as text, so each name must match a column
            ' returned by the list query.
            .Columns(Entidad.Columnas.Eliminado.ToString).Visible = False
            'El servicio Lista devuelve los campos de la consulta formateados en un formato especial
            .Columns(Cancha.Columnas.IdCancha.ToString).HeaderText = "Cód. Cancha"
            .Columns(Cancha.Columnas.IdCancha.ToString).Width = 95
            .Columns(Cancha.Columnas.IdCancha.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(Cancha.Columnas.NombreCancha.ToString).HeaderText = "Descripción Cancha"
            .Columns(Cancha.Columnas.NombreCancha.ToString).Width = 150
            .Columns(Cancha.Columnas.Capacidad.ToString).HeaderText = "Capacidad"
            .Columns(Cancha.Columnas.Capacidad.ToString).Width = 90
            .Columns(Cancha.Columnas.Capacidad.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Cancha.Columnas.Habilitada.ToString).HeaderText = "Habilitada"
            .Columns(Cancha.Columnas.Habilitada.ToString).Width = 90
            .Columns(Cancha.Columnas.Habilitada.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(Cancha.Columnas.horausoDesde.ToString).HeaderText = "Hora Uso Desde"
            .Columns(Cancha.Columnas.horausoDesde.ToString).Width = 90
            .Columns(Cancha.Columnas.horausoDesde.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(Cancha.Columnas.horausoHasta.ToString).HeaderText = "Hora Uso Hasta"
            .Columns(Cancha.Columnas.horausoHasta.ToString).Width = 90
            .Columns(Cancha.Columnas.horausoHasta.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(Cancha.Columnas.NombreTipoCancha.ToString).HeaderText = "Tipo Cancha"
            .Columns(Cancha.Columnas.NombreTipoCancha.ToString).Width = 150
            ' This column is picked by position, so the fill setting depends on the column order
            ' of the query.
            .Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End With
    End Sub

    Private Function ValidarDelete(ByVal idCancha As Int32) As Boolean
        Dim rules As New Canchas
        Return rules.TieneTurnosAsociados(idCancha)
    End Function

    Protected Overrides Sub Borrar()
        ' If TieneTurnosAsociados reports bookings, the user is told and the base deletion never
        ' runs.
        If ValidarDelete(CInt(dgvDatos.SelectedCells.Item(0).OwningRow.Cells(0).Value)) Then
            MessageBox.Show("Esta cancha tiene turnos asociados. No se puede eliminar", "Canchas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MyBase.Borrar()
        End If

    End Sub


End Class
