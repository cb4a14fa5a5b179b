' Handlers for the client detail form's tabs that edit the client's linked boats, beds and shares
' in the DataTables bound to dgvEmbarcaciones, dgvCamas and dgvAcciones, plus a few field handlers
' for the same form. Adding opens a dialog, scans the grid for the returned id to refuse
' duplicates, then builds a DataRow from the dialog's entity and appends it to the bound table.
' Editing copies the active row into an entity for the dialog, deletes that row on OK, and appends
' a replacement. Boat changes are followed by CalcularCamasAsignadas and share changes by
' CalcularAccionesAdquiridas, so the totals those methods keep track the grid contents.
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Controles
Imports Brivitia.Reglas
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.Entidades
Imports Infragistics.Win.UltraWinGrid

Partial Public Class ClientesDetalle
    Inherits BaseDetalle

#Region "Pestaña Pasajes"

    ''' <summary>
    ''' Passes the category selected in cmbCategorias to the dialog, so a category must be selected
    ''' before this runs. Unlike the other handlers there is no Try here, so a failed parse or
    ''' lookup is not turned into a message box. On OK, every grid row's IdEmbarcacion is compared
    ''' with the dialog's boat, and a match stops the add.
    ''' </summary>
    Private Sub tsbAgregarEmbarcacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAgregarEmbarcacion.Click
        Dim row As DataRow
        Dim cat As CysaBex.Entidades.Categoria
        cat = New CysaBex.Reglas.Categorias().GetUno(CInt(cmbCategorias.SelectedValue.ToString))
        Using Emp As New EmbarcacionDLG(cat)
            If Emp.ShowDialog(Me) = DialogResult.OK Then
                For Each r As UltraGridRow In dgvEmbarcaciones.Rows
                    If Long.Parse(r.Cells("IdEmbarcacion").Value.ToString) = Emp.EmbarcacionCliente.IdEmbarcacion Then
                        MessageBox.Show("La Embarcación ya está Asociada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        ' Return leaves the Using block, which still disposes the dialog, but it
                        ' also skips CalcularCamasAsignadas at the end.
                        Return
                    End If
                Next

                ' The new row is filled field by field from the dialog's entity. Every column name
                ' must exist in the bound DataTable, or the indexer throws. NombreTipo is derived
                ' from Tipo so the display text matches the code stored.
                row = CType(dgvEmbarcaciones.DataSource, DataTable).NewRow()
                row("IdEmbarcacion") = Emp.EmbarcacionCliente.IdEmbarcacion
                ' IdCliente comes from the form's client, not from the dialog entity as it does in
                ' the edit handler.
                row("IdCliente") = Me.Cliente.IdCliente
                row("CodigoEmbarcacion") = Emp.EmbarcacionCliente.Embarcacion.CodigoEmbarcacion
                row("NombreEmbarcacion") = Emp.EmbarcacionCliente.Embarcacion.NombreEmbarcacion
                row("Tipo") = Emp.EmbarcacionCliente.Tipo
                row("ResponsableCargos") = Emp.EmbarcacionCliente.ResponsableCargos
                row("Activo") = Emp.EmbarcacionCliente.Activo
                row("Observacion") = Emp.EmbarcacionCliente.Observacion
                row("NombreTipo") = Entidades.General.getTipoResponsabilidad(Emp.EmbarcacionCliente.Tipo)
                row("Matricula") = Emp.EmbarcacionCliente.Embarcacion.Matricula
                row("UtilizaCamaDeCortesia") = Emp.EmbarcacionCliente.Embarcacion.UtilizaCamaDeCortesia
                row("Estado") = Emp.EmbarcacionCliente.Embarcacion.Estado
                row("Situacion") = Emp.EmbarcacionCliente.Embarcacion.Situacion
                CType(dgvEmbarcaciones.DataSource, DataTable).Rows.Add(row)
            End If
        End Using
        ' Runs after both OK and Cancel, so the bed count is refreshed even when nothing changed.
        CalcularCamasAsignadas()
    End Sub

    ''' <summary>
    ''' Removes the active boat link, except one where this client is Responsable de Cargos. Any
    ''' exception is shown in a message box.
    ''' </summary>
    Private Sub tsbEliminarEmbarcacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEliminarEmbarcacion.Click
        Try
            If dgvEmbarcaciones.ActiveRow Is Nothing Then
                MessageBox.Show("Debe seleccionar una Embarcacion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            End If
            Dim fila As DataRow
            ' Reaches the underlying DataRow through the grid row's DataRowView so the raw column
            ' values can be read.
            fila = CType(CType(dgvEmbarcaciones.ActiveRow.ListObject, DataRowView).Row, DataRow)
            ' Boolean.Parse on ToString only accepts text such as "True" or "False". A DBNull
            ' value becomes an empty string and throws, which lands in the Catch.
            If Boolean.Parse(fila.Item("ResponsableCargos").ToString) Then
                MessageBox.Show(String.Format("El cliente {0} - {1} es Responsable de Cargos de la embarcación {2} - {3}." + Environment.NewLine + Environment.NewLine +
                                      "Al eliminar la embarcación, la misma quedará sin Responsable de Cargos." + Environment.NewLine + Environment.NewLine +
                                      "No es posible eliminar la embarcación.", txtCodigoCliente.Text, txtNombre.Text, fila.Item("CodigoEmbarcacion"), fila.Item("NombreEmbarcacion")), Me.Text,
                                      MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            End If
            ' Delete(False) removes the row without the grid's own confirmation prompt. Through
            ' the binding, the DataRow is removed if it was newly added, or marked Deleted
            ' otherwise.
            dgvEmbarcaciones.ActiveRow.Delete(False)
            ' Reached only when a row was actually deleted.
            CalcularCamasAsignadas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' Edits a boat link in place: the row's values go to the dialog, and on OK the row is swapped
    ''' for a new one built from the result.
    ''' </summary>
    Private Sub dgvEmbarcaciones_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles dgvEmbarcaciones.DoubleClickCell
        Try
            ' FilaSeleccionada is a grid extension that yields the cell's row as a DataRow, or
            ' Nothing, which ends the handler.
            Dim fi = dgvEmbarcaciones.FilaSeleccionada(Of DataRow)(e.Cell.Row)
            Dim row As DataRow
            Dim rowAux As DataRow ' esta variable es solo para recuperar el estado del row
            Dim CliEmb As EmbarcacionCliente
            Dim cat As CysaBex.Entidades.Categoria
            Dim embClienteAnterior As New EmbarcacionCliente
            Dim EmbClienteDLG As New EmbarcacionCliente
            ' The category is looked up before the Nothing check, so the combo must hold a value
            ' even when the double click hits no row.
            cat = New CysaBex.Reglas.Categorias().GetUno(CInt(cmbCategorias.SelectedValue.ToString))

            If fi Is Nothing Then
                Return
            End If

            rowAux = fi

            ' Only the link fields are copied for the dialog. The Embarcacion details stay in the
            ' grid row and are copied only into embClienteAnterior.
            With EmbClienteDLG
                .IdCliente = Me.Cliente.IdCliente
                ' Field(Of Long) and Field(Of Boolean) throw on DBNull, while Field(Of String)
                ' returns Nothing. A null in a non-string column therefore ends in the Catch
                ' message.
                .IdEmbarcacion = rowAux.Field(Of Long)(EmbarcacionCliente.Columnas.IdEmbarcacion.ToString)
                .Tipo = rowAux.Field(Of String)(EmbarcacionCliente.Columnas.Tipo.ToString())
                .ResponsableCargos = rowAux.Field(Of Boolean)(EmbarcacionCliente.Columnas.ResponsableCargos.ToString())
                .Activo = rowAux.Field(Of Boolean)(EmbarcacionCliente.Columnas.Activo.ToString())
                .Observacion = rowAux.Field(Of String)(EmbarcacionCliente.Columnas.Observacion.ToString())
            End With

            ' embClienteAnterior is a separate object from EmbClienteDLG, which is handed to the dialog. It
            ' holds the row's values as they were, so they can be restored if the edit is
            ' rejected.
            With embClienteAnterior
                .IdCliente = EmbClienteDLG.IdCliente
                .IdEmbarcacion = EmbClienteDLG.IdEmbarcacion
                ' CodigoEmbarcacion is read as Long here, so the grid column must hold a
                ' Long-compatible value.
                .Embarcacion.CodigoEmbarcacion = rowAux.Field(Of Long)(Entidades.Embarcacion.Columnas.CodigoEmbarcacion.ToString)
                .Embarcacion.NombreEmbarcacion = rowAux.Field(Of String)(Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString)
                .Embarcacion.Matricula = rowAux.Field(Of String)(Entidades.Embarcacion.Columnas.Matricula.ToString)
                .Embarcacion.UtilizaCamaDeCortesia = rowAux.Field(Of Boolean)(Entidades.Embarcacion.Columnas.UtilizaCamaDeCortesia.ToString)
                .Embarcacion.Estado = rowAux.Field(Of String)(Entidades.Embarcacion.Columnas.Estado.ToString)
                .Embarcacion.Situacion = rowAux.Field(Of String)(Entidades.Embarcacion.Columnas.Situacion.ToString)
                .Tipo = EmbClienteDLG.Tipo
                .ResponsableCargos = EmbClienteDLG.ResponsableCargos
                .Activo = EmbClienteDLG.Activo
                .Observacion = EmbClienteDLG.Observacion
            End With

            rowAux = Nothing
            Using Emp As New EmbarcacionDLG(cat)
                ' On OK, the code below reads Emp.EmbarcacionCliente, not EmbClienteDLG, so it
                ' uses whatever object the dialog exposes when it closes.
                Emp.EmbarcacionCliente = EmbClienteDLG
                Emp.StateForm = StateForm.Actualizar
                Dim resultado As Windows.Forms.DialogResult = Emp.ShowDialog()

                If resultado = Windows.Forms.DialogResult.OK Then
                    ' The edited row is deleted before the duplicate scan so that it cannot match
                    ' itself. Keeping the same boat therefore passes, and the row is simply
                    ' rebuilt. Example: if the row held boat 5 and the dialog returns 5, no other
                    ' row has 5 and the row is replaced.
                    Me.dgvEmbarcaciones.ActiveCell.Row.Delete(False)

                    For Each r As UltraGridRow In dgvEmbarcaciones.Rows

                        If Long.Parse(r.Cells("idEmbarcacion").Value.ToString) = Emp.EmbarcacionCliente.IdEmbarcacion Then
                            MessageBox.Show("La Embarcacion ya está Asociada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            ' The chosen boat is already linked on another row, so the deleted row
                            ' is put back from embClienteAnterior, the copy taken before the dialog opened, and
                            ' nothing from the dialog is kept. Return leaves before
                            ' CalcularCamasAsignadas.
                            row = CType(dgvEmbarcaciones.DataSource, DataTable).NewRow()

                            'si hay q volver a la fila borrada
                            row("IdEmbarcacion") = embClienteAnterior.IdEmbarcacion
                            ' "idCliente" still resolves to the IdCliente column, because
                            ' DataTable column lookup falls back to a case-insensitive match.
                            row("idCliente") = embClienteAnterior.IdCliente
                            row("CodigoEmbarcacion") = embClienteAnterior.Embarcacion.CodigoEmbarcacion
                            row("NombreEmbarcacion") = embClienteAnterior.Embarcacion.NombreEmbarcacion
                            row("Matricula") = embClienteAnterior.Embarcacion.Matricula
                            row("UtilizaCamaDeCortesia") = embClienteAnterior.Embarcacion.UtilizaCamaDeCortesia
                            row("Tipo") = embClienteAnterior.Tipo
                            row("NombreTipo") = Entidades.General.getTipoResponsabilidad(embClienteAnterior.Tipo)
                            row("ResponsableCargos") = embClienteAnterior.ResponsableCargos
                            row("Activo") = embClienteAnterior.Activo
                            row("Observacion") = embClienteAnterior.Observacion
                            row("Estado") = embClienteAnterior.Embarcacion.Estado
                            row("Situacion") = embClienteAnterior.Embarcacion.Situacion
                            ' The restored row is a new Added row appended at the end of the
                            ' table, so the table records a removal plus an addition rather than
                            ' no change.
                            CType(dgvEmbarcaciones.DataSource, DataTable).Rows.Add(row)

                            Return
                        End If
                    Next
                    ' Replacement row for a successful edit. Its IdCliente is taken from the
                    ' dialog's entity, which was seeded with Me.Cliente.IdCliente.
                    row = CType(dgvEmbarcaciones.DataSource, DataTable).NewRow()
                    row("IdEmbarcacion") = Emp.EmbarcacionCliente.IdEmbarcacion
                    row("IdCliente") = Emp.EmbarcacionCliente.IdCliente
                    row("CodigoEmbarcacion") = Emp.EmbarcacionCliente.Embarcacion.CodigoEmbarcacion
                    row("NombreEmbarcacion") = Emp.EmbarcacionCliente.Embarcacion.NombreEmbarcacion
                    row("Matricula") = Emp.EmbarcacionCliente.Embarcacion.Matricula
                    row("UtilizaCamaDeCortesia") = Emp.EmbarcacionCliente.Embarcacion.UtilizaCamaDeCortesia
                    row("Tipo") = Emp.EmbarcacionCliente.Tipo
                    row("NombreTipo") = Entidades.General.getTipoResponsabilidad(Emp.EmbarcacionCliente.Tipo)
                    row("ResponsableCargos") = Emp.EmbarcacionCliente.ResponsableCargos
                    row("Activo") = Emp.EmbarcacionCliente.Activo
                    row("Observacion") = Emp.EmbarcacionCliente.Observacion
                    row("Estado") = Emp.EmbarcacionCliente.Embarcacion.Estado
                    row("Situacion") = Emp.EmbarcacionCliente.Embarcacion.Situacion
                    CType(dgvEmbarcaciones.DataSource, DataTable).Rows.Add(row)
                End If

            End Using

            ' Reached after Cancel and after a successful replacement, but not after the duplicate
            ' restore, which returns early.
            CalcularCamasAsignadas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    'Cargar Camas por Clientes
#End Region

    ''' <summary>
    ''' Edits a client bed: the active row becomes a CamaCliente for CamasClientesDLG, and on OK the
    ''' row is replaced. An empty grid returns at once; otherwise an active cell is required.
    ''' </summary>
    Private Sub dgvCamas_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles dgvCamas.DoubleClickCell
        Dim row As DataRow
        Try
            If dgvCamas.Rows.Count = 0 Then
                Return
            End If
            Using camasClienteDLG As New CamasClientesDLG
                Dim camsClientes As New CamaCliente
                Dim camClienteGrilla As New CamaCliente
                Dim _camaCliente As UltraGridRow
                _camaCliente = dgvCamas.ActiveCell.Row
                With camClienteGrilla
                    ' The client comes from the form's _entidad field, cast to Cliente, rather
                    ' than from the grid row.
                    .Cliente = CType(_entidad, Entidades.Cliente)
                    .Cama = New CysaBex.Entidades.Cama
                    ' Camas.CargarUno fills the new Cama from the active row's DataRow. The
                    ' remaining fields are then read from cells of the same grid row.
                    CysaBex.Reglas.Camas.CargarUno(.Cama, CType(dgvCamas.ActiveRow.ListObject, DataRowView).Row)
                    .Tipo = _camaCliente.Cells(CamaCliente.Columnas.Tipo.ToString()).Value.ToString()
                    ' CBool converts the cell object directly, so DBNull or non-boolean content
                    ' throws and reaches the Catch.
                    .Cargos = CBool(_camaCliente.Cells(CamaCliente.Columnas.Cargos.ToString()).Value)
                    .UsuarioEmbarcacion = CBool(_camaCliente.Cells(CamaCliente.Columnas.UsuarioEmbarcacion.ToString()).Value)
                    ' NombreNave is read from the cell after CargarUno has run, so this value wins
                    ' over anything CargarUno set.
                    .Cama.NombreNave = _camaCliente.Cells(Brivitia.Entidades.Nave.Columnas.NombreNave.ToString()).Value.ToString()
                End With
                _camaCliente = Nothing
                ' The dialog receives camClienteGrilla itself, and the replacement row below reads
                ' back from that same object, so the dialog's edits reach the grid only through
                ' it.
                camasClienteDLG.CamaCliente = camClienteGrilla
                camasClienteDLG.StateForm = StateForm.Actualizar
                If camasClienteDLG.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The old row is removed and a new one appended, so the edited bed moves to
                    ' the end of the table. No duplicate scan or recount follows in this handler.
                    Me.dgvCamas.ActiveCell.Row.Delete(False)
                    row = CType(dgvCamas.DataSource, DataTable).NewRow
                    row("IdCama") = camClienteGrilla.IdCama
                    row("idCliente") = camClienteGrilla.IdCliente
                    row("Tipo") = camClienteGrilla.Tipo
                    row(CamaCliente.Columnas.Cargos.ToString()) = camClienteGrilla.Cargos
                    row(CamaCliente.Columnas.UsuarioEmbarcacion.ToString()) = camClienteGrilla.UsuarioEmbarcacion
                    row("CodigoCama") = camClienteGrilla.Cama.CodigoCama
                    row("IdNave") = camClienteGrilla.Cama.IdNave
                    row("Lado") = camClienteGrilla.Cama.Lado
                    row("Columna") = camClienteGrilla.Cama.Columna
                    row("Fila") = camClienteGrilla.Cama.Fila
                    row("Posicion") = camClienteGrilla.Cama.Posicion
                    row("m3") = camClienteGrilla.Cama.m3
                    row("Estado") = camClienteGrilla.Cama.Estado
                    ' The category column name comes from CategoriaCama.Columnas, so it must match
                    ' the bound table's column name.
                    row(Brivitia.Entidades.CategoriaCama.Columnas.IdCategoriaCama.ToString()) = camClienteGrilla.Cama.CategoriaCama.IdCategoriaCama
                    row("NombreCategoriaCama") = camClienteGrilla.Cama.NombreCategoriaCama
                    row("NombreNave") = camClienteGrilla.Cama.NombreNave
                    CType(dgvCamas.DataSource, DataTable).Rows.Add(row)
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub
#Region "Pestaña Venta"
    ''' <summary>
    ''' Adds a share link through AccionesDLG. A share whose IdAccion is already in dgvAcciones is
    ''' refused with a message. CalcularAccionesAdquiridas runs after OK or Cancel, but not after
    ''' the duplicate Return.
    ''' </summary>
    Private Sub tsbAgregarAccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAgregarAccion.Click
        Using AccionDLG As New AccionesDLG
            If AccionDLG.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                For Each r As UltraGridRow In dgvAcciones.Rows
                    If Long.Parse(r.Cells("IdAccion").Value.ToString) = AccionDLG.AccionCliente.IdAccion Then
                        MessageBox.Show("La Accion ya está Asociada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Return
                    End If
                Next
                Dim Row As DataRow
                Row = CType(dgvAcciones.DataSource, DataTable).NewRow
                Row("IdAccion") = AccionDLG.AccionCliente.IdAccion
                Row("IdCliente") = Me.Cliente.IdCliente
                Row("CodigoAccion") = AccionDLG.AccionCliente.Accion.CodigoAccion
                Row("SeUtilizaEnCargos") = AccionDLG.AccionCliente.Accion.SeUtilizaEnCargos
                Row("Tipo") = AccionDLG.AccionCliente.Tipo
                ' NombreTipo is derived from Tipo with AccionCliente's own helper, which is a
                ' different one from the one the boat rows use.
                Row("NombreTipo") = AccionCliente.getTipoResponsabilidad(AccionDLG.AccionCliente.Tipo)
                ' The category name column key comes from CategoriaAccion.Columnas, matching the
                ' key the edit handler reads back.
                Row(CategoriaAccion.Columnas.NombreCategoriaAccion.ToString()) = AccionDLG.AccionCliente.NombreCategoriaAccion
                CType(dgvAcciones.DataSource, DataTable).Rows.Add(Row)
            End If
        End Using
        CalcularAccionesAdquiridas()
    End Sub

    ''' <summary>
    ''' Removes the active share link with no further check, unlike boats, and then recounts
    ''' acquired shares.
    ''' </summary>
    Private Sub tsbEliminarAccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEliminarAccion.Click
        Try
            If dgvAcciones.ActiveRow Is Nothing Then
                MessageBox.Show("Debe seleccionar una Acción.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            End If
            ' Delete(False) skips the grid's confirmation prompt. The recount below runs only
            ' after a deletion.
            dgvAcciones.ActiveRow.Delete(False)
            CalcularAccionesAdquiridas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' Edits a share link with the same delete, scan and append pattern as the boat editor. An
    ''' empty grid returns; otherwise an active cell is required.
    ''' </summary>
    Private Sub dgvAcciones_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles dgvAcciones.DoubleClickCell
        Try
            If dgvAcciones.Rows.Count = 0 Then
                Return
            End If
            Using AccionDLG As New AccionesDLG
            Dim row As DataRow
            Dim AccionClienteGrilla As New AccionCliente
            Dim accionClienteAnterior As New AccionCliente
            Dim _accion As UltraGridRow
            _accion = dgvAcciones.ActiveCell.Row
            With AccionClienteGrilla
                .IdCliente = Me.Cliente.IdCliente
                ' Cell values are parsed through ToString, so DBNull turns into an empty string,
                ' Long.Parse throws, and the Catch shows the message.
                .IdAccion = Long.Parse(_accion.Cells(AccionCliente.Columnas.IdAccion.ToString()).Value.ToString())
                .Accion.CodigoAccion = Integer.Parse(_accion.Cells(CysaBex.Entidades.Accion.Columnas.CodigoAccion.ToString).Value.ToString)
                .Accion.SeUtilizaEnCargos = Boolean.Parse(_accion.Cells(CysaBex.Entidades.Accion.Columnas.SeUtilizaEnCargos.ToString).Value.ToString)
                .Tipo = _accion.Cells(AccionCliente.Columnas.Tipo.ToString()).Value.ToString
                .NombreCategoriaAccion = _accion.Cells(CategoriaAccion.Columnas.NombreCategoriaAccion.ToString()).Value.ToString
            End With

            ' accionClienteAnterior is kept apart from AccionClienteGrilla, which the dialog receives, so
            ' the original values survive whatever the dialog does to that object.
            With accionClienteAnterior
                .IdCliente = AccionClienteGrilla.IdCliente
                .IdAccion = AccionClienteGrilla.IdAccion
                .Accion.CodigoAccion = AccionClienteGrilla.Accion.CodigoAccion
                .Accion.SeUtilizaEnCargos = AccionClienteGrilla.Accion.SeUtilizaEnCargos
                .Tipo = AccionClienteGrilla.Tipo
                ' Reads the category name from the cell again rather than copying it from
                ' AccionClienteGrilla. Both come from the same cell, so the values agree.
                .NombreCategoriaAccion = _accion.Cells(CategoriaAccion.Columnas.NombreCategoriaAccion.ToString()).Value.ToString
            End With
            _accion = Nothing
            AccionDLG.AccionCliente = AccionClienteGrilla
            AccionDLG.StateForm = StateForm.Actualizar
            Dim resultado As DialogResult = AccionDLG.ShowDialog()
            If resultado = DialogResult.OK Then
                ' Deleting before the scan lets an unchanged IdAccion pass, because the edited row
                ' can no longer match itself.
                Me.dgvAcciones.ActiveCell.Row.Delete(False)
                For Each r As UltraGridRow In dgvAcciones.Rows
                    If Long.Parse(r.Cells("IdAccion").Value.ToString) = AccionDLG.AccionCliente.IdAccion Then

                        MessageBox.Show("La Accion ya está Asociada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        ' The share is already linked on another row, so the original row is
                        ' restored from accionClienteAnterior, which was filled before the dialog opened.
                        ' Return skips CalcularAccionesAdquiridas.
                        row = CType(dgvAcciones.DataSource, DataTable).NewRow
                        ' "idCliente" below resolves to IdCliente, because DataTable column lookup
                        ' falls back to a case-insensitive match.
                        row("IdAccion") = accionClienteAnterior.IdAccion
                        row("idCliente") = accionClienteAnterior.IdCliente
                        row("CodigoAccion") = accionClienteAnterior.Accion.CodigoAccion
                        row("SeUtilizaEnCargos") = accionClienteAnterior.Accion.SeUtilizaEnCargos
                        row("Tipo") = accionClienteAnterior.Tipo
                        row("NombreTipo") = AccionCliente.getTipoResponsabilidad(accionClienteAnterior.Tipo)
                        row(CategoriaAccion.Columnas.NombreCategoriaAccion.ToString()) = accionClienteAnterior.NombreCategoriaAccion
                        CType(dgvAcciones.DataSource, DataTable).Rows.Add(row)
                        Return
                    End If
                Next
                ' Replacement row for a successful edit, appended at the end of the table.
                row = CType(dgvAcciones.DataSource, DataTable).NewRow

                row("IdAccion") = AccionDLG.AccionCliente.IdAccion
                row("IdCliente") = AccionDLG.AccionCliente.IdCliente
                row("CodigoAccion") = AccionDLG.AccionCliente.Accion.CodigoAccion
                row("SeUtilizaEnCargos") = AccionDLG.AccionCliente.Accion.SeUtilizaEnCargos
                row("Tipo") = AccionDLG.AccionCliente.Tipo
                row("NombreTipo") = AccionCliente.getTipoResponsabilidad(AccionDLG.AccionCliente.Tipo)
                ' The category name comes from AccionClienteGrilla, the object handed to the
                ' dialog, while the other fields come from AccionDLG.AccionCliente.
                row(CategoriaAccion.Columnas.NombreCategoriaAccion.ToString()) = AccionClienteGrilla.NombreCategoriaAccion
                CType(dgvAcciones.DataSource, DataTable).Rows.Add(row)
            End If
            End Using

            ' Skipped only by the duplicate restore's Return. Cancel and success both recount.
            CalcularAccionesAdquiridas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the license number from the chosen helmsman type's prefix and the document number.
    ''' Example: prefix "A" and document "123" give "A-123". It only runs while the combo is enabled
    ''' and has a value, and it overwrites whatever was typed in txtNumeroCarnet.
    ''' </summary>
    Private Sub cmbTipoTimonel_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoTimonel.SelectedValueChanged
        If cmbTipoTimonel.Enabled Then
            If Not IsNothing(cmbTipoTimonel.SelectedValue) Then
                Dim tt As TipoTimonel
                ' The type is fetched again by id to read its Prefijo, so SelectedValue must
                ' convert to an Integer.
                tt = New Brivitia.Reglas.TiposTimoneles().GetUno(CInt(cmbTipoTimonel.SelectedValue.ToString))
                Dim PrefijoTT As String = tt.Prefijo
                txtNumeroCarnet.Text = PrefijoTT & "-" & txtNroDoc.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unchecking clears both search boxes and resets Cliente.IdClienteCtaCte to 0, so no
    ''' current-account client stays linked. Both boxes are enabled only while the box is checked.
    ''' </summary>
    Private Sub chbClienteCtaCte_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbClienteCtaCte.CheckedChanged
        If Not chbClienteCtaCte.Checked Then
            bscCodigoClienteCtaCte.Text = ""
            bscNombreClienteCtaCte.Text = ""
            Cliente.IdClienteCtaCte = 0
        End If
        bscCodigoClienteCtaCte.Enabled = chbClienteCtaCte.Checked
        bscNombreClienteCtaCte.Enabled = chbClienteCtaCte.Checked
        If chbClienteCtaCte.Checked Then
            ' Focus moves to the code search so the user can start typing a code at once.
            bscCodigoClienteCtaCte.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Searches clients by the code typed in the code box and gives the results to that box's
    ''' search grid.
    ''' </summary>
    Private Sub bscCodigoClienteCtaCte_BuscadorClick() Handles bscCodigoClienteCtaCte.BuscadorClick
        Try
            Dim c As CysaBex.Cliente.Clientes
            Dim codigo As Long
            c = New CysaBex.Cliente.Clientes
            ' The search grid's layout is prepared before Datos is assigned.
            _publicos.PreparaGrillaClientes(bscCodigoClienteCtaCte)
            ' TryParse leaves codigo at 0 when the text is empty or not numeric, and the search
            ' still runs with that value.
            Long.TryParse(bscCodigoClienteCtaCte.Text, codigo)
            bscCodigoClienteCtaCte.Datos = c.GetFiltradoPorCodigo(codigo, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' Both search boxes hand their chosen row to CargarCliente. Nothing returned means nothing is
    ''' loaded.
    ''' </summary>
    Private Sub bscCodigoClienteCtaCte_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscCodigoClienteCtaCte.BuscadorSeleccion
        Try
            If e.FilaDevuelta Is Nothing Then
                Return
            End If
            CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Searches clients by name using the box's raw text. Errors are shown in a message box.
    ''' </summary>
    Private Sub bscNombreClienteCtaCte_BuscadorClick() Handles bscNombreClienteCtaCte.BuscadorClick
        Try
            Dim c As CysaBex.Cliente.Clientes
            c = New CysaBex.Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscNombreClienteCtaCte)

            bscNombreClienteCtaCte.Datos = c.GetFiltradoPorNombre(bscNombreClienteCtaCte.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' Same handling as the code search's selection, so either box loads the client through
    ''' CargarCliente.
    ''' </summary>
    Private Sub bscNombreClienteCtaCte_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscNombreClienteCtaCte.BuscadorSeleccion
        Try
            If e.FilaDevuelta Is Nothing Then
                Return
            End If
            CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Every loss of focus recomputes the next code, even if the date did not change. The check
    ''' stops this while _cargandoPantalla is set, so loading the form does not trigger it.
    ''' </summary>
    Private Sub dtpFechaAlta_LostFocus(sender As Object, e As System.EventArgs) Handles dtpFechaAlta.LostFocus
        If Not _cargandoPantalla Then
            CargarProximoCodigo()
        End If
    End Sub

End Class
