''' <summary>
''' Lists the CondicionIngBrutos records in a grid, hides the print button and sets the column
''' captions and widths. When a record is to be updated, GetEntidad takes the code from the active
''' row and reloads the full record through Cliente.CondicionesIngresosBrutos. GetDetalle passes
''' that record to a CondicionesIngresosBrutosDetalle. For every other state, GetDetalle gives the
''' detail a new empty CondicionIngBrutos. GetReglas supplies the base form with this entity's
''' client object.
''' </summary>
Public Class CondicionesIngresosBrutosABM
    Inherits BaseABM2

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        Me.BotonImprimir.Visible = False
    End Sub


    ''' <summary>
    ''' Only StateForm.Actualizar depends on the selected row. Insert and any other state start the
    ''' detail from a blank entity.
    ''' </summary>
    Protected Overrides Function GetDetalle(estado As StateForm) As BaseDetalle
        Dim detalle As BaseDetalle
        If (estado = StateForm.Actualizar) Then
            ' The cast matches because GetEntidad returns the value it holds in a
            ' CondicionIngBrutos variable.
            detalle = New CondicionesIngresosBrutosDetalle(DirectCast(GetEntidad(), Brivitia.CysaBex.Entidades.CondicionIngBrutos))
        Else
            detalle = New CondicionesIngresosBrutosDetalle(New Brivitia.CysaBex.Entidades.CondicionIngBrutos)
        End If
        Return detalle
    End Function

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        ' Each call returns a fresh client instance.
        Return New Cliente.CondicionesIngresosBrutos()
    End Function

    Protected Overrides Function GetEntidad() As Entidades.Entidad
        MyBase.GetEntidad()
        Dim obj As New Entidades.CondicionIngBrutos
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        row = Me.dgvDatos.ActiveRow
        ' The code comes from the active row. This throws if no row is active, or if the
        ' value does not fit in a Short.
        obj.IdCondicionIngresosBrutos = Short.Parse(row.Cells(Entidades.CondicionIngBrutos.Columnas.IdCondicionIngresosBrutos.ToString).Value.ToString)
        ' Only the code is read from the grid. The object is then swapped for the one GetUno
        ' loads, so the detail works on stored data and not on the grid's copy.
        obj = New Cliente.CondicionesIngresosBrutos().GetUno(obj.IdCondicionIngresosBrutos)
        row = Nothing
        Return obj
    End Function

    ''' <summary>
    ''' Column keys come from the Columnas enum names via ToString, so they must match the grid's
    ''' keys or the lookup fails. The code and Activo columns are 70 wide, and both name columns are
    ''' 250. Only the code column is centered.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.dgvDatos.DisplayLayout.Bands(0)
        band.Columns(Entidades.CondicionIngBrutos.Columnas.IdCondicionIngresosBrutos.ToString).Header.Caption = "Código"
        band.Columns(Entidades.CondicionIngBrutos.Columnas.IdCondicionIngresosBrutos.ToString).Width = 70
        band.Columns(Entidades.CondicionIngBrutos.Columnas.IdCondicionIngresosBrutos.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns(Entidades.CondicionIngBrutos.Columnas.NombreCondicionIngresosBrutos.ToString).Header.Caption = "Nombre"
        band.Columns(Entidades.CondicionIngBrutos.Columnas.NombreCondicionIngresosBrutos.ToString).Width = 250
        band.Columns(Entidades.CondicionIngBrutos.Columnas.NombreCondicionIngresosBrutosAbrev.ToString).Header.Caption = "Nombre Abrev."
        band.Columns(Entidades.CondicionIngBrutos.Columnas.NombreCondicionIngresosBrutosAbrev.ToString).Width = 250
        band.Columns(Entidades.CondicionIngBrutos.Columnas.Activo.ToString).Header.Caption = "Activo"
        band.Columns(Entidades.CondicionIngBrutos.Columnas.Activo.ToString).Width = 70

    End Sub


End Class
