' Code-behind for the access-entry detail form. It fills the form from rows picked in search
' grids: the owner, the authorizer, the interviewee and the vehicle. It keeps the list of people
' entering in `_entidad.Personas`, which is shown in `dgvVisitantes` as an array copy that is
' rebuilt after each change. It also saves or clears visitor and owner photos through the
' `Personas`, `Clientes` and `Visitantes` rules. The photo buttons read the document type and
' number already on the form, so those fields must be loaded first. `CargarDatosPropietario`
' enables the owner photo buttons, and `LimpiarCampos` disables them again.
Imports Brivitia.Win
Imports Brivitia.Controles
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.IO

Namespace Brivitia.SiCAP.Win
Partial Public Class ControlAccesosPersonasDetalle
    Inherits BaseDetalle

#Region "Métodos Generador"

    ''' <summary>
    ''' Runs the owner search. The grid layout is set before the data is assigned, then the owner
    ''' list is filtered by the trimmed name text. Any error is only shown in a message box, and the
    ''' search grid keeps whatever it had.
    ''' </summary>
    Private Sub bscPropietarioNombre_BuscadorClick() Handles bscPropietarioNombre.BuscadorClick
        Try
            ' Establece las propiedades de la grilla.
            _PublicosBrivitia.PreparaGrillaClientes(Me.bscPropietarioNombre)
            ' Crea una instancia de la regla de negocio.
            Dim reglaPersonas As New Brivitia.Reglas.Clientes
            ' Carga la grilla con los datos provenientes de la consulta
            Me.bscPropietarioNombre.Datos = reglaPersonas.GetFiltradoPorNombre(Me.bscPropietarioNombre.Text.Trim, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the pick from the owner search. Nothing happens when no row comes back. The returned
    ''' row must have the column names that `CargarDatosPropietario` reads by name.
    ''' </summary>
    Private Sub bscPropietarioNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPropietarioNombre.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosPropietario(e.FilaDevuelta)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Switches between walking and vehicle entry. Checking the box clears the vehicle fields and
    ''' sets `CaminandoEgreso` to True. Unchecking only re-enables and shows the vehicle controls.
    ''' It leaves the cleared fields empty and does not set `CaminandoEgreso` back.
    ''' </summary>
    Private Sub chbCaminando_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbCaminando.CheckedChanged
        Try
            Me.bscPatente.Enabled = Not Me.chbCaminando.Checked
            ' On foot there is no plate to give, as ValidarDetalle asks for one only when not walking.
            Me.bscPatente.IsRequired = Not Me.chbCaminando.Checked
            Me.tsbNuevoVehiculo.Visible = Not Me.chbCaminando.Checked
            If Me.chbCaminando.Checked = True Then
                Me.bscPatente.Text = ""
                Me.txtMarcaVehiculo.Text = ""
                Me.txtModeloVehiculo.Text = ""
                Me.txtColorVehiculo.Text = ""
                ' Puts the insurance label back to its neutral look, because a color set earlier
                ' by `ColorSeguro` would otherwise stay.
                Me.lblEstadoSeguro.BackColor = SystemColors.Control
                Me.lblEstadoSeguro.Text = "Vto Seguro"
                Me.dtpFechaVencimientoSeguro.Value = Date.Today
                Me._entidad.CaminandoEgreso = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' Loads a visitor photo from disk and saves it at once. The person is fetched by the selected
    ''' document type and the typed number, and the record is saved through `Personas.Actualizar`.
    ''' For a PROPIETARIO, the same photo is also copied to the matching client record when one
    ''' exists. If the number text is not numeric, `Long.Parse` throws, and the error only appears
    ''' in the catch's message box.
    ''' </summary>
    Private Sub btnBuscarImagen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarImagen.Click
        Try

            If Me.ofdArchivos.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(Me.ofdArchivos.FileName) Then
                    'Valida que el tamaño no sea mas grande del tamaño maximo de las imágenes al grabar Reglas.Publicos.TamañoMaximoImagenes
                    Dim Nombre As String = Me.ofdArchivos.FileName
                    Dim imgFile As Byte() = File.ReadAllBytes(Nombre)
                    ' The whole file is read first, so the limit is compared against its real byte
                    ' count. The message divides by 1000, so a limit of 200000 bytes is shown as
                    ' 200KB.
                    If imgFile.Length > Brivitia.Reglas.Publicos.TamañoMaximoImagenes Then
                        MessageBox.Show("El tamaño de la imagen no puede ser mayor a " & (Brivitia.Reglas.Publicos.TamañoMaximoImagenes / 1000).ToString() & "KB", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ' The image is built from the bytes already read, so the file is not kept
                        ' open.
                        Me.pcbFotoVisitante.Image = New Bitmap(New MemoryStream(imgFile))
                        'la tomo del control pictrure
                        Dim pers As New Brivitia.SiCAP.Entidades.Persona
                        Dim reg As New SiCAP.Reglas.Personas
                        'Grabo el path en la tabla
                        pers = New SiCAP.Reglas.Personas().GetUno(Me.cmbTipoDocPersona.SelectedValue.ToString, Long.Parse(Me.bscNroDocPersona.Text.ToString()))
                        pers.Foto = Me.pcbFotoVisitante.Image
                        reg.Actualizar(pers)
                        ' The access-type check is an exact, case-sensitive string comparison. Any
                        ' value other than PROPIETARIO goes to the Else branch.
                        If pers.IdTipoAcceso = "PROPIETARIO" Then
                            'busco en la tabla cliente si lo actualizo
                            Dim regC As New Brivitia.Reglas.Clientes
                            Dim ent As New Brivitia.Entidades.Cliente
                            ent = regC.GetUnoPorTipoYNroDocumento(pers.TipoDocPersona.TipoDocumento, pers.NroDocPersona)
                            If ent IsNot Nothing Then
                                ent.Foto = pers.Foto
                                regC.Actualiza(ent)
                            End If
                        Else
                            Dim regV As New SiCAP.Reglas.Personas
                            If pers.IdTipoAcceso = "VISITA" Then
                                Dim visitante As New Brivitia.SiCAP.Entidades.Persona
                                visitante = regV.GetUno(pers.TipoDocPersona.TipoDocumento, pers.NroDocPersona)
                            End If
                        End If
                        MessageBox.Show("Imagen actualizada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the visitor photo with no file dialog and no confirmation. The picture box is
    ''' cleared and `Foto` is saved as Nothing in `Personas`. For a PROPIETARIO the client record is
    ''' cleared too. For a VISITA the visitor table is cleared through `ActualizarFoto`, but only
    ''' when a visitor with the same document exists.
    ''' </summary>
    Private Sub btnLimpiarImagen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLimpiarImagen.Click
        Try
            Dim pers As New Brivitia.SiCAP.Entidades.Persona
            Dim reg As New SiCAP.Reglas.Personas
            'Grabo el path en la tabla
            pers = New SiCAP.Reglas.Personas().GetUno(Me.cmbTipoDocPersona.SelectedValue.ToString, Long.Parse(Me.bscNroDocPersona.Text.ToString()))
            pers.Foto = Nothing
            Me.pcbFotoVisitante.Image = Nothing
            reg.Actualizar(pers)
            If pers.IdTipoAcceso = "PROPIETARIO" Then
                'busco en la tabla cliente si lo actualizo
                Dim regC As New Brivitia.Reglas.Clientes
                Dim ent As New Brivitia.Entidades.Cliente
                ent = regC.GetUnoPorTipoYNroDocumento(pers.TipoDocPersona.TipoDocumento, pers.NroDocPersona)
                If ent IsNot Nothing Then
                    ent.Foto = pers.Foto
                    regC.Actualiza(ent)
                End If
            Else
                Dim regVisit As New SiCAP.Reglas.Visitantes
                If pers.IdTipoAcceso = "VISITA" Then
                    Dim visitante As New Brivitia.SiCAP.Entidades.Visitante
                    visitante = regVisit.GetUno(pers.TipoDocPersona.TipoDocumento, pers.NroDocPersona)
                    'busco en la tabla visitantes se lo actualizo, solo si es Visitante
                    If (Not visitante Is Nothing) Then
                        regVisit.ActualizarFoto(pers.Foto, visitante.TipoDocVisitante.TipoDocumento, visitante.NroDocVisitante)
                    End If
                End If
            End If
            MessageBox.Show("Imagen actualizada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Owner version of the photo upload, keyed by `cmbTipoDocPropietario.Text` and
    ''' `bscCodigoPropietario`. `CargarDatosPropietario` fills that code from the client's document
    ''' number. Unlike the visitor handler, the client copy is updated whatever the person's access
    ''' type is.
    ''' </summary>
    Private Sub btnBuscarImagenProp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarImagenProp.Click
        Try
            If Me.ofdArchivos.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(Me.ofdArchivos.FileName) Then
                    'Valida que la foto no sea mas grande del tamaño publicos.TamañoMaximoImagenes
                    Dim Nombre As String = Me.ofdArchivos.FileName
                    Dim imgFile As Byte() = File.ReadAllBytes(Nombre)
                    ' Same size rule as the visitor photo. An oversized file only shows the
                    ' message; the picture box and the database stay unchanged.
                    If imgFile.Length > Brivitia.Reglas.Publicos.TamañoMaximoImagenes Then
                        MessageBox.Show("El tamaño de la imagen no puede ser mayor a " & (Brivitia.Reglas.Publicos.TamañoMaximoImagenes / 1000).ToString() & "KB", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        Me.pcbFotoPropietario.Image = New Bitmap(New MemoryStream(imgFile))
                        'la tomo del control pictrure
                        Dim pers As New Brivitia.SiCAP.Entidades.Persona
                        Dim reg As New SiCAP.Reglas.Personas
                        'Grabo el path en la tabla
                        pers = New SiCAP.Reglas.Personas().GetUno(Me.cmbTipoDocPropietario.Text, Long.Parse(Me.bscCodigoPropietario.Text.ToString()))
                        pers.Foto = Me.pcbFotoPropietario.Image
                        reg.Actualizar(pers)

                        'busco en la tabla cliente si lo actualizo
                        Dim regC As New Brivitia.Reglas.Clientes
                        Dim ent As New Brivitia.Entidades.Cliente
                        ent = regC.GetUnoPorTipoYNroDocumento(pers.TipoDocPersona.TipoDocumento, pers.NroDocPersona)
                        If ent IsNot Nothing Then
                            ent.Foto = pers.Foto
                            regC.Actualiza(ent)
                        End If

                        MessageBox.Show("Imagen actualizada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the owner photo in the picture box, in the person record and, when a client with the
    ''' same document exists, in the client record. It uses the same owner keys as
    ''' `btnBuscarImagenProp_Click`.
    ''' </summary>
    Private Sub btnLimpiarImagenProp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLimpiarImagenProp.Click
        Try

            Dim pers As New Brivitia.SiCAP.Entidades.Persona
            Dim reg As New SiCAP.Reglas.Personas
            'Grabo el path en la tabla
            pers = New SiCAP.Reglas.Personas().GetUno(Me.cmbTipoDocPropietario.Text, Long.Parse(Me.bscCodigoPropietario.Text.ToString()))
            pers.Foto = Nothing
            Me.pcbFotoPropietario.Image = Nothing
            reg.Actualizar(pers)

            'busco en la tabla cliente si lo actualizo
            Dim regC As New Brivitia.Reglas.Clientes
            Dim ent As New Brivitia.Entidades.Cliente
            ent = regC.GetUnoPorTipoYNroDocumento(pers.TipoDocPersona.TipoDocumento, pers.NroDocPersona)
            If ent IsNot Nothing Then
                ent.Foto = pers.Foto
                regC.Actualiza(ent)
            End If

            MessageBox.Show("Imagen actualizada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub


#End Region

#Region "Métodos Locales"

    ''' <summary>
    ''' Removes the selected grid row from `_entidad.Personas`. The grid is bound to an array copy,
    ''' so the row is matched by document type and number, not by reference. Only the first match is
    ''' removed, and nothing happens when no row is current.
    ''' </summary>
    Private Sub EliminarVisitanteDeGrilla()
        If Not dgvVisitantes.CurrentRow Is Nothing Then
            Dim row As Brivitia.SiCAP.Entidades.Persona
            row = CType(dgvVisitantes.CurrentRow.DataBoundItem, Brivitia.SiCAP.Entidades.Persona)

            For Each visit As Brivitia.SiCAP.Entidades.Persona In Me._entidad.Personas
                If visit.TipoDocPersona.TipoDocumento = row.TipoDocPersona.TipoDocumento And visit.NroDocPersona = row.NroDocPersona Then
                    Me._entidad.Personas.Remove(visit)
                    ' Leaving the loop right after `Remove` is needed: continuing a For Each over
                    ' a collection that was just changed would throw.
                    Exit For
                End If
            Next

            ' Acualizar la grilla
            dgvVisitantes.DataSource = Me._entidad.Personas.ToArray
        End If
    End Sub

    ''' <summary>
    ''' Adds the typed person to the entry list. Both the number and the name must be non-empty. The
    ''' database must show no open entry for this person at the chosen entry time, and the person
    ''' must not already be in the list. Phone numbers are copied from the stored person so the grid
    ''' can show them. After a successful add, the inputs are reset for the next person.
    ''' </summary>
    Private Sub CargarVisitanteAGrilla()

        If Not (String.IsNullOrEmpty(Me.bscNroDocPersona.Text) Or String.IsNullOrEmpty(Me.bscPersonaNombre.Text)) Then
            Dim regIngreso As New IngresosEgresos
            'Parte para ver si hay ingreso ya dado y no tiene Egreso, para ese responsable

            Dim Res As DataTable = regIngreso.GetIngresoPorPersona(Me.dtpFechaHoraIngreso.Value, Me.cmbTipoDocPersona.SelectedValue.ToString(), Long.Parse(Me.bscNroDocPersona.Text.ToString()))
            ' Any returned row means this person already has an entry with no exit, so the add is
            ' refused.
            If Res.Rows.Count <> 0 Then
                MessageBox.Show("La persona ya ingresó y aun no egresó ", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            Dim per As New Brivitia.SiCAP.Entidades.Persona
            per.TipoDocPersona.TipoDocumento = Me.cmbTipoDocPersona.Text
            per.NroDocPersona = Long.Parse(Me.bscNroDocPersona.Text)
            per.NombrePersona = Me.bscPersonaNombre.Text
            per.Foto = Me.pcbFotoVisitante.Image
            per.IdTipoAcceso = Me.cmbTipoAcceso.SelectedValue.ToString
            per.NombreTipoAcceso = Me.cmbTipoAcceso.Text
            ' This duplicate check runs only against the in-memory list. The database check above
            ' covers people already inside.
            If Me.ExistePersona(per) Then
                MessageBox.Show("La Persona ya fue ingresado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Me.bscNroDocPersona.Text = String.Empty
                Me.bscPersonaNombre.Text = String.Empty
                Me.bscNroDocPersona.Focus()
                Exit Sub
            End If
            'Obtener el Celular y Telefono para guardarlo en la grilla
            Dim PersBD As Brivitia.SiCAP.Entidades.Persona
            PersBD = New SiCAP.Reglas.Personas().GetUno(Me.cmbTipoDocPersona.Text, Long.Parse(Me.bscNroDocPersona.Text))
            per.Celular = PersBD.Celular
            per.Telefono = PersBD.Telefono

            Me._entidad.Personas.Add(per)
            ' Acualizar la grilla
            dgvVisitantes.DataSource = Me._entidad.Personas.ToArray

            ' The number is reset to "0", not empty, and the photo buttons are disabled until
            ' another person is loaded into the inputs.
            Me.cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
            Me.bscNroDocPersona.Text = "0"
            Me.bscPersonaNombre.Text = String.Empty
            Me.cmbTipoAcceso.SelectedIndex = -1
            Me.btnBuscarImagen.Enabled = False
            Me.btnLimpiarImagen.Enabled = False
            Me.cmbTipoDocPersona.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as one list entry has the same document number and type; an empty list
    ''' gives False. For example, with DNI 123 in the list, DNI 123 gives True, while another type
    ''' with number 123 gives False.
    ''' </summary>
    Private Function ExistePersona(ByVal pers As Brivitia.SiCAP.Entidades.Persona) As Boolean
        Dim items = From ing In DirectCast(Me._entidad, IngresoEgreso).Personas Where ing.NroDocPersona = pers.NroDocPersona _
                            And ing.TipoDocPersona.TipoDocumento = pers.TipoDocPersona.TipoDocumento

        For Each it As Brivitia.SiCAP.Entidades.Persona In items
            Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Colors the insurance label by days from today to the expiry date. If
    ''' `DiasVencSeguroVehiculo` were 30: an expiry 10 days ahead gives yellow "A Vencer", yesterday
    ''' gives -1 and red "Vencido", and 45 days ahead gives green "OK". A value of 0 (expiring
    ''' today) counts as "A Vencer".
    ''' </summary>
    Private Sub ColorSeguro(ByVal FechaSeguro As Date)
        Dim DDias As Long
        DDias = DateDiff(DateInterval.Day, Date.Today, FechaSeguro)

        If DDias < 0 Then
            Me.lblEstadoSeguro.BackColor = Color.Red
            Me.lblEstadoSeguro.Text = "Vencido"
        ElseIf (DDias >= 0) And (DDias <= Publicos.DiasVencSeguroVehiculo) Then
            Me.lblEstadoSeguro.BackColor = Color.Yellow
            Me.lblEstadoSeguro.Text = "A Vencer"
        Else
            Me.lblEstadoSeguro.BackColor = Color.Green
            Me.lblEstadoSeguro.Text = "OK"

        End If
    End Sub

    ''' <summary>
    ''' Fills the owner fields from a search-grid row whose columns are read by name. The client id
    ''' goes both into the code box's `Tag` and into `_entidad.IdCliente`. A `DBNull` photo gives an
    ''' empty string from `ToString` and clears the picture. A byte array does not give an empty
    ''' string, so it is decoded into a bitmap.
    ''' </summary>
    Private Sub CargarDatosPropietario(ByVal dr As DataGridViewRow)
        Me.cmbTipoDocPropietario.Text = dr.Cells("TipoDocCliente").Value.ToString
        Me.bscCodigoPropietario.Text = dr.Cells("NroDocCliente").Value.ToString
        Me.txtLotes.Text = dr.Cells("Direccion").Value.ToString
        Me.txtTelefonoPropietario.Text = dr.Cells("Telefono").Value.ToString + " " + dr.Cells("Celular").Value.ToString
        Me.bscPropietarioNombre.Text = dr.Cells("NombreCliente").Value.ToString
        Me.bscCodigoPropietario.Tag = dr.Cells("idCliente").Value.ToString
        Me._entidad.IdCliente = Long.Parse(dr.Cells("idCliente").Value.ToString)
        If Not String.IsNullOrEmpty(dr.Cells("Foto").Value.ToString) Then
            Dim imgdata As Byte()
            imgdata = DirectCast(dr.Cells("Foto").Value, Byte())
            Dim ms As New MemoryStream(imgdata)
            pcbFotoPropietario.Image = New Bitmap(ms)
        Else
            pcbFotoPropietario.Image = Nothing
        End If
        Me.btnBuscarImagenProp.Enabled = True
        Me.btnLimpiarImagenProp.Enabled = True
        ' `CargarInmuebles` overwrites `txtLotes` only when the owner has properties. Otherwise
        ' the `Direccion` value set above stays.
        Me.CargarInmuebles(Long.Parse(Me.bscCodigoPropietario.Tag.ToString))

    End Sub

    ''' <summary>
    ''' Copies the authorizer's document and name into both the controls and `_entidad.Autorizante`.
    ''' The number must parse as `Long`, or this throws.
    ''' </summary>
    Private Sub CargarDatosAutorizante(ByVal dr As DataGridViewRow)
        Me.cmbTipoDocAutorizante.Text = dr.Cells("TipoDocPersona").Value.ToString
        Me.bscNroDocAutorizante.Text = dr.Cells("NroDocPersona").Value.ToString
        Me.bscNombreAutorizante.Text = dr.Cells("NombrePersona").Value.ToString
        Me._entidad.Autorizante.TipoDocPersona.TipoDocumento = Me.cmbTipoDocAutorizante.Text.ToString
        Me._entidad.Autorizante.NroDocPersona = Long.Parse(Me.bscNroDocAutorizante.Text)
        Me._entidad.Autorizante.NombrePersona = dr.Cells("NombrePersona").Value.ToString
    End Sub

    ''' <summary>
    ''' Builds the lots text as "id sector" pairs separated by commas. For example, properties 12 in
    ''' sector A and 15 in sector B give "12 A, 15 B". With no properties, `txtLotes` is left
    ''' unchanged.
    ''' </summary>
    Private Sub CargarInmuebles(ByVal idCliente As Long)
        Dim regC As New Brivitia.Reglas.Clientes
        Dim reg As New Reglas.Inmuebles
        Dim cantInmuebles As Integer = 0
        Dim i As Integer = 0
        cantInmuebles = reg.GetPorPropietario(idCliente).Count
        regC.GetUnoPorCodigo(idCliente, False, True, Brivitia.Entidades.ModoCargaAdjunto.Miniatura)

        If cantInmuebles > 0 Then
            Dim lote As String = ""
            For i = 0 To cantInmuebles - 1
                lote = lote + reg.GetPorPropietario(idCliente).Item(i).IdInmueble.ToString + " " + reg.GetPorPropietario(idCliente).Item(i).Sector.IdSector + ", "
            Next
            ' Cuts the trailing ", " that the loop adds after the last pair. This is only reached
            ' when at least one pair was added, so the string is never shorter than 2.
            Me.txtLotes.Text = lote.Substring(0, lote.Length - 2)
        End If
    End Sub

    ''' <summary>
    ''' Fills the vehicle fields from the picked row. The last-entry date is shown only when it is
    ''' not `DBNull`, while the insurance date must always parse. In insert mode, the vehicle's last
    ''' access record is then used to pre-fill the owner and the person. It does this by triggering
    ''' the search buttons and the insert-visitor button, so their own handlers do the loading.
    ''' </summary>
    Private Sub CargarDatosVehiculo(ByVal dr As DataGridViewRow)
        Me.txtMarcaVehiculo.Text = dr.Cells("NombreMarcaVehiculo").Value.ToString
        Me.txtModeloVehiculo.Text = dr.Cells("NombreModeloVehiculo").Value.ToString
        Me.txtColorVehiculo.Text = dr.Cells("Color").Value.ToString
        If Not dr.Cells("FechaUltimoIngreso").Value Is DBNull.Value Then
            Me.txtUltimoIngreso.Text = Date.Parse(dr.Cells("FechaUltimoIngreso").Value.ToString).ToString("dd/MM/yyyy HH:mm")
        End If
        Me.dtpFechaVencimientoSeguro.Value = Date.Parse(dr.Cells("VencimientoSeguro").Value.ToString)
        Me.bscPatente.Text = dr.Cells("PatenteVehiculo").Value.ToString
        Me._entidad.PatenteVehiculoIngreso = Me.bscPatente.Text

        Dim ent As Brivitia.SiCAP.Entidades.IngresoEgreso
        Dim reg As New IngresosEgresos
        ent = reg.GetUltimoIngresoEgresoVehiculo(dr.Cells("PatenteVehiculo").Value.ToString)
        If Me.StateForm = Brivitia.Win.StateForm.Inserta Then
            ' An empty plate in the returned record means this vehicle has no earlier access, so
            ' nothing is pre-filled.
            If ent.PatenteVehiculoIngreso <> "" Then
                Me.bscCodigoPropietario.Text = ""
                Me.bscPropietarioNombre.Text = ""
                Me.pcbFotoVisitante.Image = Nothing

                Me.cmbTipoDocPropietario.Text = ent.PersonaResponsable.TipoDocPersona.TipoDocumento
                Me.bscCodigoPropietario.Text = ent.PersonaResponsable.NroDocPersona.ToString
                Me.bscCodigoPropietario.PresionarBoton()

                Me.cmbTipoDocPersona.SelectedValue = ent.TipoDocPersona
                Me.bscNroDocPersona.Text = ent.NroDocPersona.ToString
                Me.bscNroDocPersona.PresionarBoton()
                Me.btnInsertarVisitante.PerformClick()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only the interviewee's name is stored in the entity here. The document type and number go
    ''' only into the controls.
    ''' </summary>
    Private Sub CargarDatosEntrevistante(ByVal dr As DataGridViewRow)
        Me.cmbTipoDocEntrevistante.Text = dr.Cells("TipoDocPersona").Value.ToString
        Me.bscNroDocEntrevistante.Text = dr.Cells("NroDocPersona").Value.ToString
        Me._entidad.Entrevistante.NombrePersona = dr.Cells("NombrePersona").Value.ToString
        Me.bscNombreEntrevistante.Text = dr.Cells("NombrePersona").Value.ToString
    End Sub

    Private Sub CargarProximoNumero()
        Dim EsteNumero = New Reglas.Accesos().GetIdMaximo + 1
    End Sub

    ''' <summary>
    ''' Resets the vehicle, owner and person inputs, and the matching entity fields, for a new
    ''' entry. The people list is emptied and bound to the grid directly, not as an array copy. The
    ''' owner photo buttons are disabled until `CargarDatosPropietario` runs again.
    ''' </summary>
    Private Sub LimpiarCampos()
        Me.bscPatente.Datos = Nothing
        Me.bscPatente.Text = ""
        Me._entidad.PatenteVehiculoIngreso = ""
        Me.txtMarcaVehiculo.Text = ""
        Me.txtModeloVehiculo.Text = ""
        Me.txtColorVehiculo.Text = ""
        Me.txtUltimoIngreso.Text = ""
        Me.dtpFechaVencimientoSeguro.Value = Date.Now
        Me.lblEstadoSeguro.Text = "Seguro"
        Me.txtTelefonoPropietario.Text = String.Empty
        Me._entidad.FechaUltimoIngreso = Nothing
        Me.txtLotes.Text = String.Empty
        Me.cmbTipoDocPersona.SelectedIndex = -1
        Me.bscNroDocPersona.Datos = Nothing
        Me.bscNroDocPersona.Text = ""
        Me.bscPersonaNombre.Text = ""
        Me.pcbFotoVisitante.Image = Nothing
        Me.pcbFotoPropietario.Image = Nothing
        Me.bscCodigoPropietario.Datos = Nothing
        Me.bscCodigoPropietario.Text = ""
        Me._entidad.PersonaResponsable.NroDocPersona = 0
        Me.bscPropietarioNombre.Text = ""
        Me.pcbFotoPropietario.Image = Nothing
        Me._entidad.Personas.Clear()
        dgvVisitantes.DataSource = Me._entidad.Personas

        Me.btnBuscarImagenProp.Enabled = False
        Me.btnLimpiarImagenProp.Enabled = False


        Me.txtUltimoIngreso.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Blocks a vehicle that still has an entry with no exit. An empty plate in the returned record
    ''' means there is none. Otherwise the pending entry time is shown, the whole form is cleared
    ''' through `LimpiarCampos`, and focus goes back to the plate search.
    ''' </summary>
    Private Sub ValidarAccesoVehiculo(ByVal PatenteVehiculo As String)
        Dim ent As Brivitia.SiCAP.Entidades.IngresoEgreso
        Dim reg As New IngresosEgresos
        ent = reg.GetVehiculoSinEgreso(PatenteVehiculo)
        If ent.PatenteVehiculoIngreso <> "" Then
            MessageBox.Show("El vehiculo tiene el Ingreso " + ent.FechaIngreso.ToString("dd/MM/yyyy HH:mm") + " pendiente de Egresar", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.LimpiarCampos()
            Me.bscPatente.Focus()
        End If

    End Sub
#End Region

End Class
End Namespace
