' Handles the family-group part of the member detail form: two searchers, one by code and one by
' name, fill the same member grid from the Socios rules. A selection from either searcher is
' loaded into the integrant fields. The insert button then adds that member to the group unless it
' is already there. The credential print dialog receives the current member code together with
' `_grupoFamiliar`, the group list that this insert path feeds.
Imports Brivitia.Controles
Imports Brivitia.Win.Extensiones

Partial Public Class SociosDetalle
    Inherits Brivitia.Win.BaseDetalle

    ''' <summary>
    ''' Either searcher's selection is accepted. The duplicate check and the insert both rely on
    ''' `bscCodigoGrupoFamiliar.Text`, which must therefore hold the chosen member's numeric code
    ''' even when the pick came from the name searcher.
    ''' </summary>
    Private Sub btnInsertarGrupoFamiliar_Click(sender As System.Object, e As System.EventArgs) Handles btnInsertarGrupoFamiliar.Click
        Me.TryCatched(
        Sub()

            If bscCodigoGrupoFamiliar.Selecciono Or bscNombreGrupoFamiliar.Selecciono Then
                ' `Integer.Parse` throws on empty or non-numeric text. In that case neither the
                ' duplicate check nor the insert runs, and focus does not move.
                If ExisteIntegranteFamiliar(Integer.Parse(bscCodigoGrupoFamiliar.Text)) Then
                    MessageBox.Show("Ya existe la Integrante.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    AgregarIntegranteFamiliar()
                End If
                ' Focus moves on after both the duplicate message and a successful insert, so both
                ' paths leave the user on the same next field.
                cboActividad.Focus()
            Else
                MessageBox.Show("No selecciono Integrante Familiar", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        End Sub)
    End Sub
    Private Sub bscCodigoGrupoFamiliar_BuscadorClick() Handles bscCodigoGrupoFamiliar.BuscadorClick
        Me.TryCatched(
        Sub()
            _publicos.PreparaGrillaClientes2(CType(bscCodigoGrupoFamiliar, Buscador2))
            ' Text that is not numeric falls back to -1, so a blank or typed name searches code -1
            ' instead of raising a parse error.
            Dim nro = Brivitia.Entidades.Extensiones.StringExtensions.ValorNumericoPorDefecto(bscCodigoGrupoFamiliar.Text, -1L)
            bscCodigoGrupoFamiliar.Datos = (New SiClub.Reglas.Socios).Get1PorCodigo(nro, True, True)
        End Sub)
    End Sub
    Private Sub bscNombreGrupoFamiliar_BuscadorClick() Handles bscNombreGrupoFamiliar.BuscadorClick
        Me.TryCatched(
        Sub()
            _publicos.PreparaGrillaClientes2(CType(bscNombreGrupoFamiliar, Buscador2))
            ' Whitespace is trimmed so padded input does not change the name match.
            bscNombreGrupoFamiliar.Datos = (New Reglas.Socios).GetPorNombre(bscNombreGrupoFamiliar.Text.Trim, True, True)
        End Sub)
    End Sub
    ''' <summary>
    ''' One handler serves both searchers, because either one yields a member row. A cancelled
    ''' search returns no row and leaves the current fields untouched.
    ''' </summary>
    Private Sub bscCodigoGrupoFamiliar_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles _
        bscNombreGrupoFamiliar.BuscadorSeleccion, bscCodigoGrupoFamiliar.BuscadorSeleccion
        Me.TryCatched(
        Sub()
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosIntegrante(e.FilaDevuelta)
            End If
        End Sub)
    End Sub
    Private Sub tsbImprimirCredencial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimirCredencial.Click
        Try
            ' The wait cursor covers the time the dialog is open. `Finally` restores it even when
            ' parsing the member code or opening the dialog fails.
            Cursor = Cursors.WaitCursor
            Using fichero As New ImpresionCredencial(Long.Parse(txtCodigoSocio.Text), _grupoFamiliar)
                ' `ConsultarAutomaticamente` is set before `ShowDialog`, so the dialog can run its
                ' query as soon as it opens.
                fichero.ConsultarAutomaticamente = True
                fichero.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


End Class
