Imports Brivitia.BrasaVel.Entidades

''' <summary>
''' Product families: the list, and FamiliasDetalle to create (with the proposed code) or edit one.
''' </summary>
Public Class FamiliasABM
    Inherits BaseABM2

    Public Sub New()
        Me.Text = "Familias"
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' This runs after the base load, so the base form cannot make the print button visible
        ' again during its own load. This list offers no printing.
        tsbImprimir.Visible = False
    End Sub

    Protected Overrides Sub Nuevo()
        ' A new, empty Familia is handed to the dialog in insert mode. Using disposes the dialog
        ' as soon as ShowDialog returns.
        Using detalle As New FamiliasDetalle(New Familia)
            detalle.StateForm = StateForm.Insertar
            detalle.ShowDialog(Me)
        End Using
        ' The grid is reloaded whether the user saved or cancelled, because the dialog result is
        ' never checked.
        RefreshGrid()
    End Sub

    Protected Overrides Sub Editar()
        ' GetEntidad reads the active row, so it would fail without one. The message stops the
        ' edit before that call.
        If dgvDatos.ActiveRow Is Nothing Then
            ShowMessage("Debe seleccionar un registro.")
            Return
        End If
        ' The dialog gets a copy read again from the store by its code, not the grid row itself,
        ' so it edits the stored data.
        Using detalle As New FamiliasDetalle(DirectCast(GetEntidad(), Familia))
            detalle.StateForm = StateForm.Actualizar
            detalle.ShowDialog(Me)
        End Using
        RefreshGrid()
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.Familias
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        ' Int32.Parse throws if the IdFamilia cell is empty or does not hold a whole number.
        Return New Reglas.Familias().GetUno(Int32.Parse(dgvDatos.ActiveRow.Cells(Familia.Columnas.IdFamilia.ToString).Value.ToString))
    End Function

    Protected Overrides Sub FormatearGrilla()
        Dim banda As Infragistics.Win.UltraWinGrid.UltraGridBand = dgvDatos.DisplayLayout.Bands(0)
        Dim orden As Integer = 0
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(banda.Columns(Familia.Columnas.IdFamilia.ToString), "Código", orden, 70, Infragistics.Win.HAlign.Right)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(banda.Columns(Familia.Columnas.NombreFamilia.ToString), "Nombre", orden, 300)
        Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(dgvDatos, Familia.Columnas.NombreFamilia.ToString)
    End Sub

End Class
