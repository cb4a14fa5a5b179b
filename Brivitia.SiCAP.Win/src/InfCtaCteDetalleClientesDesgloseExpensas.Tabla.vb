' Defines the column layout of an in-memory table and handles the checkbox that enables or
' disables a numeric filter text box. CrearDT builds the empty table that other code fills with
' client, property, voucher, instalment and balance data. The checkbox handler keeps the text
' box's enabled state in step with the checkbox.
Imports Brivitia.Win
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Partial Public Class InfCtaCteDetalleClientesDesgloseExpensas
    Inherits BaseForm

#Region "Metodos Privado"

    ''' <summary>
    ''' Each call returns a new, empty table with no rows. Values added later must convert to each
    ''' column's declared type, such as Int64, Decimal or DateTime.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dt As New System.Data.DataTable
        ' No type is given here, so the DataTable makes this a String column.
        dt.Columns.Add("Ver")
        dt.Columns.Add("TipoDocVendedor", Type.GetType("System.String"))
        dt.Columns.Add("NroDocVendedor", Type.GetType("System.String"))
        dt.Columns.Add("NombreVendedor", Type.GetType("System.String"))
        dt.Columns.Add("IdCliente", Type.GetType("System.Int64"))
        dt.Columns.Add("CodigoCliente", Type.GetType("System.Int64"))
        dt.Columns.Add("NombreCliente", Type.GetType("System.String"))
        dt.Columns.Add("IdInmueble", Type.GetType("System.Int32"))
        dt.Columns.Add("Direccion", Type.GetType("System.String"))
        dt.Columns.Add("Superficie", Type.GetType("System.Decimal"))
        dt.Columns.Add("CoefParticipacion", Type.GetType("System.Decimal"))
        dt.Columns.Add("TotalLiquidacion", Type.GetType("System.Decimal"))
        dt.Columns.Add("PeriodoLiquidacion", Type.GetType("System.String"))
        dt.Columns.Add("IdTipoComprobante", Type.GetType("System.String"))
        dt.Columns.Add("Letra", Type.GetType("System.String"))
        dt.Columns.Add("CentroEmisor", Type.GetType("System.Int32"))
        dt.Columns.Add("NumeroComprobante", Type.GetType("System.Int64"))
        dt.Columns.Add("CuotaNumero", Type.GetType("System.Int32"))
        dt.Columns.Add("Fecha", Type.GetType("System.DateTime"))
        dt.Columns.Add("DiasFactura", Type.GetType("System.Int32"))
        dt.Columns.Add("FechaVencimiento", Type.GetType("System.DateTime"))
        dt.Columns.Add("DiasVencido", Type.GetType("System.Int32"))
        dt.Columns.Add("ImporteCuota", Type.GetType("System.Decimal"))
        dt.Columns.Add("SaldoCuota", Type.GetType("System.Decimal"))
        dt.Columns.Add("SaldoExpensas", Type.GetType("System.Decimal"))
        dt.Columns.Add("SaldoExpensasProp", Type.GetType("System.Decimal"))
        dt.Columns.Add("SaldoAdicionales", Type.GetType("System.Decimal"))
        dt.Columns.Add("SaldoAdicionalProp", Type.GetType("System.Decimal"))
        dt.Columns.Add("SaldoIntereses", Type.GetType("System.Decimal"))
        dt.Columns.Add("SaldoInteresesProp", Type.GetType("System.Decimal"))
        dt.Columns.Add("Total", Type.GetType("System.Decimal"))
        dt.Columns.Add("Observacion", Type.GetType("System.String"))
        dt.Columns.Add("NombreCategoria", Type.GetType("System.String"))
        ' The GetType operator yields the same Decimal type as the Type.GetType string form used
        ' above.
        dt.Columns.Add("Interes", GetType(System.Decimal))

        Return dt
    End Function


    ''' <summary>
    ''' Runs on every check or uncheck. The text box is usable only while the box is checked.
    ''' </summary>
    Private Sub chbIdInmueble_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbIdInmueble.CheckedChanged
        Try
            Me.txtIdInmueble.Enabled = Me.chbIdInmueble.Checked
            ' Cleared in both directions, so unchecking discards any typed value and checking
            ' starts from empty.
            Me.txtIdInmueble.Text = String.Empty
            ' When the box was just unchecked, the text box is disabled and cannot take focus, so
            ' this call has no effect.
            Me.txtIdInmueble.Focus()
        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so the form stays open.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region
End Class
End Namespace
