''' <summary>
''' Lists the CondicionIngBrutos records in a grid, hides the print button and sets the column
''' captions and widths. When a record is to be updated, GetEntidad reads the code from the active
''' grid row and loads the full record through Cliente.CondicionesGanancias. GetDetalle then opens a
''' CondicionesGananciasDetalle on that record. For any other state, GetDetalle passes a new empty
''' CondicionGanancia instead. GetReglas hands the base form its own client object for this entity.
''' </summary>
Public Class CondicionesGananciasABM
    Inherits BaseABM2

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        Me.BotonImprimir.Visible = False
    End Sub


    ''' <summary>
    ''' Only StateForm.Actualizar reads the grid. Every other state, insert among them, builds the
    ''' detail on a blank entity, so it works even when no row is active.
    ''' </summary>
    Protected Overrides Function GetDetalle(estado As StateForm) As BaseDetalle
        Dim detalle As BaseDetalle
        If (estado = StateForm.Actualizar) Then
            ' The DirectCast holds because GetEntidad always returns the object it typed as
            ' CondicionGanancia.
            detalle = New CondicionesGananciasDetalle(DirectCast(GetEntidad(), Brivitia.CysaBex.Entidades.CondicionGanancia))
        Else
            detalle = New CondicionesGananciasDetalle(New Brivitia.CysaBex.Entidades.CondicionGanancia)
        End If
        Return detalle
    End Function

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        ' A new client object is created on every call; no instance is kept on the form.
        Return New Cliente.CondicionesGanancias()
    End Function

    Protected Overrides Function GetEntidad() As Entidades.Entidad
        MyBase.GetEntidad()
        Dim obj As New Entidades.CondicionGanancia
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        row = Me.dgvDatos.ActiveRow
        ' The active row gives the code, whether it was reached through a cell or the row
        ' selector. Short.Parse throws if the value is outside -32768 to 32767.
        obj.IdCondicionGanancias = Short.Parse(row.Cells(Entidades.CondicionGanancia.Columnas.IdCondicionGanancias.ToString).Value.ToString)
        ' The entity built from the grid carries only the code. It is replaced by the record
        ' GetUno loads, so the detail edits the stored values rather than what the grid cells
        ' show.
        obj = New Cliente.CondicionesGanancias().GetUno(obj.IdCondicionGanancias)
        row = Nothing
        Return obj
    End Function

    ''' <summary>
    ''' Columns are looked up by the ToString of the Columnas enum members, so the grid's column
    ''' keys must match those names. The code and Activo columns are 70 wide, and both name columns
    ''' are 250. Only the code is centered.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.dgvDatos.DisplayLayout.Bands(0)
        band.Columns(Entidades.CondicionGanancia.Columnas.IdCondicionGanancias.ToString).Header.Caption = "Código"
        band.Columns(Entidades.CondicionGanancia.Columnas.IdCondicionGanancias.ToString).Width = 70
        band.Columns(Entidades.CondicionGanancia.Columnas.IdCondicionGanancias.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns(Entidades.CondicionGanancia.Columnas.NombreCondicionGanancias.ToString).Header.Caption = "Nombre"
        band.Columns(Entidades.CondicionGanancia.Columnas.NombreCondicionGanancias.ToString).Width = 250
        band.Columns(Entidades.CondicionGanancia.Columnas.NombreCondicionGananciasAbrev.ToString).Header.Caption = "Nombre Abrev."
        band.Columns(Entidades.CondicionGanancia.Columnas.NombreCondicionGananciasAbrev.ToString).Width = 250
        band.Columns(Entidades.CondicionGanancia.Columnas.Activo.ToString).Header.Caption = "Activo"
        band.Columns(Entidades.CondicionGanancia.Columnas.Activo.ToString).Width = 70

    End Sub


End Class
