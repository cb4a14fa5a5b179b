' Shows fuel types in a read-only grid and opens their detail form, on top of BaseABM2. OnLoad
' adds an inline filter on the description column. GetReglas gives the TiposCombustibles client.
' GetEntidad loads the entity for the active grid row. GetDetalle builds the detail form with that
' entity or with a new one. FormatearGrilla sets captions, widths and alignment, and locks every
' column against editing.
Imports Brivitia.Win
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Ayudantes

Public Class TiposCombustiblesABM : Inherits BaseABM2

#Region "Propiedades"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Ayudante.Grilla.AgregarFiltroEnLinea(dgvDatos, New String() {TipoCombustible.Columnas.DescripcionTipoCombustible.ToString})
    End Sub

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        Return New TiposCombustibles
    End Function
    Protected Overrides Function GetEntidad() As Entidades.Entidad
        Dim dr As Infragistics.Win.UltraWinGrid.UltraGridRow
        dr = dgvDatos.ActiveRow
        ' The id is read from the row's IdTipoCombustible cell as text and parsed as Int32. The
        ' full entity is then fetched through a new TiposCombustibles client instead of being
        ' built from the grid cells.
        Return DirectCast(GetReglas(), TiposCombustibles).GetUno(Int32.Parse(dr.Cells(TipoCombustible.Columnas.IdTipoCombustible.ToString).Value.ToString))
    End Function

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        ' Only the Actualizar state loads the selected row. Any other state gets an empty
        ' TipoCombustible, which the detail form treats as a new record.
        If estado = StateForm.Actualizar Then
            Return New TiposCombustiblesDetalle(GetEntidad)
        Else
            Return New TiposCombustiblesDetalle(New TipoCombustible)
        End If
    End Function

#End Region

#Region "Metodos"

    Protected Overloads Overrides Sub FormatearGrilla()
        Dim oBand As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim enumerador As Infragistics.Win.UltraWinGrid.ColumnEnumerator

        oBand = dgvDatos.DisplayLayout.Bands(0)
        enumerador = oBand.Columns.GetEnumerator
        'Hago que ninguna columna se pueda Editar, ya que es un Consulta solamente
        While enumerador.MoveNext
            ' ActivateOnly lets a cell be selected and copied but not edited.
            enumerador.Current.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        End While

        oBand.Columns(TipoCombustible.Columnas.IdTipoCombustible.ToString()).Header.Caption = "Código"
        oBand.Columns(TipoCombustible.Columnas.IdTipoCombustible.ToString()).Width = 80
        oBand.Columns(TipoCombustible.Columnas.IdTipoCombustible.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        oBand.Columns(TipoCombustible.Columnas.DescripcionTipoCombustible.ToString()).Header.Caption = "Descripción"
        oBand.Columns(TipoCombustible.Columnas.DescripcionTipoCombustible.ToString()).Width = 250

        oBand = Nothing
        enumerador = Nothing
    End Sub

#End Region
End Class
