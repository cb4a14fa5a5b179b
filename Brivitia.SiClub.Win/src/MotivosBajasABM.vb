' Shows motivo de baja records in a grid and opens a MotivosBajasDetalle form to add or edit one.
' The inherited ABM base calls GetDetalle, GetReglas, GetEntidad and FormatearGrilla, and the edit
' path reloads the full record by the active row's key.
Imports Brivitia.Win


Public Class MotivosBajasABM

#Region " Metodos "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.tsbImprimir.Visible = False

    End Sub

    ''' <summary>
    ''' With UpdateOk, the detail gets the selected row's stored record through GetEntidad. Every
    ''' other state gets a new, empty MotivoBaja, so the form starts blank.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As BaseDetalle
        If estado = StateForm.UpdateOk Then
            Return New MotivosBajasDetalle(GetEntidad())
        Else
            Return New MotivosBajasDetalle(New Entidades.MotivoBaja)
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.MotivosBaja
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        Dim ent As New Entidades.MotivoBaja

        MyBase.GetEntidad()

        ' This needs an active row whose first cell holds an integer key. With no selection
        ' ActiveRow is Nothing, and the next line throws.
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = dgvDatos.ActiveRow
        ent = (New Reglas.MotivosBaja).GetUno(Int32.Parse(row.Cells(0).Value.ToString()))

        Return ent
    End Function

#End Region

#Region " Atributos Heredados "

    Protected Overrides Sub FormatearGrilla()
        Dim banda As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.dgvDatos.DisplayLayout.Bands(0)
        Dim orden As Integer = 0

        ' Only the code and name columns get a caption and width here, and the inline filter goes
        ' on the name column.
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(banda.Columns(Entidades.MotivoBaja.Columnas.IdMotivoBaja.ToString()), "Codigo", orden, 80, Infragistics.Win.HAlign.Center)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(banda.Columns(Entidades.MotivoBaja.Columnas.NombreMotivoBaja.ToString()), "Nombre", orden, 300)

        Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(Me.dgvDatos, Entidades.MotivoBaja.Columnas.NombreMotivoBaja.ToString())
    End Sub

#End Region

End Class
