Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente

Public Class NovedadesEstadosABM
   Inherits BaseABM2

#Region "Override Methods"

   Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
      MyBase.OnLoad(e)
      Me.tsbImprimir.Visible = False
   End Sub

   ''' <summary>
   ''' Only Actualizar edits the active row. Every other state opens the form on a
   ''' new, empty NovedadEstado.
   ''' </summary>
   Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
      If estado = StateForm.Actualizar Then
         Return New NovedadesEstadosDetalle(GetEntidad)
      End If
      Return New NovedadesEstadosDetalle(New Brivitia.CysaBex.Entidades.NovedadEstado)
   End Function

   Protected Overrides Function GetReglas() As BaseCliente
      Return New Brivitia.CysaBex.Cliente.NovedadesEstados()
   End Function

   Protected Overrides Function GetEntidad() As Brivitia.CysaBex.Entidades.Entidad
      Dim miNovedadEstado As New NovedadEstado
      ' The grid must have an active row. The state is fetched again by its code through GetUno,
      ' so the form edits the stored record rather than the grid row's values.
      With Me.dgvDatos.ActiveRow
         Return (New NovedadesEstados()).GetUno(.Cells(NovedadEstado.Columnas.IdEstadoNovedad.ToString).Value.ToString())
      End With
   End Function

   Protected Overrides Sub FormatearGrilla()

      ' Columns are looked up by the Columnas member names, so those names must match the bound
      ' field names.
      With dgvDatos.DisplayLayout.Bands(0)
         .Columns(Entidades.NovedadEstado.Columnas.IdEstadoNovedad.ToString).Header.Caption = "Estado"
         .Columns(Entidades.NovedadEstado.Columnas.IdEstadoNovedad.ToString).Width = 100

         .Columns(Entidades.NovedadEstado.Columnas.NombreEstadoNovedad.ToString).Header.Caption = "Nombre"
         .Columns(Entidades.NovedadEstado.Columnas.NombreEstadoNovedad.ToString).Width = 200

         .Columns(Entidades.NovedadEstado.Columnas.Posicion.ToString).Header.Caption = "Posicion"
         .Columns(Entidades.NovedadEstado.Columnas.Posicion.ToString).Width = 60
         .Columns(Entidades.NovedadEstado.Columnas.Posicion.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

         .Columns(Entidades.NovedadEstado.Columnas.SolicitaUsuario.ToString).Header.Caption = "Solicita Usuario"
         .Columns(Entidades.NovedadEstado.Columnas.SolicitaUsuario.ToString).Width = 70
      End With
   End Sub

#End Region

End Class
