' Validates and saves a boat detail form, and handles its events for brands, models, berths,
' photos and engines. ValidarDetalle runs its checks in a fixed order and returns the first
' failing message, deferring to the base validation only when all pass. Aceptar then copies grid
' and control values into EntidadEmbarcacion before the base save and, for new records, may open a
' reception dialog. Photos and engines live in EntidadEmbarcacion's collections, and the list view
' and engine grid are rebuilt from them after each change. Most handlers run their body inside
' TryCatched.
Imports System.IO
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Win.Extensiones
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView

Partial Public Class EmbarcacionesDetalle
    Inherits BaseDetalle

#Region "Generales"

    ''' <summary>
    ''' Checks run in this order: a titular exists (when enabled), dry weight fits every assigned
    ''' nave, registration data, the titular responsible for charges, berth confirmation, discount
    ''' percentages and ranges, and turn observations. The first failure's message is returned at
    ''' once, so later checks are not reached.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String

        ' Commits pending cell edits so the row values and the DataTable read below reflect what
        ' the user just typed.
        dgvClientes.UpdateData()

        ' Only when Publicos.ComprobarEmbarcacionAlMenosUnTitular is set must some client row have
        ' Tipo "T"; with no rows the flag stays False and the message is returned.
        If Publicos.ComprobarEmbarcacionAlMenosUnTitular Then
            Dim existeTitularEnEmbarcacion = False

            If dgvClientes.Rows.Count > 0 Then
                For Each fila In dgvClientes.Rows
                    If fila.Cells(EmbarcacionCliente.Columnas.Tipo.ToString).Value.ToString = EmbarcacionCliente.TipoCliente.T.ToString Then
                        existeTitularEnEmbarcacion = True
                        Exit For
                    End If
                Next
            End If

            If Not existeTitularEnEmbarcacion Then
                Return "Debe Asociar al menos un Cliente Titular para guardar la Embarcacion."
            End If
        End If

        ' The header is built before the loop, and one line is appended per failing nave. It is
        ' returned only if at least one nave failed. Example: 1500 kilos dry and nave 3 with a
        ' 1200 limit adds " - La Nave 3 tiene un Límite de 1200 kilos."
        Dim Mensaje As String = "La Embarcacion '" & txtNombre.Text & "' es de " & txtKilosEnSeco.Text & " Kilos en Seco y NO puede ser asignada a:" & vbLf & vbCr
        Dim hayError As Boolean = False

        For Each fila As UltraGridRow In dgvCamas.Rows
            Dim idNaveRow As String = fila.Cells(Brivitia.Entidades.Nave.Columnas.IdNave.ToString).Value.ToString
            ' Each berth row costs one lookup through Reglas.Naves for that nave's LimiteDeKilos.
            ' Only a limit strictly below the dry weight fails, so an equal limit passes.
            Dim limiteDeNaveRow As Integer = New Brivitia.Reglas.Naves().GetUno(Integer.Parse(idNaveRow)).LimiteDeKilos

            If limiteDeNaveRow < Integer.Parse(txtKilosEnSeco.Text) Then
                hayError = True
                Mensaje = Mensaje & " - La Nave " & idNaveRow & " tiene un Límite de " & limiteDeNaveRow & " kilos." & vbLf & vbCr
            End If
        Next

        If hayError Then Return Mensaje

        ' With no registration type chosen, a typed registration is rejected. With a type chosen,
        ' the number becomes mandatory only when that type's TieneNumeros is true.
        If cmbTipoMatricula.SelectedIndex = -1 Then
            If txtMatricula.Text.Trim.Length > 0 Then
                Return "Debe cargar la Matrícula."
            End If
        Else
            Dim tipoMatricula = New Brivitia.Reglas.TiposMatriculas().GetUno(Integer.Parse(cmbTipoMatricula.SelectedValue.ToString))

            If tipoMatricula.TieneNumeros And txtNroMatricula.Text.Trim.Length = 0 Then
                Return "Debe cargar el Número de la Matrícula."
            End If
        End If

        Dim tablaClientes As DataTable = dgvClientes.DataSource

        ' Counts rows that are titulares and also flagged ResponsableCargos, using a filter such
        ' as "Tipo = 'T' AND ResponsableCargos".
        Dim cantidadDeTitulares As Integer = tablaClientes.Select(String.Format("{0} = '{1}' AND {2}", EmbarcacionCliente.Columnas.Tipo.ToString, EmbarcacionCliente.TipoCliente.T.ToString, EmbarcacionCliente.Columnas.ResponsableCargos.ToString)).Length
        ' The filter is just the PerteneceAlComplejo column name, so it matches rows where that boolean is
        ' true.
        Dim contadorClienteComplejo As Integer = tablaClientes.Select(String.Format("{0}", Entidades.Categoria.Columnas.PerteneceAlComplejo.ToString)).Length

        ' Zero responsible titulares is allowed only if some client belongs to the complejo. More
        ' than one is rejected in every case. Exactly one is rejected if any complejo client
        ' exists. Examples: 1 titular with 0 complejo passes, 0 with 2 passes, 1 with 1 fails.
        If cantidadDeTitulares = 0 Then
            If contadorClienteComplejo = 0 Then
                Return "Al menos debe haber registrado un Titular responsable de los Cargos de la Embarcacion."
            End If
        ElseIf cantidadDeTitulares > 1 Then
            Return "Solo debe haber un Titular al cual asignar los Cargos por Embarcacion."
        Else
            If contadorClienteComplejo > 0 Then
                Return "No puede haber cliente con categoría que pertenece al complejo y responsable de cargos en la misma embarcación."
            End If
        End If

        ' Selecciono tells whether the typed berth was confirmed from the search. Text that was
        ' typed but never confirmed is rejected.
        If bscCama.Text.Trim.Length > 0 And Not bscCama.Selecciono Then
            Return "Digito la Cama pero no confirmo el valor, debe dar enter."
        End If

        ' The discount checks form one ElseIf chain, so only the first failure is reported.
        ' Alquiler must lie in 0..100, while expensas and extra only need to be non-negative. Each
        ' from/to range is compared by date only, and only when its percentage is above zero, so a
        ' zero discount ignores its dates.
        If Decimal.Parse(txtPorcDescAlquiler.Text) < 0 Or Decimal.Parse(txtPorcDescAlquiler.Text) > 100 Then
            Return "El Porcentaje de Descuento del Alquiler debe ser entre 0 y 100."
        ElseIf Decimal.Parse(txtPorcDescAlquiler.Text) > 0 And dtpPeriodoDesdeDescAlquiler.Value.Date > dtpPeriodoHastaDescAlquiler.Value.Date Then
            Return "El Rango de Periodos de Descuento del Alquiler es invalido."
        ElseIf Decimal.Parse(txtPorcDescExpensa.Text) < 0 Then
            Return "El Porcentaje de Descuento Expensas NO puede ser Negativo."
        ElseIf Decimal.Parse(txtPorcDescExpensa.Text) > 0 And dtpPeriodoDesdeDescExpensas.Value.Date > dtpPeriodoHastaDescExpensas.Value.Date Then
            Return "El Rango de Periodos del Descuento de Expensas es invalido."
        ElseIf Decimal.Parse(txtPorcDescExtra.Text) < 0 Then
            Return "El Porcentaje de Descuento Extra NO puede ser Negativo."
        ElseIf Decimal.Parse(txtPorcDescExtra.Text) > 0 And dtpPeriodoDesdeDescExtra.Value.Date > dtpPeriodoHastaDescExtra.Value.Date Then
            Return "El Rango de Periodos del Descuento de Extra es invalido."

        ElseIf chbTieneObservacionesTurno.Checked AndAlso String.IsNullOrWhiteSpace(txtObservacionesTurno.Text) Then
            ' Moves to the Otros tab and focuses the observations box before returning, so the
            ' user lands on the missing field.
            tbcDetalle.SelectedTab = tbpOtros
            txtObservacionesTurno.Focus()
            Return "La Embarcación tiene configurado que tiene Observaciones para los turnos, pero no tiene cargadas Observaciones."

        End If

        ' Reached only when every check above passed.
        Return MyBase.ValidarDetalle()

    End Function

    ''' <summary>
    ''' When there are no photos and the user does not answer Yes, HayError is set and the save is
    ''' skipped entirely; btnAceptar_Click reads that flag to keep the form open.
    ''' </summary>
    Protected Overrides Sub Aceptar()
        If ulvFotos.Items.Count = 0 Then
            If ShowPregunta("No ha Asignado una Foto a la Embarcacion. ¿Desea Guardar Igualmente?", MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                HayError = True
                Exit Sub
            End If
        End If

        'agrego las filas que puedan faltar de la parte de Clientes
        Dim listaEmbarcacionCliente As New List(Of EmbarcacionCliente)

        ' Builds a fresh client list from every grid row and replaces EntidadEmbarcacion.Clientes
        ' with it, so rows removed from the grid disappear and every row takes the entity's
        ' current IdEmbarcacion.
        For Each fila As UltraGridRow In dgvClientes.Rows
            Dim rowTmp As DataRow = dgvClientes.FilaSeleccionada(Of DataRow)(fila)

            Dim NuevoRegistro As New EmbarcacionCliente()
            NuevoRegistro.IdEmbarcacion = EntidadEmbarcacion.IdEmbarcacion
            NuevoRegistro.IdCliente = rowTmp.Field(Of Long)(EmbarcacionCliente.Columnas.IdCliente.ToString)
            NuevoRegistro.Tipo = rowTmp.Field(Of String)(EmbarcacionCliente.Columnas.Tipo.ToString)
            NuevoRegistro.ResponsableCargos = rowTmp.Field(Of Boolean)(EmbarcacionCliente.Columnas.ResponsableCargos.ToString)
            NuevoRegistro.Activo = rowTmp.Field(Of Boolean)(EmbarcacionCliente.Columnas.Activo.ToString)
            NuevoRegistro.Observacion = rowTmp.Field(Of String)(EmbarcacionCliente.Columnas.Observacion.ToString)

            listaEmbarcacionCliente.Add(NuevoRegistro)
        Next

        EntidadEmbarcacion.Clientes = listaEmbarcacionCliente

        ' Empty berth text clears IdCama to 0. Otherwise only the Cama's IdNave is set from the
        ' selected nave, and its other fields stay as they are.
        If bscCama.Text.Trim.Length = 0 Then
            EntidadEmbarcacion.Cama.IdCama = 0
        Else
            EntidadEmbarcacion.Cama.IdNave = Short.Parse(cmbNaves.SelectedValue.ToString)
        End If

        If Not String.IsNullOrEmpty(txtValorTotalDolares.Text) Then
            EntidadEmbarcacion.ValorTotalEnDolares = Decimal.Parse(txtValorTotalDolares.Text.ToString)
        End If

        ' Periods are stored as yyyyMM integers, which is the year times 100 plus the month. A
        ' pair is written only when its percentage or amount is above zero; otherwise the entity
        ' keeps whatever periods it already had.
        If Decimal.Parse(txtPorcDescAlquiler.Text) > 0 Then
            EntidadEmbarcacion.PeriodoDesdeDescAlquiler = Integer.Parse(dtpPeriodoDesdeDescAlquiler.Value.ToString("yyyyMM"))
            EntidadEmbarcacion.PeriodoHastaDescAlquiler = Integer.Parse(dtpPeriodoHastaDescAlquiler.Value.ToString("yyyyMM"))
        End If

        If Decimal.Parse(txtPorcDescExpensa.Text) > 0 Then
            EntidadEmbarcacion.PeriodoDesdeDescExpensas = Integer.Parse(dtpPeriodoDesdeDescExpensas.Value.ToString("yyyyMM"))
            EntidadEmbarcacion.PeriodoHastaDescExpensas = Integer.Parse(dtpPeriodoHastaDescExpensas.Value.ToString("yyyyMM"))
        End If

        ' The rental amount period is keyed on txtImporteAlquiler being above zero, not on a
        ' discount percentage.
        If Decimal.Parse(txtImporteAlquiler.Text) > 0 Then
            EntidadEmbarcacion.PeriodoDesdeImpAlquiler = Integer.Parse(dtpPeriodoDesdeImpAlq.Value.ToString("yyyyMM"))
            EntidadEmbarcacion.PeriodoHastaImpAlquiler = Integer.Parse(dtpPeriodoHastaImpAlq.Value.ToString("yyyyMM"))
        End If

        If Decimal.Parse(txtPorcDescExtra.Text) > 0 Then
            EntidadEmbarcacion.PeriodoDesdeDescExtra = Integer.Parse(dtpPeriodoDesdeDescExtra.Value.ToString("yyyyMM"))
            EntidadEmbarcacion.PeriodoHastaDescExtra = Integer.Parse(dtpPeriodoHastaDescExtra.Value.ToString("yyyyMM"))
        End If

        ' An unchecked contract period clears both bounds to Nothing instead of saving the picker
        ' values.
        If Not chkPeriodoContrato.Checked Then
            EntidadEmbarcacion.PeriodoContratoDesde = Nothing
            EntidadEmbarcacion.PeriodoContratoHasta = Nothing
        End If

        ' The base save clears the fields for the next record, so the saved code is kept first.
        Dim codigoEmbarcacion As String = txtCodigoEmbarcacion.Text
        MyBase.Aceptar()

        ' Runs only after a successful insert, and only when _altaRecepcion1Paso is set. It opens
        ' the reception form with the saved code and, if the list has one, the first client marked
        ' ResponsableCargos. Without such a client the client combo is left untouched.
        If Me.StateForm = StateForm.Insertar And Not HayError Then
            If _altaRecepcion1Paso Then
                Dim recepcion As New RecepcionDeEmbarcaciones
                recepcion._desdeEmision = True

                recepcion.bscCodigoEmbarcacion.Text = codigoEmbarcacion
                Dim clienteTitular As EmbarcacionCliente = listaEmbarcacionCliente.FirstOrDefault(Function(c) c.ResponsableCargos)
                If clienteTitular IsNot Nothing Then
                    recepcion.cmbClientes.SelectedValue = clienteTitular.IdCliente
                End If
                recepcion.ShowDialog()
                recepcion.Dispose()
            End If
        End If
    End Sub

#End Region


#Region "Evento Load"

    ''' <summary>
    ''' On first display, focus goes to the name when updating an existing boat and to the code
    ''' otherwise.
    ''' </summary>
    Private Sub EmbarcacionesDetalle_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TryCatched(Sub()
                       If Me.StateForm = StateForm.Actualizar Then
                           txtNombre.Focus()
                       Else
                           txtCodigoEmbarcacion.Focus()
                       End If
                   End Sub)
    End Sub

#End Region

#Region "Marcas"

    ''' <summary>
    ''' After a brand is created in the modal form, the brand combo is reloaded and its selection
    ''' cleared. The cleared index is below zero, so the selection handler leaves the models combo
    ''' alone.
    ''' </summary>
    Private Sub lnkMarcaEmbarcacion_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkMarcaEmbarcacion.LinkClicked
        TryCatched(Sub()
                       Using frmMarcasEmbarcacionesDetalle As New Brivitia.Win.MarcasEmbarcacionesDetalle(New Brivitia.Entidades.MarcaEmbarcacion)
                           frmMarcasEmbarcacionesDetalle.StateForm = Brivitia.Win.StateForm.Insertar
                           frmMarcasEmbarcacionesDetalle.ShowDialog()
                       End Using

                       _publicos.CargaComboMarcasEmbarcaciones(Me.cmbMarcasEmbarcaciones)
                       Me.cmbMarcasEmbarcaciones.SelectedIndex = -1

                   End Sub)
    End Sub

    Private Sub cmbMarcasEmbarcaciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMarcasEmbarcaciones.SelectedIndexChanged
        TryCatched(Sub()
                       ' Skipped while _cargandoPantalla is set, so loading the screen does not
                       ' trigger a model reload. Otherwise models are reloaded, filtered by the
                       ' chosen brand's id.
                       If Not _cargandoPantalla AndAlso cmbMarcasEmbarcaciones.SelectedIndex >= 0 Then
                           _publicos.CargaComboModelosEmbarcaciones(Me.cmbModelosEmbarcaciones, Integer.Parse(Me.cmbMarcasEmbarcaciones.SelectedValue.ToString))
                       End If
                   End Sub)
    End Sub

