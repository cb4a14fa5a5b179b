' Runs the vessel detail form's event handlers. The form links clients in a grid bound to a
' DataTable, splits and rebuilds a "type-number" registration text, recomputes surface and volume
' from the dimensions, and enables rent and expense discount fields from the linked clients'
' categories. It also saves photos to disk and formats the clients, motors and beds grids.
' txtMatricula is the single source that getFromTxtMatricula parses for both the type and the
' number, and several handlers write back to it, which raises TextChanged again. Every method that
' casts dgvClientes.DataSource to DataTable needs RecuperarClientes (or another binding) to have
' bound a DataTable first.
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView

Partial Public Class EmbarcacionesDetalle
    Inherits BaseDetalle

    ''' <summary>
    ''' Opens the client picker and, on OK, appends the chosen client as a new row of the bound
    ''' DataTable unless that IdCliente is already in the grid. PagaAlquiler runs after the If
    ''' block, so the rent and expense controls are recalculated after a cancel as well, but not
    ''' after a duplicate, because that path leaves with Exit Sub.
    ''' </summary>
    Private Sub tsbAgregarCliente_Click(sender As System.Object, e As System.EventArgs) Handles tsbAgregarCliente.Click

        Using f As New ClientesDLG
            If f.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                ' The duplicate check scans the grid rows that are shown, comparing the parsed
                ' IdCliente cell with the picked client's id. For example, if 42 is already
                ' listed, picking 42 again only shows the message.
                For Each dr As Infragistics.Win.UltraWinGrid.UltraGridRow In dgvClientes.Rows
                    If Long.Parse(dr.Cells("IdCliente").Value.ToString()) = f.EmbarcacionCliente.IdCliente Then
                        MessageBox.Show("El Cliente ya está Asociado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Next
                ' NewRow takes the schema of the bound table, so every column name written below
                ' must exist in it, or the indexer throws.
                Dim drNew As DataRow = CType(dgvClientes.DataSource, DataTable).NewRow
                drNew("IdEmbarcacion") = f.EmbarcacionCliente.IdEmbarcacion
                drNew("IdCliente") = f.EmbarcacionCliente.IdCliente
                drNew("CodigoCliente") = f.EmbarcacionCliente.Cliente.CodigoCliente
                drNew("NombreCliente") = f.EmbarcacionCliente.Cliente.NombreCliente
                drNew("Tipo") = f.EmbarcacionCliente.Tipo
                ' NombreTipo is the display text for the Tipo code and is kept next to it, because
                ' the grid shows NombreTipo and hides Tipo.
                drNew("NombreTipo") = General.getTipoResponsabilidad(f.EmbarcacionCliente.Tipo)
                drNew("ResponsableCargos") = f.EmbarcacionCliente.ResponsableCargos
                drNew("Activo") = f.EmbarcacionCliente.Activo
                drNew("Observacion") = f.EmbarcacionCliente.Observacion
                drNew("ApellidoMaterno") = f.EmbarcacionCliente.Cliente.ApellidoMaterno
                drNew("NombreDeFantasia") = f.EmbarcacionCliente.Cliente.NombreDeFantasia
                ' The column key is the enum member's name, so this column is named exactly as
                ' Categoria.Columnas.PerteneceAlComplejo.
                drNew(Entidades.Categoria.Columnas.PerteneceAlComplejo.ToString) = f.EmbarcacionCliente.Cliente.Categoria.PerteneceAlComplejo


                ' Adding the row to the DataTable is what makes it show in the bound grid. The row
                ' stays in the Added state until the table's changes are accepted.
                CType(dgvClientes.DataSource, DataTable).Rows.Add(drNew)
            End If
            PagaAlquiler()
        End Using
    End Sub

    Private Sub tsbEliminarCliente_Click(sender As System.Object, e As System.EventArgs) Handles tsbEliminarCliente.Click
        ' TryCatched runs EliminarCliente so that any exception from the removal is handled in one
        ' place instead of escaping the click event.
        Me.TryCatched(AddressOf EliminarCliente)
    End Sub

    Private Sub txtMatricula_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtMatricula.TextChanged
        'Verificar que si el usuario borra el dato del tipo de matricula pero no el numero, el primero se borre tambien
        If txtMatricula.Text.Trim.Length > 0 AndAlso getFromTxtMatricula("tipo").Trim = "" Then
            txtMatricula.Text = ""
            Exit Sub
        End If

        If txtMatricula.Text.Trim.Length > 0 Then
            'Cargar tipo matricula si es nuevo con juego
            If IsNothing(cmbTipoMatricula.SelectedItem) Then
                ' With no item selected yet, the typed type part is copied into the combo text so
                ' that the combo can pick up a matching entry.
                cmbTipoMatricula.Text = getFromTxtMatricula("tipo")
            End If
            'Verificar primero que tenga tipo de matricula
            Dim ssNumero As Boolean
            ' If the combo still has no value, no registration type matched. The user is told,
            ' focus moves to the combo, and the number field is left unchanged.
            If cmbTipoMatricula.SelectedValue IsNot Nothing Then
                ' The TieneNumeros flag of the selected registration type decides whether the
                ' number field is used at all.
                ssNumero = New Brivitia.Reglas.TiposMatriculas().GetUno(Integer.Parse(cmbTipoMatricula.SelectedValue.ToString)).TieneNumeros
            Else
                MessageBox.Show("Debe Ingresar el Tipo de Matrícula", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbTipoMatricula.Focus()
                Exit Sub
            End If
            'Verificar que Si Tiene Numeros
            If ssNumero Then
                ' For a type with numbers, the combined text is split back into the combo and the
                ' number box. For example, "LIC-55" gives "LIC" and "55".
                cmbTipoMatricula.Text = getFromTxtMatricula("tipo")
                txtNroMatricula.Text = getFromTxtMatricula("nro")
                txtNroMatricula.Enabled = True
            Else
                cmbTipoMatricula.Text = getFromTxtMatricula("tipo")
                txtNroMatricula.Text = ""
                ' For a type without numbers, the combined text is cut down to the type alone, so
                ' "LIC-55" becomes "LIC". Because this assignment raises TextChanged again, the
                ' handler re-runs on the shortened text.
                txtMatricula.Text = getFromTxtMatricula("tipo")
                txtNroMatricula.Enabled = False
            End If
        End If
    End Sub

    Private Sub txtNroMatricula_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtNroMatricula.LostFocus
        ' Rebuilds the combined registration from the current type part and the edited number. For
        ' example, "LIC-5" with the number changed to 77 becomes "LIC-77", which then goes back
        ' through txtMatricula_TextChanged.
        txtMatricula.Text = String.Format("{0}-{1}", getFromTxtMatricula("tipo"), txtNroMatricula.Text)
    End Sub

    Private Sub cmbTipoMatricula_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cmbTipoMatricula.SelectionChangeCommitted
        ' Keeps the existing number part and swaps in the newly chosen type. For example, "ABC-12"
        ' with "XYZ" picked becomes "XYZ-12". With no number part, the result ends in a bare "-".
        txtMatricula.Text = String.Format("{0}-{1}", cmbTipoMatricula.Text, getFromTxtMatricula("nro"))
    End Sub


    Private Sub dgvClientes_DoubleClickCell(sender As System.Object, e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles dgvClientes.DoubleClickCell
        Me.TryCatched(
            Sub()
                Using f As New ClientesDLG
                    ' The grid row index is used as the position in Clientes, so both
                    ' must list the clients in the same order.
                    f.EmbarcacionCliente = EntidadEmbarcacion.Clientes(e.Cell.Row.Index)
                    ' The dialog edits the client entry taken from EntidadEmbarcacion.Clientes.
                    ' The OK branch is empty, so the grid is not reloaded here.
                    f.StateForm = StateForm.Update
                    f.CierraAutomaticamente = True
                    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    End If
                End Using
            End Sub)
    End Sub

    Private Sub lnkMatricula_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMatricula.LinkClicked
        Me.TryCatched(
            Sub()
                ' Lets the user create a new registration type without leaving the form. After OK,
                ' the combo is reloaded so the new type appears in the list.
                Using f As New TiposMatriculasDetalle(New TipoMatricula())
                    f.StateForm = StateForm.Insert
                    f.CierraAutomaticamente = True
                    If f.ShowDialog() = DialogResult.OK Then
                        _publicos.CargaComboTipoMatriculas(cmbTipoMatricula)
                        ' Clearing the selection after the reload makes the user pick the type
                        ' explicitly, and the change of index goes through
                        ' cmbTipoMatricula_SelectedIndexChanged.
                        cmbTipoMatricula.SelectedIndex = -1
                    End If
                End Using
            End Sub)
    End Sub


    Private Sub txtPuntal_Manga_Eslora_AlturaTotal_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPuntal.TextChanged, txtManga.TextChanged, txtEslora.TextChanged, txtAlturaTotal.TextChanged
        ' Four fields share this handler, but CalculoSuperficieVolumen reads only eslora, manga
        ' and altura total, so a change to puntal recomputes the same values.
        CalculoSuperficieVolumen()
    End Sub


    Private Sub cmbTipoMatricula_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTipoMatricula.SelectedIndexChanged
        Me.TryCatched(AddressOf CambioTipoMatricula)
    End Sub

    Private Sub txtObservacion_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtObservacion.TextChanged, txtObservacionesTurno.TextChanged
        Me.TryCatched(
            Sub()
                ' Both observation boxes share this handler, so MuestraCantidadCaracteres runs
                ' whenever either one changes.
                MuestraCantidadCaracteres()
            End Sub)
    End Sub

    Private Sub tsbDescargar_Click(sender As System.Object, e As System.EventArgs) Handles tsbDescargar.Click

        Me.TryCatched(
            Sub()
                ' An empty photo list shows a message without opening the folder dialog. Otherwise
                ' each image is saved into the chosen folder and a single success message follows
                ' the loop.
                If ulvFotos.Items.Count > 0 Then
                    If fbdDescargar.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim imageItem As UltraListViewItem
                        For Each imageItem In ulvFotos.Items
                            Dim Image As Image = CType(imageItem.Appearance.Image, Image)
                            Dim ssFormat As String
                            ' The extension comes from the MIME type reported for the image. PNG
                            ' gets "png", and JPEG or any other type gets "jpg".
                            Select Case Image.MimeType
                                Case "image/jpeg" : ssFormat = "jpg"
                                Case "image/png" : ssFormat = "png"
                                Case Else : ssFormat = "jpg"
                            End Select
                            ' The file name is the vessel code, the item value and the extension.
                            ' For example, code "A12", value 7 and a PNG give "A12.007.png". The
                            ' "000" padding applies only when Value is numeric.
                            Dim ssFile As String = IO.Path.Combine(fbdDescargar.SelectedPath, String.Format("{0}.{1:000}.{2}", txtCodigoEmbarcacion.Text, imageItem.Value, ssFormat))
                            Image.Save(ssFile)
                        Next
                        MessageBox.Show("Archivos descargados exitosamente!", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("No hay imagenes para descargar.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Sub)
    End Sub

    Private Sub chkPeriodoContrato_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPeriodoContrato.CheckedChanged
        ' The contract period dates can be edited only while the period checkbox is ticked.
        If chkPeriodoContrato.Checked Then
            dtpPeriodoContratoDesde.Enabled = True
            dtpPeriodoContratoHasta.Enabled = True
        Else
            dtpPeriodoContratoDesde.Enabled = False
            dtpPeriodoContratoHasta.Enabled = False
        End If
    End Sub

    Private Sub chkPeriodoContrato_Click(sender As System.Object, e As System.EventArgs) Handles chkPeriodoContrato.Click
    End Sub

    Private Sub CargarProximoCodigo()
        ' The next code is the yearly maximum plus one. For example, a maximum of 341 puts "342"
        ' in the code box. The value is only shown here and is not stored anywhere.
        Dim intMaxima As Long = New Brivitia.CysaBex.Cliente.Embarcaciones().GetCodigoMaximoAnual()

        Dim intProximaMatricula As Long = intMaxima + 1
        Me.txtCodigoEmbarcacion.Text = intProximaMatricula.ToString
    End Sub

    Private Sub RecuperarClientes(idEmbarcacion As Long)

        Me.TryCatched(
            Sub()

                ' The query result is bound straight to the grid. Later code casts DataSource to
                ' DataTable, so this call has to return a DataTable.
                Dim select_RETURN = New Brivitia.CysaBex.Cliente.Embarcaciones().GetClientesPorEmbarcacion(idEmbarcacion:=idEmbarcacion)
                ' Setting DataSource to Nothing first makes the grid drop its old binding before
                ' the new result is attached.
                dgvClientes.DataSource = Nothing
                dgvClientes.DataSource = select_RETURN
            End Sub)
    End Sub

    ''' <summary>
    ''' Sets up the clients grid in three passes: it disables every column, gives eight columns
    ''' captions, widths and ActivateOnly, and then hides every column whose key is not in
    ''' visibleColumns.
    ''' </summary>
    Private Sub FormatearGrillaClientes()
        ' Formatear Grilla de Clientes
        With dgvClientes.DisplayLayout.Bands(0)
            Dim colIndex As Int32

            For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Columns
                ' Every column starts out Disabled, so any column not formatted below stays
                ' non-editable.
                columna.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            Next
            colIndex = 0
            ' colIndex starts at 0 and is passed to each FormatearColumna call in turn, so the
            ' order of these calls matches the order of the columns listed.
            Ayudante.Grilla.FormatearColumna(.Columns("CodigoCliente"), "Código", colIndex, 70, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("NombreCliente"), "Nombre", colIndex, 180, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("NombreTipo"), "Tipo", colIndex, 70, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("ResponsableCargos"), "R.Cargos", colIndex, 60, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("Activo"), "Activo", colIndex, 60, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("ApellidoMaterno"), "Apellido Materno", colIndex, 120, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("NombreDeFantasia"), "Nombre de Fantasia", colIndex, 120, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("Observacion"), "Observación", colIndex, 180, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")


        End With
        'Formatear grilla como la grilla clientes asociados de la entidad clientes (esta su vez es mas especifistica)
        Dim visibleColumns As New Dictionary(Of String, String)
        visibleColumns.Add("CodigoCliente", "")
        visibleColumns.Add("NombreCliente", "")
        visibleColumns.Add("NombreTipo", "")
        visibleColumns.Add("ResponsableCargos", "")
        visibleColumns.Add("Activo", "")
        visibleColumns.Add("Observacion", "")
        visibleColumns.Add("ApellidoMaterno", "")
        visibleColumns.Add("NombreDeFantasia", "")

        ' Column keys must match the dictionary exactly. A column added later to the DataTable
        ' stays hidden unless its key is also added above.
        For Each column As UltraWinGrid.UltraGridColumn In dgvClientes.DisplayLayout.Bands(0).Columns
            If Not visibleColumns.ContainsKey(column.Key) Then
                column.Hidden = True
            End If
        Next
    End Sub

    Private Sub FormateaGrillaMotores()
        ' The id and lookup columns go through OcultoPosicion with the same colIndex counter as
        ' the visible columns. The formatted columns follow them in the order of these calls.
        With dgvMotores.DisplayLayout.Bands(0)
            Dim colIndex As Int32 = 0
            Ayudante.Grilla.OcultoPosicion(.Columns(EmbarcacionMotor.Columnas.IdMotor.ToString), True, colIndex)
            Ayudante.Grilla.OcultoPosicion(.Columns(EmbarcacionMotor.Columnas.IdTipoMotor.ToString), True, colIndex)
            Ayudante.Grilla.OcultoPosicion(.Columns(EmbarcacionMotor.Columnas.IdTipoCombustible.ToString), True, colIndex)
            Ayudante.Grilla.OcultoPosicion(.Columns(EmbarcacionMotor.Columnas.IdMarcaMotor.ToString), True, colIndex)
            Ayudante.Grilla.OcultoPosicion(.Columns(EmbarcacionMotor.Columnas.IdEmbarcacion.ToString), True, colIndex)
            Ayudante.Grilla.OcultoPosicion(.Columns(EmbarcacionMotor.Columnas.IdModeloMotor.ToString), True, colIndex)
            Ayudante.Grilla.OcultoPosicion(.Columns("TipoMotor"), True, colIndex)
            Ayudante.Grilla.OcultoPosicion(.Columns("MarcaMotor"), True, colIndex)

            Ayudante.Grilla.FormatearColumna(.Columns(EmbarcacionMotor.Columnas.NombreMarcaMotor.ToString), "Marca Motor", colIndex, 150, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns(EmbarcacionMotor.Columnas.NombreModeloMotor.ToString), "Modelo Motor", colIndex, 100, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns(EmbarcacionMotor.Columnas.PotenciaMotor.ToString), "Potencia", colIndex, 40, HAlign.Center, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns(EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString), "Nro. Serie Motor", colIndex, 130, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns(EmbarcacionMotor.Columnas.Principal.ToString), "Principal", colIndex, 60, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns(TipoMotor.Columnas.NombreTipoMotor.ToString), "Tipo", colIndex, 110, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("DescripcionTipoCombustible"), "Comb.", colIndex, 60, HAlign.Default, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
            Ayudante.Grilla.FormatearColumna(.Columns(EmbarcacionMotor.Columnas.Anio.ToString), "Año", colIndex, 70, HAlign.Center, False, "", "", UltraWinGrid.Activation.ActivateOnly, " ")
        End With
    End Sub

    ''' <summary>Formatea la grilla de camas</summary>
    Private Sub FormateaGrillaCamas()
        ' Sector gets only a width, so its header keeps the caption taken from the bound column.
        With dgvCamas.DisplayLayout.Bands(0)
            .Columns(Embarcacion.Columnas.IdEmbarcacion.ToString).Hidden = True
            .Columns(Cama.Columnas.IdCama.ToString).Hidden = True
            .Columns(Cama.Columnas.IdCama.ToString).Hidden = True

            .Columns(Cama.Columnas.CodigoCama.ToString).Header.Caption = "Código"
            .Columns(Cama.Columnas.CodigoCama.ToString).Width = 100

            .Columns(Cama.Columnas.IdNave.ToString).Header.Caption = "Nave"
            .Columns(Cama.Columnas.IdNave.ToString).Width = 50
            .Columns(Cama.Columnas.IdNave.ToString).CellAppearance.TextHAlign = HAlign.Center

            .Columns(Cama.Columnas.Lado.ToString).Header.Caption = "Lado"
            .Columns(Cama.Columnas.Lado.ToString).Width = 50
            .Columns(Cama.Columnas.Lado.ToString).CellAppearance.TextHAlign = HAlign.Right

            .Columns(Cama.Columnas.Fila.ToString).Header.Caption = "Fila"
            .Columns(Cama.Columnas.Fila.ToString).Width = 50

            .Columns(Cama.Columnas.Columna.ToString).Header.Caption = "Columna"
            .Columns(Cama.Columnas.Columna.ToString).Width = 50

            .Columns(Cama.Columnas.Posicion.ToString).Header.Caption = "Posicion"
            .Columns(Cama.Columnas.Posicion.ToString).Width = 50
            .Columns(Cama.Columnas.Posicion.ToString).CellAppearance.TextHAlign = HAlign.Center

            .Columns(Cama.Columnas.M3.ToString).Header.Caption = "m3"
            .Columns(Cama.Columnas.M3.ToString).Width = 50
            .Columns(Cama.Columnas.M3.ToString).CellAppearance.TextHAlign = HAlign.Center

            .Columns(Cama.Columnas.Sector.ToString).Width = 100
        End With
    End Sub

    ''' <summary>
    ''' Decides which billing fields can be edited from the categories of the grid's clients whose
    ''' Tipo is T. A rent-paying category wins: it turns rent on, turns expenses off and stops the
    ''' scan. Otherwise expenses are on if any such client's category pays expenses. For example, if
    ''' the first T client pays expenses and the second pays rent, rent ends up on and expenses off.
    ''' </summary>
    Private Sub PagaAlquiler()
        Dim chkPagaAlquiler As Boolean = False
        Dim chkPagaExpensas As Boolean = False
        For Each dr As DataRow In CType(dgvClientes.DataSource, DataTable).Rows
            ' Deleted rows are skipped because reading fields of a deleted DataRow throws
            ' DeletedRowInaccessibleException.
            If dr.RowState <> DataRowState.Deleted Then
                If dr("Tipo").ToString = EmbarcacionCliente.TipoCliente.T.ToString Then
                    ' Each row of type T costs one client lookup by its parsed CodigoCliente.
                    Dim c As Entidades.Cliente = New Brivitia.CysaBex.Cliente.Clientes().GetUnoPorCodigo(Integer.Parse(dr(Entidades.Cliente.Columnas.CodigoCliente.ToString).ToString()))
                    If c.Categoria.PagaExpensas Then
                        chkPagaExpensas = True
                    End If

                    If c.Categoria.PagaAlquiler Then
                        chkPagaAlquiler = True
                        chkPagaExpensas = False
                        Exit For
                    End If
                End If
            End If
        Next
        'Controles para Expensas
        txtPorcDescExpensa.Enabled = chkPagaExpensas
        dtpPeriodoDesdeDescExpensas.Enabled = chkPagaExpensas
        dtpPeriodoHastaDescExpensas.Enabled = chkPagaExpensas
        ' A disabled percentage or amount is reset to "0", so a value left over from an earlier
        ' client mix does not stay in the field.
        If Not chkPagaExpensas Then
            txtPorcDescExpensa.Text = "0"
        End If
        'Controles de Alquiler
        txtPorcDescAlquiler.Enabled = chkPagaAlquiler
        dtpPeriodoDesdeDescAlquiler.Enabled = chkPagaAlquiler
        dtpPeriodoHastaDescAlquiler.Enabled = chkPagaAlquiler
        txtImporteAlquiler.Enabled = chkPagaAlquiler
        dtpPeriodoDesdeImpAlq.Enabled = chkPagaAlquiler
        dtpPeriodoHastaImpAlq.Enabled = chkPagaAlquiler
        If Not chkPagaAlquiler Then
            Me.txtPorcDescAlquiler.Text = "0"
            Me.txtImporteAlquiler.Text = "0"
        End If
        'Paga Expensas o Alquiler
        txtPorcDescExtra.Enabled = chkPagaExpensas Or chkPagaAlquiler
        dtpPeriodoDesdeDescExtra.Enabled = chkPagaExpensas Or chkPagaAlquiler
        dtpPeriodoHastaDescExtra.Enabled = chkPagaExpensas Or chkPagaAlquiler

    End Sub

    ''' <summary>
    ''' Copies the bed and ship ids from a DataGridViewRow into EntidadEmbarcacion.Cama, then shows
    ''' the bed code and selects the matching ship in cmbNaves. The cells must hold values that
    ''' parse as Integer and Short.
    ''' </summary>
    Private Sub CargarCama(ByVal dr As DataGridViewRow)
        EntidadEmbarcacion.Cama.IdCama = Integer.Parse(dr.Cells("IdCama").Value.ToString())
        EntidadEmbarcacion.Cama.IdNave = Short.Parse(dr.Cells("IdNave").Value.ToString())

        bscCama.Text = dr.Cells("CodigoCama").Value.ToString()
        cmbNaves.SelectedValue = EntidadEmbarcacion.Cama.IdNave

    End Sub

    Private Function getFromTxtMatricula(s As String) As String
        Dim ssResp As String = ""

        ' Splits the text on "-". "tipo" returns the first piece and "nro" returns the second, or
        ' "" when there is none. For example, "ABC-12-3" gives "ABC" and "12", and the third piece
        ' is ignored. Empty text gives "" for both, and any other key also returns "".
        Dim MatriculaSubString() As String = txtMatricula.Text.Split(CType("-", Char))
        If s = "tipo" Then
            ssResp = MatriculaSubString(0)
        ElseIf s = "nro" Then
            If MatriculaSubString.Length > 1 Then
                ssResp = MatriculaSubString(1)
            Else
                ssResp = ""
            End If
        End If

        Return ssResp

    End Function

    ''' <summary>
    ''' A field that does not parse counts as 0. Surface is eslora times manga, and volume is that
    ''' product times altura total, both formatted with two decimals in the current culture. For
    ''' example, 10, 3.5 and 2 give 35.00 and 70.00.
    ''' </summary>
    Private Sub CalculoSuperficieVolumen()
        Dim decEslora, decManga, decAlturaTotal As Decimal
        If Not Decimal.TryParse(txtEslora.Text, decEslora) Then
            decEslora = 0 : End If

        If Not Decimal.TryParse(txtManga.Text, decManga) Then
            decManga = 0 : End If

        If Not Decimal.TryParse(txtAlturaTotal.Text, decAlturaTotal) Then
            decAlturaTotal = 0 : End If

        txtSuperficie.Text = (decEslora * decManga).ToString("N2")
        txtVolumen.Text = (decEslora * decManga * decAlturaTotal).ToString("N2")


    End Sub


    Private Sub tsbImprimirCredencial_Click(sender As Object, e As EventArgs) Handles tsbImprimirCredencial.Click
        Me.TryCatched(
            Sub()
                ' The credential dialog receives only the id of the vessel being edited.
                Using f As New ImpresionIdentificacionEmbarcacion(EntidadEmbarcacion.IdEmbarcacion, True)
                    f.ShowDialog()
                End Using
            End Sub)
    End Sub

    Private Sub dtpPeriodoDesdeDescExpensas_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodoDesdeDescExpensas.ValueChanged
        ' Every period picker writes its own value back through PrimerDiaMes. The reassignment can
        ' raise ValueChanged again, but it then acts on the value that has already been adjusted.
        dtpPeriodoDesdeDescExpensas.Value = dtpPeriodoDesdeDescExpensas.Value.PrimerDiaMes
    End Sub

    Private Sub dtpPeriodoHastaDescExpensas_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodoHastaDescExpensas.ValueChanged
        dtpPeriodoHastaDescExpensas.Value = dtpPeriodoHastaDescExpensas.Value.PrimerDiaMes
    End Sub

    Private Sub dtpPeriodoDesdeDescAlquiler_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodoDesdeDescAlquiler.ValueChanged
        dtpPeriodoDesdeDescAlquiler.Value = dtpPeriodoDesdeDescAlquiler.Value.PrimerDiaMes
    End Sub

    Private Sub dtpPeriodoHastaDescAlquiler_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodoHastaDescAlquiler.ValueChanged
        dtpPeriodoHastaDescAlquiler.Value = dtpPeriodoHastaDescAlquiler.Value.PrimerDiaMes
    End Sub

    Private Sub dtpPeriodoDesdeImpAlq_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodoDesdeImpAlq.ValueChanged
        dtpPeriodoDesdeImpAlq.Value = dtpPeriodoDesdeImpAlq.Value.PrimerDiaMes
    End Sub

    Private Sub dtpPeriodoHastaImpAlq_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodoHastaImpAlq.ValueChanged
        dtpPeriodoHastaImpAlq.Value = dtpPeriodoHastaImpAlq.Value.PrimerDiaMes
    End Sub

    Private Sub dtpPeriodoDesdeDescExtra_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodoDesdeDescExtra.ValueChanged
        dtpPeriodoDesdeDescExtra.Value = dtpPeriodoDesdeDescExtra.Value.PrimerDiaMes
    End Sub

    Private Sub dtpPeriodoHastaDescExtra_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodoHastaDescExtra.ValueChanged
        dtpPeriodoHastaDescExtra.Value = dtpPeriodoHastaDescExtra.Value.PrimerDiaMes
    End Sub

    Private Sub txtCotizCasco_Leave(sender As Object, e As EventArgs) Handles txtCotizCasco.Leave
        ' Text that IsNumeric rejects, such as "abc", is replaced with "0.00" before
        ' CalcularCotizacionSeguro runs. That way the calculation always starts from a numeric
        ' hull value.
        If Not IsNumeric(txtCotizCasco.Text.ToString()) Then
            txtCotizCasco.Text = "0.00"
        End If
        CalcularCotizacionSeguro()
    End Sub

End Class
