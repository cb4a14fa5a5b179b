' Lists the payroll additional items in a read-only grid and supplies the base maintenance form
' with what it needs to add or edit one. The base form asks GetReglas for the client rules object
' and GetDetalle for the detail form. For an update, GetDetalle calls GetEntidad, which reloads
' the item in the active row through the rules layer. For any other state, the detail gets an
' empty AdicionalLiquidacion. FormatearGrilla sets captions, widths and alignment by the entity's
' column names, so every column it names must exist in the bound data.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Win
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Public Class AdicionalesLiquidacionABM

    ''' <summary>
    ''' Runs the base load first, then hides the print button, so printing is never offered from
    ''' this form.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.tsbImprimir.Visible = False
    End Sub

    ''' <summary>
    ''' Only the Actualizar state reads the grid, through GetEntidad, so it needs an active row.
    ''' Every other state, such as a new item, starts the detail from an empty entity and never
    ''' touches the selection.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        If (estado = StateForm.Actualizar) Then
            Return New AdicionalesLiquidacionDetalle(GetEntidad())
        Else
            Return New AdicionalesLiquidacionDetalle(New Entidades.AdicionalLiquidacion())
        End If
    End Function

    ''' <summary>
    ''' Gives the base form the client-side rules object for additional items.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.CysaBex.Cliente.BaseCliente
        Return New Cliente.AdicionalesLiquidacion()
    End Function

    Protected Overrides Sub Imprimir()

    End Sub

    ''' <summary>
    ''' Throws if no row is active, or if the IdAdicional cell is empty or not an integer, because
    ''' Integer.Parse accepts only a valid whole number.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Brivitia.CysaBex.Entidades.Entidad
        Dim ad As New Entidades.AdicionalLiquidacion()
        With Me.dgvDatos.ActiveRow
            ' Requires an active row. The item is reloaded through the rules layer by its
            ' IdAdicional cell rather than built from the grid values, so the detail sees the
            ' stored data.
            ad = (New Brivitia.CysaBex.Reglas.AdicionalesLiquidacion()).GetUno(Integer.Parse(.Cells(AdicionalLiquidacion.Columnas.IdAdicional.ToString()).Value.ToString()))
            ' Stamps the reloaded item with the current user's branch user before it reaches the
            ' detail form.
            ad.Usuario = Brivitia.Entidades.Usuario.Actual.Sucursal.Usuario
        End With
        Return ad
    End Function

    Protected Overrides Sub FormatearGrilla()
        ' All settings apply to the first band only, which holds the item rows.
        With Me.dgvDatos.DisplayLayout.Bands(0)
            Dim columnenumerador As ColumnEnumerator = .Columns.GetEnumerator()
            ' Marks every column NoEdit first, so the grid stays read-only whatever columns the
            ' data source adds; edits happen only in the detail form.
            While columnenumerador.MoveNext()
                Dim c As UltraGridColumn = columnenumerador.Current
                c.CellActivation = Activation.NoEdit
            End While

            .Columns(AdicionalLiquidacion.Columnas.IdAdicional.ToString()).Header.Caption = "Código"
            .Columns(AdicionalLiquidacion.Columnas.IdAdicional.ToString()).Width = 80
            ' Numeric columns (code, amount, months, installments) are right-aligned so their
            ' digits line up.
            .Columns(AdicionalLiquidacion.Columnas.IdAdicional.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(AdicionalLiquidacion.Columnas.Nombre.ToString()).Header.Caption = "Nombre"
            .Columns(AdicionalLiquidacion.Columnas.Nombre.ToString()).Width = 340

            .Columns(AdicionalLiquidacion.Columnas.Monto.ToString()).Header.Caption = "Monto"
            .Columns(AdicionalLiquidacion.Columnas.Monto.ToString()).Width = 80
            .Columns(AdicionalLiquidacion.Columnas.Monto.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(AdicionalLiquidacion.Columnas.Activo.ToString()).Header.Caption = "Activo"
            .Columns(AdicionalLiquidacion.Columnas.Activo.ToString()).Width = 60

            .Columns(AdicionalLiquidacion.Columnas.ImprimeVoucher.ToString()).Header.Caption = "Imprime Voucher"
            .Columns(AdicionalLiquidacion.Columnas.ImprimeVoucher.ToString()).Width = 60

            .Columns(AdicionalLiquidacion.Columnas.CantidadMeses.ToString()).Header.Caption = "Cantidad Meses"
            .Columns(AdicionalLiquidacion.Columnas.CantidadMeses.ToString()).Width = 60
            .Columns(AdicionalLiquidacion.Columnas.CantidadMeses.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(AdicionalLiquidacion.Columnas.ModificaImporte.ToString()).Header.Caption = "Modifica Importe"
            .Columns(AdicionalLiquidacion.Columnas.ModificaImporte.ToString()).Width = 60

            .Columns(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString()).Header.Caption = "Modifica Cantidad"
            .Columns(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString()).Width = 60
            ' Moves the Modifica Cantidad column to display position 7, whatever its order in the
            ' data source.
            .Columns(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString()).Header.VisiblePosition = 7


            .Columns(AdicionalLiquidacion.Columnas.CantidadCuotas.ToString()).Header.Caption = "Cantidad Cuotas"
            .Columns(AdicionalLiquidacion.Columnas.CantidadCuotas.ToString()).Width = 60
            .Columns(AdicionalLiquidacion.Columnas.CantidadCuotas.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(AdicionalLiquidacion.Columnas.CuotaActual.ToString()).Header.Caption = "Cuota Actual"
            .Columns(AdicionalLiquidacion.Columnas.CuotaActual.ToString()).Width = 60
            .Columns(AdicionalLiquidacion.Columnas.CuotaActual.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            .Columns(AdicionalLiquidacion.Columnas.Producto.ToString()).Header.Caption = "Concepto"
            .Columns(AdicionalLiquidacion.Columnas.Producto.ToString()).Width = 80

            ' The product name column comes from the Producto entity, so the bound data must
            ' include it next to the item's own columns.
            .Columns(Brivitia.Entidades.Producto.Columnas.NombreProducto.ToString()).Header.Caption = "Nombre Concepto"
            .Columns(Brivitia.Entidades.Producto.Columnas.NombreProducto.ToString()).Width = 150

        End With
    End Sub
End Class