#End Region

#Region "Modelos"

    Private Sub lnkModeloEmbarcacion_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkModeloEmbarcacion.LinkClicked
        TryCatched(Sub()
                       Using frmModelosEmbarcacionesDetalle As New Brivitia.Win.ModelosEmbarcacionesDetalle(New Brivitia.Entidades.ModeloEmbarcacion)
                           frmModelosEmbarcacionesDetalle.StateForm = Brivitia.Win.StateForm.Insertar
                           frmModelosEmbarcacionesDetalle.ShowDialog()

                           ' The models combo is refreshed only when a brand is selected, since
                           ' models are listed per brand; the new model must then be picked again.
                           If Not Me.cmbMarcasEmbarcaciones.SelectedValue Is Nothing Then
                               _publicos.CargaComboModelosEmbarcaciones(Me.cmbModelosEmbarcaciones, Integer.Parse(Me.cmbMarcasEmbarcaciones.SelectedValue.ToString))
                               Me.cmbModelosEmbarcaciones.SelectedIndex = -1
                           End If

                       End Using
                   End Sub)
    End Sub

#End Region

#Region "Camas"
    ''' <summary>
    ''' Lists berths in state "ALTA". The third argument is 0 when inserting and the current boat's
    ''' IdEmbarcacion when editing, so the search can take the boat being edited into account.
    ''' </summary>
    Private Sub bscCama_BuscadorClick() Handles bscCama.BuscadorClick
        TryCatched(Sub()
                       _publicos.PreparaGrillaCamas(bscCama)

                       Dim camas = New Reglas.Camas
                       If Me.StateForm = StateForm.Insertar Then
                           bscCama.Datos = camas.GetPorCodigoYEstado(bscCama.Text, "ALTA", 0)
                       Else
                           bscCama.Datos = camas.GetPorCodigoYEstado(bscCama.Text, "ALTA", CType(_entidad, Entidades.Embarcacion).IdEmbarcacion)
                       End If
                   End Sub)
    End Sub

    ''' <summary>
    ''' The row picked in the search is passed to CargarCama, which fills the berth fields.
    ''' </summary>
    Private Sub bscCama_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscCama.BuscadorSeleccion
        TryCatched(Sub()
                       CargarCama(e.FilaDevuelta)

                   End Sub)
    End Sub

#End Region

#Region "Fotos"

    ''' <summary>
    ''' Each chosen file is read whole and its byte length checked against
    ''' Publicos.MaximoTamanioFoto. The first oversized file ends the handler, and files before it
    ''' stay added. The message shows the limit divided by 1024 as KB.
    ''' </summary>
    Private Sub tsbAgregarImagen_Click(sender As Object, e As EventArgs) Handles tsbAgregarImagen.Click
        TryCatched(Sub()
                       ofdArchivos.Multiselect = True
                       If ofdArchivos.ShowDialog = Windows.Forms.DialogResult.OK Then
                           For Each arc In ofdArchivos.FileNames
                               Dim fotoB As Byte() = File.ReadAllBytes(arc)
                               If fotoB.Length > Publicos.MaximoTamanioFoto Then
                                   MessageBox.Show("El tamaño de la imagen no puede ser mayor a " & (Publicos.MaximoTamanioFoto / 1024).ToString & "KB", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                   Exit Sub
                               End If
                               ' This number is only provisional, because LlenarFotos renumbers
                               ' every photo right after.
                               _numeracion = ulvFotos.Items.Count + 1

                               Dim nuevaFoto As New Entidades.EmbarcacionFoto
                               ' The Bitmap is converted to bytes using the file's extension and
                               ' disposed at once, so the file is not held open.
                               Using bmp As New Bitmap(arc)
                                   nuevaFoto.Foto = Brivitia.CysaBex.Entidades.Publicos.GetFotoFromImage(bmp, IO.Path.GetExtension(arc))
                               End Using
                               nuevaFoto.IdFoto = _numeracion
                               EntidadEmbarcacion.Fotos.Add(nuevaFoto)
                               LlenarFotos()
                           Next
                       End If

                   End Sub)
    End Sub

    ''' <summary>
    ''' Rebuilds the list view from EntidadEmbarcacion.Fotos and renumbers IdFoto 1..n in collection
    ''' order, so each item's Value always matches its photo's IdFoto. Example: after deleting the
    ''' second of three photos, the remaining two become 1 and 2.
    ''' </summary>
    Private Sub LlenarFotos()
        ulvFotos.Items.Clear()
        Dim itemUlv As UltraListViewItem
        Dim numeracion As Integer = 0
        For Each foto As Entidades.EmbarcacionFoto In EntidadEmbarcacion.Fotos
            numeracion += 1
            foto.IdFoto = numeracion

            itemUlv = New UltraListViewItem(foto.IdFoto.ToString)
            itemUlv.Value = foto.IdFoto
            itemUlv.Appearance.Image = Brivitia.CysaBex.Entidades.Publicos.GetFotoFromBites(foto.Foto)
            ulvFotos.Items.Add(itemUlv)
        Next
        ulvFotos.View = UltraListViewStyle.Tiles
    End Sub

    ''' <summary>
    ''' Matches selected items to photos by comparing IdFoto and item Value as strings. Matches are
    ''' gathered first and removed afterwards, so the Fotos collection is not changed while it is
    ''' being enumerated. The final rebuild then closes the numbering gaps.
    ''' </summary>
    Private Sub tsbEliminarFoto_Click(sender As Object, e As EventArgs) Handles tsbEliminarFoto.Click
        TryCatched(Sub()
                       Dim fotosAEliminar As New List(Of Entidades.EmbarcacionFoto)
                       For Each itm As UltraListViewItem In ulvFotos.Items
                           If itm.IsSelected Then
                               For Each le As Entidades.EmbarcacionFoto In EntidadEmbarcacion.Fotos
                                   Dim idFoto As Integer = le.IdFoto
                                   If idFoto.ToString = itm.Value.ToString Then
                                       fotosAEliminar.Add(le)
                                   End If
                               Next
                           End If
                       Next

                       For Each le As Brivitia.CysaBex.Entidades.EmbarcacionFoto In fotosAEliminar
                           EntidadEmbarcacion.Fotos.Remove(le)
                       Next

                       LlenarFotos()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Closes only when HayError, as left by the save, is false; otherwise the form stays open and
    ''' focus returns to the code box.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        TryCatched(Sub()
                       If Not Me.HayError Then
                           Me.Close()
                       End If

                       txtCodigoEmbarcacion.Focus()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Shows the first selected photo in the viewer and suggests a file name of the code plus a
    ''' three-digit index. Example: code "A12" and item 7 give "A12_007".
    ''' </summary>
    Private Sub ulvFotos_DoubleClick(sender As Object, e As EventArgs) Handles ulvFotos.DoubleClick
        TryCatched(Sub()
                       If ulvFotos.SelectedItems.Count <= 0 Then
                           MessageBox.Show("Debe seleccionar una foto para mostrar", Text, MessageBoxButtons.OK)
                       Else
                           Using frmVisorFotos As New VisorFotos
                               frmVisorFotos.Foto = CType(ulvFotos.SelectedItems(0).Appearance.Image, Image)
                               frmVisorFotos.NombreArchivo = String.Format("{0}_{1:000}", txtCodigoEmbarcacion.Text, ulvFotos.SelectedItems(0).Value)

                               frmVisorFotos.ShowDialog(Me)
                           End Using
                       End If
                   End Sub)
    End Sub

#End Region


#Region "Motores"

    ''' <summary>
    ''' A new engine is marked Principal only when the grid had no rows. The DataSource is set to
    ''' Nothing and back so the grid rebinds to the list with the added engine.
    ''' </summary>
    Private Sub tsbAgregarMotor_Click(sender As Object, e As EventArgs) Handles tsbAgregarMotor.Click
        TryCatched(Sub()
                       Using frmDetalle As New MotoresDLG
                           frmDetalle.StateForm = StateForm.Insertar
                           frmDetalle.EmbarcacionMotor = New Brivitia.CysaBex.Entidades.EmbarcacionMotor

                           If frmDetalle.ShowDialog = DialogResult.OK Then
                               frmDetalle.EmbarcacionMotor.Principal = dgvMotores.Rows.Count = 0
                               dgvMotores.DataSource = Nothing
                               EntidadEmbarcacion.Motores.Add(frmDetalle.EmbarcacionMotor)
                               dgvMotores.DataSource = EntidadEmbarcacion.Motores
                           End If
                       End Using
                   End Sub)
    End Sub

    Private Sub tsbEliminarMotor_Click(sender As Object, e As EventArgs) Handles tsbEliminarMotor.Click
        TryCatched(AddressOf EliminarMotor)
    End Sub

    ''' <summary>
    ''' The active row, or the active cell's row, is marked selected. Then each row's Principal cell
    ''' is set to that row's selection state, so rows not selected lose the flag.
    ''' </summary>
    Private Sub tsbPrincipal_Click(sender As Object, e As EventArgs) Handles tsbPrincipal.Click
        If dgvMotores.ActiveRow IsNot Nothing Then
            dgvMotores.ActiveRow.Selected = True
        ElseIf dgvMotores.ActiveCell IsNot Nothing Then
            dgvMotores.ActiveCell.Row.Selected = True
        Else
            MessageBox.Show("Debe seleccionar un motor.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        For Each fila As UltraGridRow In dgvMotores.Rows
            fila.Cells(Entidades.EmbarcacionMotor.Columnas.Principal.ToString).Value = fila.Selected
        Next
    End Sub

    ''' <summary>
    ''' Opens the active row's engine for editing. On OK, the same object is removed and re-added,
    ''' which moves it to the end of the list, and the grid is rebound to show the edits.
    ''' </summary>
    Private Sub dgvMotores_DoubleClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles dgvMotores.DoubleClickCell
        TryCatched(Sub()
                       If dgvMotores.Rows.Count > 0 Then
                           Dim EmbarcacionMotor As Entidades.EmbarcacionMotor = GetIdentificacionSeleccionada()

                           Using frmDetalle As New MotoresDLG(EmbarcacionMotor)
                               frmDetalle.StateForm = StateForm.Actualizar
                               If frmDetalle.ShowDialog = DialogResult.OK Then
                                   dgvMotores.DataSource = Nothing
                                   EntidadEmbarcacion.Motores.Remove(EmbarcacionMotor)
                                   EntidadEmbarcacion.Motores.Add(EmbarcacionMotor)
                                   dgvMotores.DataSource = EntidadEmbarcacion.Motores
                               End If
                           End Using
                       End If
                   End Sub)
    End Sub

    ''' <summary>
    ''' Returns the engine bound to the active row, or Nothing when there is no active row or its
    ''' bound object is not an EmbarcacionMotor.
    ''' </summary>
    Private Function GetIdentificacionSeleccionada() As Entidades.EmbarcacionMotor
        Dim EmbarcacionMotor As Entidades.EmbarcacionMotor
        If dgvMotores.ActiveRow IsNot Nothing AndAlso (dgvMotores.ActiveRow.ListObject IsNot Nothing AndAlso TypeOf (dgvMotores.ActiveRow.ListObject) Is Entidades.EmbarcacionMotor) Then
            EmbarcacionMotor = CType(dgvMotores.ActiveRow.ListObject, Entidades.EmbarcacionMotor)
        Else
            EmbarcacionMotor = Nothing
        End If
        Return EmbarcacionMotor
    End Function

    ''' <summary>
    ''' Column formatting is applied whenever the grid builds its layout, including when the
    ''' handlers above set the DataSource again.
    ''' </summary>
    Private Sub dgvMotores_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgvMotores.InitializeLayout
        FormateaGrillaMotores()
    End Sub

#End Region

#Region "Camas"

    Private Sub tsbAgregarCama_Click(sender As Object, e As EventArgs) Handles tsbAgregarCama.Click

    End Sub

    Private Sub tsbEliminarCama_Click(sender As Object, e As EventArgs) Handles tsbEliminarCama.Click

    End Sub

    ''' <summary>
    ''' The berth grid gets its formatting the same way, each time its layout is initialized.
    ''' </summary>
    Private Sub dgvCamas_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgvCamas.InitializeLayout
        FormateaGrillaCamas()
    End Sub

#End Region

End Class
