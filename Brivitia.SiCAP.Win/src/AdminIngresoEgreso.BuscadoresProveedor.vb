Namespace Brivitia.SiCAP.Win
Partial Class AdminIngresoEgreso
    Inherits BaseDetalle

#Region "Buscadores del proveedor"

    ' The provider searchers list the providers by document or name; a selection fills the provider's
    ' document type, number and name, as the person's selection does.

    Private Sub bscNroDocProv_BuscadorClick() Handles bscNroDocProv.BuscadorClick
        Try
            ' The grid is prepared before its data is assigned, on each click.
            _publicos.PreparaGrillaProveedores(bscNroDocProv)
            ' Non-numeric text sends 0 as the number, so "abc" filters by type and 0.
            bscNroDocProv.Datos = New Brivitia.Reglas.Proveedores().GetFiltradoPorTipoYNroDocumento(cmbTipoDocProv.Text, If(IsNumeric(bscNroDocProv.Text), Long.Parse(bscNroDocProv.Text), 0))
        Catch ex As Exception
            ' Errors are shown as an information message and go no further, so the form stays
            ' usable.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDocProv_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocProv.BuscadorSeleccion
        Try
            ' No row returned leaves the provider fields as they are.
            If e.FilaDevuelta IsNot Nothing Then CargarDatosProveedor(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscProveedor_BuscadorClick() Handles bscProveedor.BuscadorClick
        Try
            _publicos.PreparaGrillaProveedores(bscProveedor)
            ' The name is trimmed, so "  Pérez " filters by "Pérez".
            bscProveedor.Datos = New Brivitia.Reglas.Proveedores().GetFiltradoPorNombre(bscProveedor.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscProveedor_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscProveedor.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then CargarDatosProveedor(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Both searchers share this fill, so choosing by document or by name sets the same three
    ''' fields; only the type is trimmed, and any failure is shown by the caller's Try.
    ''' </summary>
    Private Sub CargarDatosProveedor(ByVal dr As DataGridViewRow)
        cmbTipoDocProv.Text = dr.Cells("TipoDocProveedor").Value.ToString.Trim
        bscNroDocProv.Text = dr.Cells("NroDocProveedor").Value.ToString
        bscProveedor.Text = dr.Cells("NombreProveedor").Value.ToString
    End Sub

#End Region

End Class
End Namespace
