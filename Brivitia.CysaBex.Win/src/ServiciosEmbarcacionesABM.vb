' Maintains boat services (ServicioEmbarcacion) on top of BaseABM2. The overrides supply what the
' base form needs: the rules client, the detail form for new or edited records, the entity behind
' the selected grid row, and the grid's column layout. Editing depends on an active row, whose key
' is used to reload the full record.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Infragistics.Win.UltraWinGrid

Public Class ServiciosEmbarcacionesABM
    Inherits BaseABM2

#Region "Constructores"

#End Region

#Region "Métodos"

#End Region

#Region "Métodos Protegidos"

    ''' <summary>
    ''' The print button is hidden after the base load has run, so it does not stay visible for this
    ''' maintenance form.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        MyBase.BotonImprimir.Visible = False
    End Sub

    ''' <summary>
    ''' In Actualizar state the detail form receives the record reloaded from the active row. Every
    ''' other state gets a new, empty ServicioEmbarcacion.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        If estado = StateForm.Actualizar Then
            Return New ServiciosEmbarcacionesDetalle(CType(Me.GetEntidad(), Brivitia.CysaBex.Entidades.ServicioEmbarcacion))
        Else
            Return New ServiciosEmbarcacionesDetalle(New Brivitia.CysaBex.Entidades.ServicioEmbarcacion)
        End If
    End Function

    ''' <summary>
    ''' A new ServiciosEmbarcaciones client is created on every call.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.CysaBex.Cliente.BaseCliente
        Return New Brivitia.CysaBex.Cliente.ServiciosEmbarcaciones
    End Function

#End Region

#Region "Métodos Protegidos Sobrecargados"

    ''' <summary>
    ''' Needs an active row in the grid. The row's key is read and the entity is reloaded
    ''' through GetUno instead of being built from the grid values.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Brivitia.CysaBex.Entidades.Entidad
        MyBase.GetEntidad()
        Dim o As Brivitia.CysaBex.Entidades.ServicioEmbarcacion = New Brivitia.CysaBex.Entidades.ServicioEmbarcacion
        Dim row As UltraGridRow = Me.dgvDatos.ActiveRow
        ' The grid column IdServicioEmbarcacion holds the key that GetUno expects. An
        ' empty cell fails the Int32 conversion.
        o.IdServicioEmbarcacion = CType(row.Cells(Entidades.ServicioEmbarcacion.Columnas.IdServicioEmbarcacion.ToString).Value, Int32)
        ' The object from the line above carries only the key. It is replaced by the full record
        ' that GetUno returns.
        o = New Brivitia.CysaBex.Cliente.ServiciosEmbarcaciones().GetUno(o.IdServicioEmbarcacion)
        row = Nothing
        Return o
    End Function

    Protected Overrides Sub FormatearGrilla()
        ' Only band 0, the top level of the grid, is formatted. Every column named here must exist
        ' in the bound data, or the indexer fails.
        Dim band As UltraGridBand = Me.dgvDatos.DisplayLayout.Bands(0)
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.IdServicioEmbarcacion.ToString).Header.Caption = "Código"
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.IdServicioEmbarcacion.ToString).Width = 50
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.IdServicioEmbarcacion.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' The rubro id is hidden, and the rubro name is shown in its place through the
        ' NombreRubroServicioEmbarcacion column.
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.IdRubroServicioEmbarcacion.ToString).Hidden = True
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.NombreServicioEmbarcacion.ToString).Header.Caption = "Nombre Servicio"
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.NombreServicioEmbarcacion.ToString).Width = 200
        ' This column is looked up by a literal name instead of the Columnas enum, so it must
        ' match the name the data source uses exactly.
        band.Columns("NombreRubroServicioEmbarcacion").Header.Caption = "Rubro"
        band.Columns("NombreRubroServicioEmbarcacion").Width = 200
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.Precio.ToString).Header.Caption = "Precio"
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.Precio.ToString).Width = 70
        ' N2 shows two decimals with group separators, following the current culture. For example,
        ' 1234.5 displays as 1,234.50 under an English culture.
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.Precio.ToString).Format = "N2"
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.Precio.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.Activo.ToString).Header.Caption = "Activo"
        band.Columns(Entidades.ServicioEmbarcacion.Columnas.Activo.ToString).Width = 60
    End Sub

#End Region

#Region "Propiedades"

#End Region

End Class
