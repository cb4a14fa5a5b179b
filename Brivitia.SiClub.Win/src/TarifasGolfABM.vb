''' <summary>
''' An inherited list form for golf tariffs that supplies its base with tariff-specific parts: the
''' rules object, a detail form for creating or editing, the entity for the selected grid row, and
''' the grid's column layout.
''' </summary>
Public Class TarifasGolfABM

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' Set after the base load runs, so the print button ends hidden whatever the base load did
        ' with it.
        Me.tsbImprimir.Visible = False
    End Sub

    Protected Overrides Function GetDetalle(estado As Brivitia.Win.StateForm) As Brivitia.Win.BaseDetalle
        Dim detalle As TarifasGolfDetalle
        ' On Alta the detail edits a new empty TarifaGolf; in any other state it edits the tariff
        ' loaded for the selected row, so those states need a selected row.
        If estado = Brivitia.Win.StateForm.Alta Then
            detalle = New TarifasGolfDetalle(New Brivitia.SiClub.Entidades.TarifaGolf)
        Else
            detalle = New TarifasGolfDetalle(CType(Me.GetEntidad, Entidades.TarifaGolf))
        End If
        Return detalle
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.TarifasGolf
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        ' Needs at least one selected cell. The id is read as text from the row's IdTarifaGolf
        ' cell and parsed, so a non-integer value makes Integer.Parse throw; the tariff is then
        ' fetched through GetUno rather than built from the grid.
        Dim row = Me.dgvDatos.SelectedCells(0).OwningRow
        Dim TraspasoTitulo = New Brivitia.SiClub.Reglas.TarifasGolf().GetUno( _
        Integer.Parse(row.Cells(Brivitia.SiClub.Entidades.TarifaGolf.Columnas.IdTarifaGolf.ToString).Value.ToString))
        row = Nothing
        Return TraspasoTitulo
    End Function

    Protected Overrides Sub FormatearGrilla()

        With CType(Me.dgvDatos, Brivitia.Controles.DataGridView)

            With .Columns()

                ' Columns are found by the Columnas member names as strings, so the grid's column
                ' names must match them.
                .Item(Entidades.TarifaGolf.Columnas.IdTarifaGolf.ToString).HeaderText = "Código"
                .Item(Entidades.TarifaGolf.Columnas.IdTarifaGolf.ToString).Width = 80
                .Item(Entidades.TarifaGolf.Columnas.IdTarifaGolf.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Item(Entidades.TarifaGolf.Columnas.NombreTarifaGolf.ToString).HeaderText = "Nombre"
                .Item(Entidades.TarifaGolf.Columnas.NombreTarifaGolf.ToString).Width = 120
                ' Fill makes the name column take the grid's leftover width, while the numeric
                ' columns keep fixed widths.
                .Item(Entidades.TarifaGolf.Columnas.NombreTarifaGolf.ToString).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                .Item(Entidades.TarifaGolf.Columnas.MontoSugerido.ToString).HeaderText = "Monto sugerido"
                .Item(Entidades.TarifaGolf.Columnas.MontoSugerido.ToString).Width = 80
                .Item(Entidades.TarifaGolf.Columnas.MontoSugerido.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Item(Entidades.TarifaGolf.Columnas.AñosDesde.ToString).HeaderText = "Años desde"
                .Item(Entidades.TarifaGolf.Columnas.AñosDesde.ToString).Width = 50
                .Item(Entidades.TarifaGolf.Columnas.AñosDesde.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Item(Entidades.TarifaGolf.Columnas.AñosHasta.ToString).HeaderText = "Años hasta"
                .Item(Entidades.TarifaGolf.Columnas.AñosHasta.ToString).Width = 50
                .Item(Entidades.TarifaGolf.Columnas.AñosHasta.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            End With
        End With
    End Sub

End Class
