' Manages the list screen for Adicional records on top of a shared base form, which asks this
' class for a rules object, a detail form and the selected entity. When editing, GetDetalle calls
' GetEntidad, which reads the key from the grid's selected row and reloads the full record through
' the rules layer before handing it to the detail form. FormatearGrilla sets captions, widths and
' alignment on columns named after the Adicional column enumeration.
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.SiCAP.Win
Public Class AdicionalesABM

    ''' <summary>
    ''' Hides the print button only after the base form's own load handling has run, so the base's
    ''' setup comes first.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        Me.tsbImprimir.Visible = False
    End Sub

    ''' <summary>
    ''' Only the Actualizar state edits an existing record, taken from the grid selection; any other
    ''' state opens the detail form on a new, empty Adicional.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        If estado = StateForm.Actualizar Then
            Return New AdicionalesDetalle(Me.GetEntidad())
        Else
            Return New AdicionalesDetalle(New Entidades.Adicional)
        End If
    End Function

    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Reglas.Adicionales
    End Function

    Protected Overrides Sub Imprimir()

    End Sub

    Protected Overrides Function GetEntidad() As Entidades.Entidad

        Dim adicional As New Entidades.Adicional
        Dim row As DataGridViewRow

        ' Uses the row owning the first selected cell, so at least one cell must be selected. The
        ' key cell's text must parse as an integer, or Int32.Parse throws.
        row = dgvDatos.SelectedCells(0).OwningRow
        adicional.IdAdicional = Int32.Parse(row.Cells("IdAdicional").Value.ToString)
        ' The grid row only supplies the key; the returned object replaces the local one with the
        ' full record loaded by the rules layer.
        adicional = CType(New Reglas.Adicionales().GetUno(adicional.IdAdicional), Entidades.Adicional)
        ' Stamps the current branch user on the reloaded record before it goes to the detail form.
        adicional.Usuario = Usuario.Actual.Sucursal.Usuario
        row = Nothing
        Return adicional

    End Function
    
    Protected Overrides Sub FormatearGrilla()

        ' Each column is looked up by its enum member's name, so every enum name used here must
        ' match a column name in the grid.
        With dgvDatos
            .Columns(Entidades.Adicional.Columnas.IdAdicional.ToString).HeaderText = "Código"
            .Columns(Entidades.Adicional.Columnas.IdAdicional.ToString).Width = 80
            .Columns(Entidades.Adicional.Columnas.IdAdicional.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Entidades.Adicional.Columnas.NombreAdicional.ToString).HeaderText = "Nombre"
            .Columns(Entidades.Adicional.Columnas.NombreAdicional.ToString).Width = 340
            ' Fill lets the name column take whatever width the fixed-width columns leave over.
            .Columns(Entidades.Adicional.Columnas.NombreAdicional.ToString).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            .Columns(Entidades.Adicional.Columnas.Monto.ToString).HeaderText = "Monto"
            .Columns(Entidades.Adicional.Columnas.Monto.ToString).Width = 80
            ' Numeric columns such as the amount, months, installments and current installment are
            ' right-aligned.
            .Columns(Entidades.Adicional.Columnas.Monto.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Entidades.Adicional.Columnas.Activo.ToString).HeaderText = "Activo"
            .Columns(Entidades.Adicional.Columnas.Activo.ToString).Width = 60

            .Columns(Entidades.Adicional.Columnas.ImprimeVoucher.ToString).HeaderText = "Imprime Voucher"
            .Columns(Entidades.Adicional.Columnas.ImprimeVoucher.ToString).Width = 60

            .Columns(Entidades.Adicional.Columnas.CantidadMeses.ToString).HeaderText = "Cantidad Meses"
            .Columns(Entidades.Adicional.Columnas.CantidadMeses.ToString).Width = 60
            .Columns(Entidades.Adicional.Columnas.CantidadMeses.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Entidades.Adicional.Columnas.ModificaImporte.ToString).HeaderText = "Modifica Importe"
            .Columns(Entidades.Adicional.Columnas.ModificaImporte.ToString).Width = 60

            .Columns(Entidades.Adicional.Columnas.CantidadCuotas.ToString).HeaderText = "Cantidad Cuotas"
            .Columns(Entidades.Adicional.Columnas.CantidadCuotas.ToString).Width = 60
            .Columns(Entidades.Adicional.Columnas.CantidadCuotas.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Entidades.Adicional.Columnas.CuotaActual.ToString).HeaderText = "Cuota Actual"
            .Columns(Entidades.Adicional.Columnas.CuotaActual.ToString).Width = 60
            .Columns(Entidades.Adicional.Columnas.CuotaActual.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        End With

    End Sub
End Class
End Namespace
