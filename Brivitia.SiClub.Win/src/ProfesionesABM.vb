' Grid screen for Profesion records. The inherited ABM base gets the detail form, the rules object
' and the selected entity through these overrides. FormatearGrilla sets captions, widths and an
' inline filter on the grid's first band. Editing reloads the record by the active row's key
' instead of reusing the grid values.
Imports Brivitia.Win


Public Class ProfesionesABM

#Region " Metodos "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' The inherited print toolbar button is hidden on this screen.
        Me.tsbImprimir.Visible = False

    End Sub

    ''' <summary>
    ''' Only UpdateOk loads the selected profession. Insert and every other state pass a new, empty
    ''' Profesion to ProfesionesDetalle.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As BaseDetalle
        If estado = StateForm.UpdateOk Then
            Return New ProfesionesDetalle(GetEntidad())
        Else
            Return New ProfesionesDetalle(New Entidades.Profesion)
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.Profesiones
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        Dim ent As New Entidades.Profesion

        MyBase.GetEntidad()

        ' The key comes from the first cell of the active row. A null ActiveRow, or a value that
        ' is not an integer, makes this line throw.
        Dim id As Integer = Int32.Parse(Me.dgvDatos.ActiveRow.Cells(0).Value.ToString)
        ent = (New Reglas.Profesiones).GetUno(id)

        Return ent
    End Function

#End Region

#Region " Atributos Heredados "

    Protected Overrides Sub FormatearGrilla()
        Dim banda As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.dgvDatos.DisplayLayout.Bands(0)
        Dim orden As Integer = 0

        Brivitia.Win.Ayudante.Grilla.FormatearColumna(banda.Columns(Entidades.Profesion.Columnas.IdProfesion.ToString()), "Codigo", orden, 80, Infragistics.Win.HAlign.Center)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(banda.Columns(Entidades.Profesion.Columnas.NombreProfesion.ToString()), "Nombre", orden, 350)

        ' The filter row goes on the name column only, so the list can be narrowed by profession
        ' name.
        Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(Me.dgvDatos, Entidades.Profesion.Columnas.NombreProfesion.ToString())
    End Sub

#End Region

End Class
