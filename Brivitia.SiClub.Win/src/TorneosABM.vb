''' <summary>
''' Adapts the shared list screen to tournaments. It hides printing and the row headers, supplies
''' the detail form, the rules and the selected Torneo, and formats the grid. GetDetalle loads the
''' selected tournament again by ID only in the Load state, and otherwise hands a new Torneo to the
''' detail form. The grid data carries tournament fields plus the tournament type name, so
''' FormatearGrilla mixes column names from both entities.
''' </summary>
Public Class TorneosABM

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.tsbImprimir.Visible = False

        '= Este es para q no aparesca el puntero en la grilla. 
        Me.dgvDatos.RowHeadersVisible = False
    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As Brivitia.Win.BaseDetalle
        If estado = Brivitia.Win.StateForm.Load Then
            Return New TorneosDetalle(CType(Me.GetEntidad(), Entidades.Torneo))
        Else
            Return New TorneosDetalle(New Entidades.Torneo())
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.Torneos
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        Dim rowSelected As DataGridViewRow
        ' The first selected cell decides the row. With nothing selected, SelectedCells(0) throws,
        ' so a selection is a precondition.
        rowSelected = Me.dgvDatos.SelectedCells(0).OwningRow

        ' The IdTorneo cell value is turned into text and parsed, so it must hold an integer
        ' before GetUno can load the record.
        Return New Reglas.Torneos().GetUno(Integer.Parse(rowSelected.Cells(Entidades.Torneo.Columnas.IdTorneo.ToString).Value().ToString()))

    End Function


    Protected Overrides Sub FormatearGrilla()

        With Me.dgvDatos
            'ID
            With .Columns(Entidades.Torneo.Columnas.IdTorneo.ToString)
                .HeaderText = "Código"
                .Width = 80
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With

            'NOMBRE
            With .Columns(Entidades.Torneo.Columnas.NombreTorneo.ToString)
                .HeaderText = "Nombre"
                .Width = 120
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End With

            'IdTipoTorneo
            With .Columns(Entidades.Torneo.Columnas.IdTipoTorneo.ToString)
                ' The type key stays in the data but is hidden, since the readable type name has
                ' its own column.
                .Visible = False
            End With

            'Tipo de torneo
            With .Columns(Entidades.TipoTorneo.Columnas.NombreTipoTorneo.ToString)
                .HeaderText = "Tipo"
                .Width = 120
            End With

            'Activo
            With .Columns(Entidades.Torneo.Columnas.Estado.ToString)
                .HeaderText = "Estado"
                .Width = 50
            End With

            'Fecha de Inicio
            With .Columns(Entidades.Torneo.Columnas.FechaInicio.ToString)
                .HeaderText = "Fecha Inicio"
                .Width = 80
            End With

            'Fecha de Fin
            With .Columns(Entidades.Torneo.Columnas.FechaFin.ToString)
                .HeaderText = "Fecha Fin"
                .Width = 80
            End With
            'Max. Jugadores
            With .Columns(Entidades.Torneo.Columnas.MaximoJugadores.ToString)
                .HeaderText = "Max. Jugadores"
                .Width = 80
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With

        End With
    End Sub


End Class
