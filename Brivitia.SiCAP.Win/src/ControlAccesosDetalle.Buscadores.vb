Namespace Brivitia.SiCAP.Win
Partial Class ControlAccesosDetalle
    Inherits BaseDetalle

#Region "Buscadores del propietario, el autorizante, el entrevistado y la visita"

    ' Each searcher's click fills its list and its selection loads the fields with the loaders of
    ' ControlAccesosDetalle.Metodos.vb, as the same searchers do in ConsultarAccesos,
    ' VehiculosDetalle and ControlAccesosPersonasDetalle.

    Private Sub bscPropietarioCodigo_BuscadorClick() Handles bscPropietarioCodigo.BuscadorClick
        Try
            ' The grid is prepared before Datos is assigned. The owner code and name searchers
            ' call PreparaGrillaClientes2, while the document and authoriser searchers call
            ' PreparaGrillaClientes.
            _PublicosBrivitia.PreparaGrillaClientes2(bscPropietarioCodigo)
            ' A code that is not numeric lists every owner.
            bscPropietarioCodigo.Datos = New Brivitia.Reglas.Clientes().GetFiltradoPorCodigo(If(IsNumeric(bscPropietarioCodigo.Text), Long.Parse(bscPropietarioCodigo.Text), -1), True, False)
        Catch ex As Exception
            ' IsNumeric accepts text such as 12.5, or a number beyond the range of Long, and
            ' Long.Parse rejects both. That exception, like any thrown by the rules, ends up here,
            ' and Datos is not assigned.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three owner searchers, so a pick by code, name or document loads the
    ''' same fields through CargarDatosCliente. It puts CodigoCliente in the code box and IdCliente
    ''' in its Tag, and stores the id and name in _entidad. A Nothing row leaves the panel as it
    ''' was.
    ''' </summary>
    Private Sub bscPropietarioCodigo_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPropietarioCodigo.BuscadorSeleccion, bscPropietarioCliente.BuscadorSeleccion, bscPropietarioNroDoc.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then CargarDatosCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPropietarioCliente_BuscadorClick() Handles bscPropietarioCliente.BuscadorClick
        Try
            _PublicosBrivitia.PreparaGrillaClientes2(bscPropietarioCliente)
            bscPropietarioCliente.Datos = New Brivitia.Reglas.Clientes().GetFiltradoPorNombre(bscPropietarioCliente.Text.Trim, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPropietarioNroDoc_BuscadorClick() Handles bscPropietarioNroDoc.BuscadorClick
        Try
            _PublicosBrivitia.PreparaGrillaClientes(bscPropietarioNroDoc)
            ' The document type sent is the combo's displayed Text, while the interviewee search
            ' sends SelectedValue. A non-numeric number, including empty text, is searched as 0.
            bscPropietarioNroDoc.Datos = New Brivitia.Reglas.Clientes().GetFiltradoPorTipoYNroDocumento(cmbPropietarioTipoDoc.Text, If(IsNumeric(bscPropietarioNroDoc.Text), Long.Parse(bscPropietarioNroDoc.Text), 0))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoAutorizante_BuscadorClick() Handles bscCodigoAutorizante.BuscadorClick
        Try
            _PublicosBrivitia.PreparaGrillaClientes(bscCodigoAutorizante)
            ' Non-numeric text is sent as 0 here, while the owner code searcher sends -1.
            bscCodigoAutorizante.Datos = New Brivitia.Reglas.Clientes().GetFiltradoPorCodigo(If(IsNumeric(bscCodigoAutorizante.Text), Long.Parse(bscCodigoAutorizante.Text), 0), True, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoAutorizante_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoAutorizante.BuscadorSeleccion, bscNombreAutorizante.BuscadorSeleccion
        Try
            ' CargarDatosAutorizante writes the idCliente cell into the code box and IdCliente
            ' into _entidad.PropietarioAutorizante. The authoriser's name is shown but not stored
            ' in the entity.
            If e.FilaDevuelta IsNot Nothing Then CargarDatosAutorizante(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreAutorizante_BuscadorClick() Handles bscNombreAutorizante.BuscadorClick
        Try
            _PublicosBrivitia.PreparaGrillaClientes(bscNombreAutorizante)
            ' Both authoriser searchers query Brivitia.Reglas.Clientes, the same rules the owner
            ' searchers use.
            bscNombreAutorizante.Datos = New Brivitia.Reglas.Clientes().GetFiltradoPorNombre(bscNombreAutorizante.Text.Trim, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDocEntrevistante_BuscadorClick() Handles bscNroDocEntrevistante.BuscadorClick
        Try
            _publicos.PreparaGrillaVisitantes(bscNroDocEntrevistante)
            ' With no selected type, the search runs with an empty type instead of failing on
            ' Nothing.
            Dim tipo As String = If(cmbTipoDocEntrevistante.SelectedValue Is Nothing, String.Empty, cmbTipoDocEntrevistante.SelectedValue.ToString)
            bscNroDocEntrevistante.Datos = New Reglas.Visitantes().GetFiltradoPorTipoYNroDocumento(tipo, If(IsNumeric(bscNroDocEntrevistante.Text), Long.Parse(bscNroDocEntrevistante.Text), 0), True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDocEntrevistante_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocEntrevistante.BuscadorSeleccion, bscNombreEntrevistante.BuscadorSeleccion
        Try
            ' CargarDatosEntrevistante writes only the name into _entidad.VisitanteEntrevistante.
            ' The type and number go to the controls.
            If e.FilaDevuelta IsNot Nothing Then CargarDatosEntrevistante(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEntrevistante_BuscadorClick() Handles bscNombreEntrevistante.BuscadorClick
        Try
            _publicos.PreparaGrillaVisitantes(bscNombreEntrevistante)
            bscNombreEntrevistante.Datos = New Reglas.Visitantes().GetPorNombre(bscNombreEntrevistante.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscVisitaNombre_BuscadorClick() Handles bscVisitaNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaVisitantes(bscVisitaNombre)
            ' A name search applies no document type. The chosen row supplies type and number
            ' through CargarDatosVisitante.
            bscVisitaNombre.Datos = New Reglas.Visitantes().GetPorNombre(bscVisitaNombre.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscVisitaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscVisitaNombre.BuscadorSeleccion
        Try
            ' CargarDatosVisitante only fills the visitor inputs and photo. The visitor joins the
            ' grid and _entidad.Visitantes only when btnInsertarVisitante runs
            ' CargarVisitanteAGrilla.
            If e.FilaDevuelta IsNot Nothing Then CargarDatosVisitante(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
End Namespace
