' Configures a grid-based maintenance screen for TipoAccesoImagen records by overriding hooks of
' its base form. OnLoad hides printing and sets how the image and color columns render, while
' FormatearGrilla sets captions and widths. GetEntidad reloads the record behind the active grid
' row through Reglas.TiposAccesosImagenes. GetDetalle passes that reloaded record to the detail
' form when updating, or a fresh record for any other state.
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.SiCAP.Win
Public Class TiposAccesosImagenesABM

  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
    MyBase.OnLoad(e)
    BotonImprimir.Visible = False
    ' Columns are looked up by literal key, so "Foto" and "ColorFuente" must exist in band 0 when
    ' OnLoad runs.
    dgvDatos.DisplayLayout.Bands(0).Columns.Item("Foto").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Image
    dgvDatos.DisplayLayout.Bands(0).Columns.Item("ColorFuente").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Color
  End Sub

  Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Invoca a los formularios de detalle definda para cada tabla                  ' 
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    If estado = StateForm.Actualizar Then
      ' Relies on GetEntidad, so an active grid row is a precondition for updating.
      Return New TiposAccesosImagenesDetalle(DirectCast(GetEntidad, Entidades.TipoAccesoImagen))
    Else
      Return New TiposAccesosImagenesDetalle(New Entidades.TipoAccesoImagen)
    End If

  End Function

  Protected Overrides Function GetReglas() As Reglas.Base

    Return New Reglas.TiposAccesosImagenes

  End Function

  Protected Overrides Function GetEntidad() As Entidades.Entidad
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Extraemos los datos desde la grilla, armamos las PKs para recuperar el objeto
    'y se crea un nueva instancia al momento de Editar
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim oEntidad As New Entidades.TipoAccesoImagen
    Dim oRow As UltraGridRow

    ' An active row is required; with none, oRow is Nothing and the cell access below fails.
    oRow = dgvDatos.ActiveRow
    ' The cell value is parsed from its text, so a cell holding 7 yields IdTipoAccesoImagen = 7.
    oEntidad.IdTipoAccesoImagen = Integer.Parse(oRow.Cells(Entidades.TipoAccesoImagen.Columnas.IdTipoAccesoImagen.ToString).Value.ToString)
    ' The local object is replaced by the fetched record; only its id was used as a key.
    oEntidad = New Reglas.TiposAccesosImagenes().GetUno(oEntidad.IdTipoAccesoImagen)
    oRow = Nothing
    Return oEntidad

  End Function

  Protected Overrides Sub FormatearGrilla()
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Todos los campos visibles
    'Apariencia de la grilla de datos
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim banda As UltraGridBand = dgvDatos.DisplayLayout.Bands(0)

    banda.Columns(Entidades.TipoAccesoImagen.Columnas.IdTipoAccesoImagen.ToString).Header.Caption = "Código"
    banda.Columns(Entidades.TipoAccesoImagen.Columnas.IdTipoAccesoImagen.ToString).Width = 50
    ' Foto stays hidden in the list even though OnLoad gives it the image style.
    banda.Columns(Entidades.TipoAccesoImagen.Columnas.Foto.ToString).Hidden = True
    banda.Columns("NombreTipoAcceso").Header.Caption = "Tipo Acceso"
    banda.Columns("NombreTipoAcceso").Width = 150
    banda.Columns("ColorFuente").Header.Caption = "Color Fuente"
  End Sub

End Class
End Namespace
