' A Windows form for editing which clients own a property, identified by the lot number typed in
' txtNroLote. The upper grid lists all clients. The lower grid is bound to an in-memory DataTable
' holding the lot's owners, and that table is reloaded whenever the lot text changes. Adding and
' removing owners only edits that table. Aceptar checks that exactly one owner has Expensas set,
' then sends each added, deleted or modified row to the rules layer and reloads. The _estaCargando
' flag stops the text-change handler from reloading while the screen is first being filled.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Public Class InmueblesPropietarios
    Inherits Brivitia.Win.BaseForm

    ''' <summary>
    ''' Owners of the current lot; btnAgregar appends rows, removals through the bound grid mark
    ''' rows deleted, and btnAceptar reads each row's RowState to decide which call to make.
    ''' </summary>
    Private _InmueblesPropietarios As DataTable
    ''' <summary>
    ''' Stays True until the first CargaPantalla finishes, so clearing txtNroLote during that load
    ''' does not trigger a second reload.
    ''' </summary>
    Private _estaCargando As Boolean = True

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        CargaPantalla()
        _estaCargando = False
  
    End Sub

    Private Sub CargaPantalla()
        Dim mdc As New Brivitia.Reglas.Clientes
        dgvPropietarios.DataSource = mdc.GetAll()
        FormatearGrillaPropietarios()
        txtNroLote.Text = ""
        ' The lot text has just been cleared, so this loads the owners for lot 0.
        CargarInmueblesPropietarios()
        txtNroLote.Focus()

    End Sub

    Private Sub CargarInmueblesPropietarios()
        Dim mdcm As New Brivitia.SiCAP.Reglas.InmueblesPropietarios
        With dgvPropietariosInmuebles
            _InmueblesPropietarios = mdcm.GetPropietariosPorInmueble(ObtenerNroLote())
            .DataSource = _InmueblesPropietarios
        End With
        FormatearGrillaInmueblesPropietarios()
    End Sub

    Private Function ObtenerNroLote() As Integer
        Dim nroLote As Integer
        ' Prefixing "0" lets empty text parse as 0: "" becomes "0" and gives 0, "12" becomes "012"
        ' and gives 12. Text that still fails to parse, such as "0-5" or "0ab", leaves nroLote at
        ' 0.
        Integer.TryParse("0" & txtNroLote.Text, nroLote)
        Return nroLote
    End Function

    Private Sub FormatearGrillaPropietarios()
        Dim excluidos As New Dictionary(Of String, String)
        excluidos("CodigoCliente") = ""
        excluidos("NombreCliente") = ""
        For Each c As DataGridViewColumn In dgvPropietarios.Columns
            ' The dictionary serves only as a set of names, so only CodigoCliente and
            ' NombreCliente stay visible.
            c.Visible = excluidos.ContainsKey(c.Name)
        Next

    End Sub

    Private Sub FormatearGrillaInmueblesPropietarios()
        With dgvPropietariosInmuebles
            .Columns("IdInmueble").Visible = False
            .Columns("IdCliente").Visible = False
        End With
    End Sub

    Private Sub btnAgregar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAgregar.Click
        If dgvPropietarios.SelectedRows.Count > 0 Then
            For Each row As DataGridViewRow In dgvPropietarios.SelectedRows
                ' Skips any client whose IdCliente is already in the owners table, so selecting
                ' the same client twice adds one row.
                If _InmueblesPropietarios.Select("IdCliente = " & row.Cells("IdCliente").Value.ToString).Length = 0 Then
                    Dim filaNueva As DataRow = _InmueblesPropietarios.NewRow
                    ' Columns are filled by position: lot, client id, code, name, then Expensas,
                    ' which starts as False for every new owner.
                    filaNueva(0) = ObtenerNroLote()
                    filaNueva(1) = row.Cells("IdCliente").Value
                    filaNueva(2) = row.Cells("CodigoCliente").Value
                    filaNueva(3) = row.Cells("NombreCliente").Value
                    filaNueva(4) = False
                    _InmueblesPropietarios.Rows.Add(filaNueva)
                End If
            Next
        End If
    End Sub

    Private Sub cmbLotes_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If _estaCargando Then Return
        CargarInmueblesPropietarios()
    End Sub

    Private Sub txtNroLote_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtNroLote.GotFocus
        txtNroLote.SelectAll()
    End Sub

    Private Sub txtNroLote_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtNroLote.TextChanged
        If _estaCargando Then Return
        CargarInmueblesPropietarios()
    End Sub
   
    

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click

        Try


            ' The single-Expensas check runs only when the grid has rows, so an empty owner list
            ' can still be saved.
            If dgvPropietariosInmuebles.RowCount > 0 AndAlso Not ValidaCantidadPropietarios() Then
                Return
            End If

            Dim r As New Brivitia.SiCAP.Reglas.Inmuebles
            ' Integer.Parse throws on empty or non-numeric lot text; the Catch shows that message
            ' and nothing is sent.
            Dim inmueble = r.GetUno(Integer.Parse(txtNroLote.Text))

            Dim mdcm As New Brivitia.SiCAP.Reglas.InmueblesPropietarios
            Dim propie As Brivitia.SiCAP.Entidades.InmueblePropietario
            ' Rows are copied to an array first because accepting a deleted row removes it from
            ' Rows, which would upset iterating the collection directly. An empty table gives Dim
            ' filas(-1), an empty array.
            Dim filas(_InmueblesPropietarios.Rows.Count - 1) As DataRow
            _InmueblesPropietarios.Rows.CopyTo(filas, 0)
            For Each row As DataRow In filas
                ' After AcceptChanges an added or modified row becomes Unchanged and a deleted row
                ' becomes Detached, so at most one of the three branches fires per row.
                If row.RowState = DataRowState.Added Then
                    propie = New Brivitia.SiCAP.Entidades.InmueblePropietario()
                    propie.IdInmueble = Integer.Parse(txtNroLote.Text)
                    propie.idCliente = Long.Parse(row("idCliente").ToString())
                    propie.Expensas = Boolean.Parse(row("Expensas").ToString)

                    mdcm.Insertar(propie)
                    row.AcceptChanges()
                End If
                If row.RowState = DataRowState.Deleted Then
                    propie = New Brivitia.SiCAP.Entidades.InmueblePropietario()
                    propie.IdInmueble = Integer.Parse(txtNroLote.Text)
                    ' A deleted row has only its Original version, so the key must be read from
                    ' that version.
                    propie.idCliente = Long.Parse(row("idCliente", DataRowVersion.Original).ToString())
                    mdcm.Borrar(propie)
                    row.AcceptChanges()

                End If
                If row.RowState = DataRowState.Modified Then
                    propie = New Brivitia.SiCAP.Entidades.InmueblePropietario()
                    propie.IdInmueble = Integer.Parse(txtNroLote.Text)
                    propie.idCliente = Long.Parse(row("idCliente").ToString())
                    propie.Expensas = Boolean.Parse(row("Expensas").ToString)
                    mdcm.Actualizar(propie)
                    row.AcceptChanges()
                End If

            Next
            ' Each row's state is cleared once it has been sent; if a call throws, the rows not
            ' yet sent stay pending.
            _InmueblesPropietarios.AcceptChanges()
            MessageBox.Show("El Lote han sido modificado con exito!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            CargarInmueblesPropietarios()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        
    End Sub

   
    Private Sub btnQuitar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnQuitar.Click
        If dgvPropietariosInmuebles.SelectedCells.Count > 0 Then
            ' Removing a row from the bound grid deletes the underlying DataRow, which Aceptar
            ' later turns into a Borrar call; a row added and not yet saved is dropped instead.
            dgvPropietariosInmuebles.Rows.Remove(dgvPropietariosInmuebles.SelectedRows(0))
        End If
    End Sub

   
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbRefrescar.Click
        ' The flag is already False here, so clearing the lot text also fires TextChanged and
        ' reloads the owners.
        CargaPantalla()
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Function ValidaCantidadPropietarios() As Boolean
        Dim rv As Boolean = True
        Dim contador As Integer
        For Each r As DataGridViewRow In dgvPropietariosInmuebles.Rows
            ' A DBNull Expensas cell counts as not set.
            If Not r.Cells("Expensas").Value Is DBNull.Value AndAlso Boolean.Parse(r.Cells("Expensas").Value.ToString) Then
                contador += 1
            End If
        Next
        ' Exactly one owner must have Expensas: two set gives the first message, none gives the
        ' second, and either case returns False.
        If contador > 1 Then
            MessageBox.Show("Debe seleccionar un solo Propietario", "Pasaje de Movimientos", MessageBoxButtons.OK, _
                           MessageBoxIcon.Error)
            rv = False
        ElseIf contador = 0 Then
            MessageBox.Show("Debe seleccionar por lo menos un Propietario", "Pasaje de Movimientos", MessageBoxButtons.OK, _
                                       MessageBoxIcon.Error)
            rv = False
        End If

        Return rv

    End Function

    Private Sub dgvPropietariosInmuebles_CellClic(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPropietariosInmuebles.CellClick
        ' The empty Try runs only for its Finally, which resets the cursor on every cell click.
        Try
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
End Namespace
