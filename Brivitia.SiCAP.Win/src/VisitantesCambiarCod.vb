' A form that moves every operation recorded under one visitor's document (type and number) to a
' new document. The user finds the origin visitor by document number or by name. Choosing a result
' fills the origin fields and shows that visitor's accesses from the last year. On update, Valida
' checks the inputs and confirms that no visitor already has the destination document. After the
' user confirms, Actualizar calls the rules layer's CambiarCodigo and clears the form. The search
' handlers rely on _publicos, which OnLoad creates, so they depend on OnLoad having run first.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Public Class VisitantesCambiarCod
    Inherits Brivitia.Win.BaseForm

#Region "Propiedades"

    ''' <summary>
    ''' Helper that fills both document-type combos and prepares the search grids; it is created
    ''' once in OnLoad.
    ''' </summary>
    Private _publicos As Publicos

#End Region

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            ' This is built before the combos are loaded; if creation fails, the error is shown
            ' and both search handlers later fail on the missing instance.
            _publicos = New Publicos

            _publicos.CargaComboTipoDocumento(cmbTipoDocVisitante)
            _publicos.CargaComboTipoDocumento(cmbTipoDocVisitaDestino)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbActualizar.Click

        Try
            ' Validation comes first, so the confirmation dialog and the transfer only happen for
            ' complete input whose destination is still free.
            If Valida() Then
                Dim Texto As String = "Usted va a transferir todas las operaciones cambiando el Código del Visitante '" & bscVisitanteNombre.Text & "'"
                Texto &= " desde " & ControlChars.Cr & ControlChars.Cr & cmbTipoDocVisitante.Text & " - " & bscNroDocVisitante.Text
                Texto &= "   a   "
                Texto &= cmbTipoDocVisitaDestino.Text & " - " & bscNroDocVisitaDestino.Text & ControlChars.Cr & ControlChars.Cr
                Texto &= "¿ Está seguro ?"

                ' Only an explicit Yes runs the transfer; No shows a cancellation notice and
                ' leaves every field as it was.
                If MessageBox.Show(Texto, Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The Finally block below restores the cursor whether Actualizar succeeds or
                    ' throws.
                    Cursor = Cursors.WaitCursor
                    Actualizar()
                Else
                    MessageBox.Show("¡¡ Usted a cancelado la actualización !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub bscNroDocVisitante_BuscadorClick() Handles bscNroDocVisitante.BuscadorClick
        Try
            ' A blank number skips the search, so the grid is not prepared and no data is loaded.
            If bscNroDocVisitante.Text.Trim <> "" Then
                Dim rglVisitantes As New Brivitia.SiCAP.Reglas.Visitantes

                _publicos.PreparaGrillaVisitantes(bscNroDocVisitante)

                ' Dashes are removed before parsing, so "20-1234-5" becomes 2012345; text that is
                ' not numeric throws, and the Catch shows the message. The type filter uses the
                ' combo's SelectedValue, not its display text.
                bscNroDocVisitante.Datos = rglVisitantes.GetFiltradoPorTipoYNroDocumento(cmbTipoDocVisitante.SelectedValue.ToString(), Long.Parse(bscNroDocVisitante.Text.Replace("-", "")), True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDocVisitante_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocVisitante.BuscadorSeleccion
        Try
            ' A null row means no result was chosen, and the current fields stay as they are.
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosVisitante(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscVisitanteNombre_BuscadorClick() Handles bscVisitanteNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaVisitantes(bscVisitanteNombre)

            Dim rglVisitante As New Visitantes

            ' The trimmed name is passed as typed; a blank name is not rejected here.
            bscVisitanteNombre.Datos = rglVisitante.GetPorNombre(bscVisitanteNombre.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscVisitanteNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscVisitanteNombre.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosVisitante(e.FilaDevuelta)
                ' The name search fills the number field indirectly, so the selection flag is set
                ' by hand; Valida demands this flag. Focus then moves to the destination number.
                bscNroDocVisitante.Selecciono = True
                bscNroDocVisitaDestino.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Function Valida() As Boolean
        ' Each check stops at the first failure, shows a message and focuses the offending
        ' control, so the user fixes one field at a time.
        If cmbTipoDocVisitante.SelectedIndex = -1 Then
            MessageBox.Show("Falta ingresar el TIPO de Documento del ORIGEN", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbTipoDocVisitante.Focus()
            Return False
        End If

        If cmbTipoDocVisitaDestino.SelectedIndex = -1 Then
            MessageBox.Show("Falta ingresar el TIPO de Documento del DESTINO", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbTipoDocVisitaDestino.Focus()
            Return False
        End If

        If bscNroDocVisitante.Text = "" Then
            MessageBox.Show("Falta ingresar el NUMERO de Documento del ORIGEN", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscNroDocVisitante.Focus()
            Return False
        End If

        If bscNroDocVisitaDestino.Text = "" Then
            MessageBox.Show("Falta ingresar el NUMERO de Documento del DESTINO", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscNroDocVisitaDestino.Focus()
            Return False
        End If

        ' The transfer is refused unless the origin number control reports a selection, which ties
        ' the operation to a visitor picked from a search.
        If Not bscNroDocVisitante.Selecciono Then
            MessageBox.Show("Se ha cambiado el Nro. de documento de ORIGEN", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscNroDocVisitante.Focus()
            Return False
        End If

        Dim rglVisitante As New Visitantes()

        ' The destination number is parsed without removing dashes, so "20-1234" throws here, and
        ' the caller's Catch shows the error. A destination that already returns rows blocks the
        ' transfer.
        Dim dt As DataTable = rglVisitante.Get1(cmbTipoDocVisitaDestino.Text, Long.Parse(bscNroDocVisitaDestino.Text))
        If dt.Rows.Count > 0 Then
            MessageBox.Show("El Visitante DESTINO existe", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Expects grid rows that have TipoDocVisitante, NroDocVisitante and NombreVisitante cells.
    ''' Both search handlers share this method, and it ends by reloading the access grid for the
    ''' chosen visitor.
    ''' </summary>
    Private Sub CargarDatosVisitante(ByVal dr As DataGridViewRow)
        cmbTipoDocVisitante.Text = dr.Cells("TipoDocVisitante").Value.ToString
        bscNroDocVisitante.Text = dr.Cells("NroDocVisitante").Value.ToString
        bscVisitanteNombre.Text = dr.Cells("NombreVisitante").Value.ToString

        CargarAccesos
    End Sub

    Private Sub CargarAccesos()
        Dim rglAcceso As New Accesos

        Try
            ' The window runs from one year before now up to now. The type is passed as the
            ' combo's display text and the number as a Long.
            Dim dtAccesos As DataTable = rglAcceso.GetPorRangoFechas(Now.AddYears(-1), Now, cmbTipoDocVisitante.Text, Long.Parse(bscNroDocVisitante.Text))

            Dim dtt As DataTable = CrearDT

            Dim dr As DataRow
            ' Rows are copied into the typed table from CrearDT, so the dates and the people count
            ' are parsed into real DateTime and Int32 values before display.
            For Each dr2 As DataRow In dtAccesos.Rows
                dr = dtt.NewRow

                dr.Item("PatenteVehiculo") = dr2.Item("PatenteVehiculo").ToString
                dr.Item("FechaIngreso") = Date.Parse(dr2.Item("FechaIngreso").ToString)

                ' An empty exit date is left as DBNull, which shows visitors who have not yet left
                ' as blank.
                If Not String.IsNullOrEmpty(dr2.Item("FechaEgreso").ToString) Then
                    dr.Item("FechaEgreso") = Date.Parse(dr2.Item("FechaEgreso").ToString)
                End If

                dr.Item("NombrePorteriaIngreso") = dr2.Item("NombrePorteriaIngreso").ToString
                dr.Item("NombreTipoAcceso") = dr2.Item("NombreTipoAcceso").ToString
                ' The source column NombreCliente is shown under the NombrePropietario column.
                dr.Item("NombrePropietario") = dr2.Item("NombreCliente").ToString
                dr.Item("CantidadPersonas") = Integer.Parse(dr2.Item("CantidadPersonas").ToString)
                dr.Item("Comentarios") = dr2.Item("Comentarios").ToString
                dr.Item("NombreMarcaVehiculo") = dr2.Item("NombreMarcaVehiculo").ToString
                dr.Item("NombreModeloVehiculo") = dr2.Item("NombreModeloVehiculo").ToString
                dtt.Rows.Add(dr)
            Next

            dgvDetalle.DataSource = dtt

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' The cursor is reset here as well, because this method runs outside the update flow.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub Actualizar()
        Dim rglVisitante As New Brivitia.SiCAP.Reglas.Visitantes()

        ' Origin and destination are sent as the combos' display text plus parsed numbers. Any
        ' failure propagates to tsbActualizar_Click, so neither the success message nor the
        ' clearing happens.
        rglVisitante.CambiarCodigo(cmbTipoDocVisitante.Text, Long.Parse(bscNroDocVisitante.Text), cmbTipoDocVisitaDestino.Text, Long.Parse(bscNroDocVisitaDestino.Text))

        MessageBox.Show("Los datos se actualizaron con Exito !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        'after update clear the fields
        LimpiarCampos()
    End Sub

    Private Sub LimpiarCampos()
        ' Both document types go back to Publicos.TipoDocumentoPersona instead of being left
        ' unselected.
        cmbTipoDocVisitante.SelectedValue = Publicos.TipoDocumentoPersona
        bscNroDocVisitante.Text = ""
        bscVisitanteNombre.Text = ""

        cmbTipoDocVisitaDestino.SelectedValue = Publicos.TipoDocumentoPersona
        bscNroDocVisitaDestino.Text = ""

        bscNroDocVisitante.Text = ""
        ' DataSource stays Nothing until a visitor has been loaded, so the grid is cleared only
        ' when a table is bound.
        If dgvDetalle.DataSource IsNot Nothing Then
            DirectCast(dgvDetalle.DataSource, DataTable).Rows.Clear()
        End If
        bscNroDocVisitante.Focus()
    End Sub

    ''' <summary>
    ''' The column names must match the ones CargarAccesos assigns, or those assignments throw. The
    ''' DateTime and Int32 types keep sorting on the grid chronological and numeric.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dt As New DataTable

        dt.Columns.Add("PatenteVehiculo", Type.GetType("System.String"))
        dt.Columns.Add("FechaIngreso", Type.GetType("System.DateTime"))
        dt.Columns.Add("FechaEgreso", Type.GetType("System.DateTime"))
        dt.Columns.Add("NombrePorteriaIngreso", Type.GetType("System.String"))
        dt.Columns.Add("NombreTipoAcceso", Type.GetType("System.String"))
        dt.Columns.Add("NombrePropietario", Type.GetType("System.String"))
        dt.Columns.Add("CantidadPersonas", Type.GetType("System.Int32"))
        dt.Columns.Add("Comentarios", Type.GetType("System.String"))
        dt.Columns.Add("NombreMarcaVehiculo", Type.GetType("System.String"))
        dt.Columns.Add("NombreModeloVehiculo", Type.GetType("System.String"))

        Return dt
    End Function
End Class
End Namespace
