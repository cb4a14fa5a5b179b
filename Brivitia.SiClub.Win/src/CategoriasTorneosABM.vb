' Shows tournament categories in a grid and supplies the category-specific pieces an inherited
' list form needs: the rules object, the detail form, the selected entity and the grid layout. The
' base class calls these overrides, and this form only hides the print button on load.
Imports Brivitia.SiClub.Reglas
Imports Brivitia.Win
Imports Brivitia.SiClub.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Controles
Imports Brivitia.Entidades

Public Class CategoriasTorneosABM

#Region "Constructor"

    Public Sub New()
        ' Llamada necesaria para diseñador.
        InitializeComponent()

    End Sub

#End Region

#Region "Métodos Protegidos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        tsbImprimir.Visible = False


    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle


        ' Update edits the selected category as reloaded through the rules, and any other state
        ' opens the detail on a new CategoriaTorneo.
        If estado = StateForm.Update Then
            Return New CategoriasTorneosDetalle(Me.GetEntidad())
        Else
            Return New CategoriasTorneosDetalle(New CategoriaTorneo)
        End If

    End Function

    Protected Overrides Function GetReglas() As Base

        Return New CategoriasTorneos

    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad

        ' Uses the row of the first selected cell, so something must be selected. The id cell is
        ' parsed and the category is fetched anew through the rules.
        With dgvDatos.SelectedCells(0).OwningRow
            Dim categoria As New CategoriaTorneo
            categoria = New CategoriasTorneos().GetUno(Integer.Parse(.Cells(CategoriaTorneo.Columnas.IdCategoriaTorneo.ToString()).Value.ToString()))
            Return categoria
        End With

    End Function

    Protected Overrides Sub FormatearGrilla()

        With dgvDatos
            ' Columns are found by the names in the entity's column enum, so the grid source must
            ' expose exactly those names.
            .Columns(CategoriaTorneo.Columnas.IdCategoriaTorneo.ToString()).HeaderText = "Código"
            .Columns(CategoriaTorneo.Columnas.IdCategoriaTorneo.ToString()).Width = 80
            .Columns(CategoriaTorneo.Columnas.IdCategoriaTorneo.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(CategoriaTorneo.Columnas.NombreCategoriaTorneo.ToString()).HeaderText = "Nombre"
            .Columns(CategoriaTorneo.Columnas.NombreCategoriaTorneo.ToString()).Width = 120
            ' Fill makes the name column take whatever width the grid has left.
            .Columns(CategoriaTorneo.Columnas.NombreCategoriaTorneo.ToString()).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End With

    End Sub

#End Region

End Class
