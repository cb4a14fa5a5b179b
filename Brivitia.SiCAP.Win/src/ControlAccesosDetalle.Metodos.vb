' Holds the private helpers and event handlers of an access-control detail form that works on one
' access record, _entidad. The search controls hand back grid rows, which fill the vehicle, owner,
' visitor, authorizer and interviewee fields and copy key values into _entidad. The Visitantes
' collection of _entidad is the source for dgvVisitantes, so each change to the collection is
' followed by rebinding the grid. Picking a plate chains the other steps: it loads the vehicle,
' then either searches the owner or loads a visitor and clicks the insert button, and finally
' checks for an entry still waiting for its exit. Registering the exit writes the exit gate and
' time into _entidad and hands it to Reglas.Accesos.
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Partial Public Class ControlAccesosDetalle
    Inherits BaseDetalle

#Region " Metodos Privados "

    ''' <summary>
    ''' Removes the visitor selected in the grid and does nothing when there is no current row.
    ''' </summary>
    Private Sub EliminarVisitanteDeGrilla()

        If dgvVisitantes.CurrentRow IsNot Nothing Then
            ' DataBoundItem is an element of the array last bound to the grid, so it is matched to
            ' the collection by value, not by reference.
            Dim visi As Visitante = dgvVisitantes.CurrentRow.DataBoundItem
            'QUITO EL ITEM DE LA COLECCION DE VISITANTES DE LA ENTIDAD
            For Each Vsit As Visitante In _entidad.Visitantes
                ' A visitor is identified by the pair of document type and number, so a visitor
                ' with the same number but another type stays in the list.
                If Vsit.TipoDocumento = visi.TipoDocumento And _
                Vsit.NroDocVisitante = visi.NroDocVisitante Then
                    ' Exit For is needed because removing from the collection while its For Each
                    ' is still running would break the enumeration on the next step; only the
                    ' first match is removed.
                    _entidad.Visitantes.Remove(Vsit)
                    Exit For
                End If
            Next
            'LIMPIO Y LE CARGO LA COLECCION DE LA ENTIDAD
            dgvVisitantes.DataSource = _entidad.Visitantes.ToArray
        End If

    End Sub

    ''' <summary>
    ''' Builds a Visitante from the visitor inputs and adds it to _entidad unless it is already
    ''' listed. Phone numbers come from the stored visitor. When that visitor's last access names a
    ''' client, the owner panel is filled from it. Runs from btnInsertarVisitante_Click, including
    ''' the PerformClick in CargarDatosVehiculo.
    ''' </summary>
    Private Sub CargarVisitanteAGrilla()


        ' Goes ahead when either the number or the name has text; a number that Long.Parse cannot
        ' read raises an exception, which the calling click handler shows in a message box.
        If (String.IsNullOrEmpty(bscNroDocVisitante.Text) = False) Or  _
            (String.IsNullOrEmpty(bscVisitaNombre.Text)) = False Then

            Dim visi As New Visitante
            visi.TipoDocVisitante.TipoDocumento = cmbTipoDocVisita.Text
            visi.NroDocVisitante = Long.Parse(bscNroDocVisitante.Text)
            visi.NombreVisitante = bscVisitaNombre.Text
            visi.Foto = pcbFotoVisitante.Image

            'Validamos que el visitante no se haya cargado
            If Me.ExisteVisitante(visi) Then
                MessageBox.Show("El Visitante ya fue ingresado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscNroDocVisitante.Text = String.Empty
                bscVisitaNombre.Text = String.Empty
                bscNroDocVisitante.Focus()
                Exit Sub
            End If

            'Asignamos el telefono y celular
            Dim vi As Visitante = New Reglas.Visitantes().GetUno(cmbTipoDocVisita.Text, Long.Parse(bscNroDocVisitante.Text))
            ' Phone and cellular are copied from the visitor record found by GetUno for the chosen
            ' type and number, not taken from the form.
            visi.Celular = vi.Celular
            visi.Telefono = vi.Telefono

            'Cargamos el visitante a la coleccion
            _entidad.Visitantes.Add(visi)
            ' Rebinding after Add is what makes the new row appear, because the grid holds an
            ' array snapshot.
            dgvVisitantes.DataSource = _entidad.Visitantes.ToArray

            'Recuperamos el ultimo acceso del visitante para instanciar el cliente a asignar el accceso
            Dim acceso As New Acceso
            ' Takes the visitor's latest access by date. An IdCliente of 0 means that access had
            ' no client, and the owner panel is left untouched.
            acceso = New Reglas.Accesos().GetUltimoAccesoVisitantePorFecha(vi.TipoDocVisitante.TipoDocumento, vi.NroDocVisitante)
            If acceso.IdCliente <> 0 Then
                Me.CargarDatosPropietarioxVisitante(acceso)
                ' Selecciono marks the owner search as chosen after the panel was filled in code
                ' rather than through the search list.
                bscPropietarioCodigo.Selecciono = True
            End If
            ' Resets the visitor inputs so the next visitor can be entered straight away.
            cmbTipoDocVisita.SelectedIndex = -1
            bscNroDocVisitante.Text = String.Empty
            bscVisitaNombre.Text = String.Empty
            cmbTipoDocVisita.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Checks whether a visitor with the same document type and number is already in
    ''' _entidad.Visitantes. The LINQ query runs only when the loop enumerates it: the first match
    ''' returns True, and an empty result falls through to False.
    ''' </summary>
    Private Function ExisteVisitante(visi As Visitante) As Boolean

        Dim seek = From unVisitante As Visitante In DirectCast(_entidad, Acceso).Visitantes Where _
        unVisitante.TipoDocumento = visi.TipoDocumento And _
        unVisitante.NroDocVisitante = visi.NroDocVisitante

        For Each unElemento As Visitante In seek
            Return True
        Next

        Return False

    End Function

    'Codigo de color para los VENCIMIENTOS DE SEGURO DE LOS VEHICULOS    
    Private Sub ColorSeguro(ByVal FechaSeguro As Date)

        Dim DiasVencimiento As Long
        ' DateDiff counts days from today to the expiry date, so a past date gives a negative
        ' number.
        DiasVencimiento = DateDiff(DateInterval.Day, Date.Today, FechaSeguro)

        ' Example with a threshold of 30: an expiry date of yesterday gives -1 and shows red
        ' "Vencido"; today gives 0 and 10 days ahead gives 10, both yellow "A Vencer"; 45 days
        ' ahead gives green "OK".
        If DiasVencimiento < 0 Then
            lblEstadoSeguro.BackColor = Color.Red
            lblEstadoSeguro.Text = "Vencido"
        ElseIf (DiasVencimiento >= 0 And DiasVencimiento <= Publicos.DiasVencSeguroVehiculo) Then
            lblEstadoSeguro.BackColor = Color.Yellow
            lblEstadoSeguro.Text = "A Vencer"
        Else
            lblEstadoSeguro.BackColor = Color.Green
            lblEstadoSeguro.Text = "OK"
        End If

    End Sub

    'Carga los datos de la busqueda de propietarios
    Private Sub CargarDatosPropietario(ByVal dr As DataGridViewRow)

        ' Fills the owner panel from a search row that uses the columns idCliente, Direccion,
        ' Telefono, Celular, NombreCliente and Foto.
        bscPropietarioCodigo.Text = dr.Cells("idCliente").Value.ToString
        txtPropietarioLotes.Text = dr.Cells("Direccion").Value.ToString
        txtPropietarioTelefono.Text = dr.Cells("Telefono").Value.ToString & " " & dr.Cells("Celular").Value.ToString
        bscPropietarioCliente.Text = dr.Cells("NombreCliente").Value.ToString

        ' The client id is read from the code control's Tag, which this method does not set, so
        ' Tag must already hold the id when it runs.
        _entidad.IdCliente = Long.Parse(bscPropietarioCodigo.Tag.ToString)
        _entidad.NombreCliente = bscPropietarioCliente.Text

        'Carga imagen de fondo (COLUMNA : Foto ) 
        If Not String.IsNullOrEmpty(dr.Cells("Foto").Value.ToString) Then
            Dim miByte As Byte() = dr.Cells("Foto").Value
            Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(miByte)
            pcbFotoPropietario.Image = New Bitmap(ms)
        Else
            pcbFotoPropietario.Image = Nothing
        End If

        'carga los Lotes o Casas Asociadas al Cliente
        CargarInmuebles(Long.Parse(bscPropietarioCodigo.Tag.ToString))

    End Sub

    'Carga datos Propietarios configurando la cascada Clientes /Oficinas/Propietarios
    Private Sub CargarDatosPropietarioxVisitante(ByVal acceso As Acceso)

        ' Fills the owner panel for the client named by an access record, looked up through
        ' Clientes.GetUnoPorCodigo. The property list then replaces the address when the client
        ' has properties.
        Dim cliente As New Brivitia.Entidades.Cliente
        cliente = New Brivitia.Reglas.Clientes().GetUnoPorCodigo(acceso.IdCliente)

        bscPropietarioCodigo.Text = cliente.CodigoCliente.ToString
        ' Text shows the client code while Tag keeps the internal IdCliente; the lines below and
        ' CargarInmuebles parse Tag, not Text.
        bscPropietarioCodigo.Tag = cliente.IdCliente
        txtPropietarioLotes.Text = cliente.Direccion
        bscPropietarioNroDoc.Text = cliente.NroDocCliente.ToString
        cmbPropietarioTipoDoc.Text = cliente.TipoDocCliente
        ' Phone and cellular share one text box, separated by a space.
        txtPropietarioTelefono.Text = String.Concat(cliente.Telefono, " ", cliente.Celular.ToString)
        bscPropietarioCliente.Text = cliente.NombreCliente

        _entidad.IdCliente = Long.Parse(bscPropietarioCodigo.Tag.ToString)
        _entidad.NombreCliente = bscPropietarioCliente.Text

        'carga los Lotes o Casas Asociadas al Cliente
        CargarInmuebles(Long.Parse(bscPropietarioCodigo.Tag.ToString))

    End Sub

    ''' <summary>
    ''' Like CargarDatosPropietario, but reads the CodigoCliente and IdCliente columns and sets Tag
    ''' itself before _entidad reads it back. It also fills the owner's document type and number.
    ''' </summary>
    Private Sub CargarDatosCliente(ByVal dr As DataGridViewRow)

        bscPropietarioCodigo.Text = dr.Cells("CodigoCliente").Value.ToString
        bscPropietarioCodigo.Tag = Long.Parse(dr.Cells("IdCliente").Value.ToString)
        txtPropietarioLotes.Text = dr.Cells("Direccion").Value.ToString
        txtPropietarioTelefono.Text = dr.Cells("Telefono").Value.ToString & " " & dr.Cells("Celular").Value.ToString
        bscPropietarioCliente.Text = dr.Cells("NombreCliente").Value.ToString
        cmbPropietarioTipoDoc.SelectedValue = dr.Cells("TipoDocCliente").Value.ToString
        bscPropietarioNroDoc.Text = dr.Cells("NroDocCliente").Value.ToString

        _entidad.IdCliente = Long.Parse(bscPropietarioCodigo.Tag.ToString)
        _entidad.NombreCliente = bscPropietarioCliente.Text

        'Carga imagen de fondo (COLUMNA : Foto ) 
        If Not String.IsNullOrEmpty(dr.Cells("Foto").Value.ToString) Then
            Dim miByte As Byte() = dr.Cells("Foto").Value
            Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(miByte)
            pcbFotoPropietario.Image = New Bitmap(ms)
        Else
            pcbFotoPropietario.Image = Nothing
        End If

        'carga los Lotes o Casas Asociadas al Cliente
        CargarInmuebles(Long.Parse(bscPropietarioCodigo.Tag.ToString))

    End Sub

    'Carga los datos de la busqueda de las oficinas de la empresa para autorizar el accesso del visitante
    Private Sub CargarDatosAutorizante(ByVal dr As DataGridViewRow)

        ' Shows the authorizing client and stores only its IdCliente in
        ' _entidad.PropietarioAutorizante; the name is shown and not stored.
        bscCodigoAutorizante.Text = dr.Cells("idCliente").Value.ToString
        _entidad.PropietarioAutorizante.IdCliente = Long.Parse(dr.Cells("IdCliente").Value.ToString)
        bscNombreAutorizante.Text = dr.Cells("NombreCliente").Value.ToString

    End Sub

    ''' <summary>
    ''' Writes each property of the owner into the lots box as "IdInmueble IdSector". With no
    ''' properties the box keeps what the caller put there.
    ''' </summary>
    Private Sub CargarInmuebles(ByVal CodigoPropietario As Long)

        Dim rClientes As New Brivitia.Reglas.Clientes
        Dim rInmuebles As New Reglas.Inmuebles

        Dim flag As Integer = 0

        ' flag is the number of properties; each pass of the loop below asks GetPorPropietario
        ' again and takes element i from the new result.
        flag = rInmuebles.GetPorPropietario(CodigoPropietario).Count
        rClientes.GetUno(CodigoPropietario)

        If flag > 0 Then
            Dim i As Integer
            Dim cadena = ""
            For i = 0 To flag - 1
                cadena = cadena & rInmuebles.GetPorPropietario(CodigoPropietario)(i).IdInmueble.ToString _
                        & " " & rInmuebles.GetPorPropietario(CodigoPropietario)(i).Sector.IdSector _
                        & ", "
            Next
            ' Drops the trailing ", ". Example: properties 12 and 15 in sector 3 build "12 3, 15
            ' 3, ", which becomes "12 3, 15 3". The flag > 0 guard makes sure the string is long
            ' enough.
            txtPropietarioLotes.Text = cadena.Substring(0, cadena.Length - 2)
        End If

    End Sub

    ''' <summary>
    ''' Loads a vehicle row, then uses its access type to decide how the rest of the form is filled.
    ''' For "PROPIETARIO" it clears the visitors and runs the owner search. For any other type it
    ''' clears the owner and runs the visitor search, then presses the insert button, so
    ''' CargarVisitanteAGrilla adds that visitor.
    ''' </summary>
    Private Sub CargarDatosVehiculo(ByVal dr As DataGridViewRow)

        txtMarcaVehiculo.Text = dr.Cells("NombreMarcaVehiculo").Value.ToString
        txtModeloVehiculo.Text = dr.Cells("NombreModeloVehiculo").Value.ToString
        txtColorVehiculo.Text = dr.Cells("Color").Value.ToString

        ' The last entry is shown only when it is not DBNull; otherwise the box keeps its previous
        ' text.
        If dr.Cells("FechaUltimoIngreso").Value IsNot DBNull.Value Then
            txtUltimoIngreso.Text = Date.Parse(dr.Cells("FechaUltimoIngreso").Value.ToString).ToString("dd/MM/yyyy HH:mm")
        End If

        ' Changing the picker value raises dtpFechaVencimientoSeguro_ValueChanged, which stores
        ' the date in _entidad and colours the insurance label.
        dtpFechaVencimientoSeguro.Value = Date.Parse(dr.Cells("VencimientoSeguro").Value.ToString)
        ' Setting the access type can raise cmbTipoAcceso_SelectedIndexChanged, which clears the
        ' owner panel unless _estaCargando is set. Doing it before the owner or visitor is loaded
        ' keeps that clearing from wiping them.
        cmbTipoAcceso.SelectedValue = dr.Cells("IdTipoAcceso").Value
        bscPatente.Text = dr.Cells("PatenteVehiculo").Value.ToString
        _entidad.PatenteVehiculo = bscPatente.Text

        If cmbTipoAcceso.SelectedValue.ToString = "PROPIETARIO" Then
            cmbTipoDocVisita.SelectedIndex = -1
            bscNroDocVisitante.Text = ""
            bscVisitaNombre.Text = ""
            pcbFotoVisitante.Image = Nothing
            _entidad.Visitantes.Clear()
            ' Binds the collection itself here, not an array snapshot.
            dgvVisitantes.DataSource = _entidad.Visitantes

            ' The owner search works with the client code, so the row's idCliente is first turned
            ' into CodigoCliente through Clientes.GetUno.
            bscPropietarioCodigo.Text = New Brivitia.Reglas.Clientes().GetUno(Long.Parse(dr.Cells("idCliente").Value.ToString)).CodigoCliente.ToString
            bscPropietarioCodigo.PresionarBoton()

        Else

            LimpiarPropietario()

            ' The document type and number are placed before the search is triggered, so the
            ' search runs with them and btnInsertarVisitante then finds the visitor fields filled.
            cmbTipoDocVisita.SelectedValue = dr.Cells("TipoDocVisitante").Value.ToString
            bscNroDocVisitante.Text = dr.Cells("NroDocVisitante").Value.ToString
            bscNroDocVisitante.PresionarBoton()

            btnInsertarVisitante.PerformClick()

        End If


    End Sub

    ''' <summary>
    ''' Only fills the visitor inputs and photo. Adding the visitor is left to
    ''' CargarVisitanteAGrilla, which reads these same fields, including pcbFotoVisitante.Image.
    ''' </summary>
    Private Sub CargarDatosVisitante(ByVal dr As DataGridViewRow)

        cmbTipoDocVisita.Text = dr.Cells("TipoDocVisitante").Value.ToString
        bscNroDocVisitante.Text = dr.Cells("NroDocVisitante").Value.ToString
        bscVisitaNombre.Text = dr.Cells("NombreVisitante").Value.ToString

        If Not String.IsNullOrEmpty(dr.Cells("Foto").Value.ToString) Then
            Dim miByte As Byte() = dr.Cells("Foto").Value
            Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(miByte)
            pcbFotoVisitante.Image = New Bitmap(ms)
        Else
            pcbFotoVisitante.Image = Nothing
        End If

    End Sub

    'Carga los datos de la busqueda de Visitantes
    Private Sub CargarDatosEntrevistante(ByVal dr As DataGridViewRow)

        ' Reads the visitor search columns; only the name goes into
        ' _entidad.VisitanteEntrevistante, and the document type and number are just shown.
        cmbTipoDocEntrevistante.Text = dr.Cells("TipoDocVisitante").Value.ToString
        bscNroDocEntrevistante.Text = dr.Cells("NroDocVisitante").Value.ToString
        _entidad.VisitanteEntrevistante.NombreVisitante = dr.Cells("NombreVisitante").Value.ToString
        bscNombreEntrevistante.Text = dr.Cells("NombreVisitante").Value.ToString

    End Sub

    Private Sub CargarProximoNumero()
        Dim r As New Reglas.Accesos
        Dim ProxNumero As Long
        ProxNumero = r.GetIdMaximo + 1
    End Sub

    'LIMPIA LOS CAMPOS VACIOS 
    Private Sub LimpiarCampos()

        ' Resets the vehicle, visitor and owner inputs and the matching _entidad fields, then
        ' empties Visitantes and binds the collection again.
        bscPatente.Datos = Nothing
        bscPatente.Text = ""
        _entidad.PatenteVehiculo = ""
        txtMarcaVehiculo.Text = ""
        txtModeloVehiculo.Text = ""
        txtColorVehiculo.Text = ""
        txtUltimoIngreso.Text = ""
        ' Setting the date raises the ValueChanged handler, so ColorSeguro runs. The label text is
        ' reset on the next line, after that handler, while its back colour stays as ColorSeguro
        ' set it.
        dtpFechaVencimientoSeguro.Value = Date.Now
        lblEstadoSeguro.Text = "Seguro"

        txtUltimoIngreso.Text = String.Empty
        txtPropietarioTelefono.Text = String.Empty
        _entidad.FechaUltimoIngreso = Nothing

        txtPropietarioLotes.Text = String.Empty
        cmbTipoDocVisita.SelectedIndex = -1

        bscNroDocVisitante.Datos = Nothing
        bscNroDocVisitante.Text = ""
        bscVisitaNombre.Text = ""
        pcbFotoVisitante.Image = Nothing

        bscPropietarioCodigo.Datos = Nothing
        bscPropietarioCodigo.Text = ""
        ' Assigning Nothing gives the property the default value of its type.
        _entidad.IdCliente = Nothing
        bscPropietarioCliente.Text = ""
        pcbFotoPropietario.Image = Nothing

        _entidad.Visitantes.Clear()
        dgvVisitantes.DataSource = _entidad.Visitantes

    End Sub

    'Valida que no egrese del predio, sin haber registrado su ingreso
    Private Sub ValidarAccesoVehiculo(ByVal PatenteVehiculo As String)

        ' Stops a vehicle from entering again while an earlier entry has no exit.
        ' GetVehiculoSinEgreso returns an Acceso whose plate is not empty when such an entry
        ' exists; in that case the message shows the entry time, the whole form is cleared and the
        ' focus goes back to the plate.
        Dim oAcceso As Acceso
        Dim Msj As String

        oAcceso = New Reglas.Accesos().GetVehiculoSinEgreso(PatenteVehiculo)

        If oAcceso.PatenteVehiculo <> "" Then
            Msj = "El vehiculo tiene el Ingreso" & " " & oAcceso.FechaIngreso.ToString("dd/MM/yyyy HH:mm") & " " & "pendiente de Egresar"
            MessageBox.Show(Msj, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.LimpiarCampos()
            bscPatente.Focus()
        End If

    End Sub


#End Region

#Region " Eventos del Formulario "

    Private Sub dgvVisitantes_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvVisitantes.SelectionChanged

        Try
            ' ColFoto holds the Image of the bound visitor, so it is shown without any conversion
            ' from bytes. Mono raises this event while the grid is re-bound, with no current row yet.
            If dgvVisitantes.CurrentRow IsNot Nothing AndAlso dgvVisitantes.CurrentRow.Cells("ColFoto").Value IsNot Nothing Then
                pcbFotoVisitante.Image = CType(dgvVisitantes.CurrentRow.Cells("ColFoto").Value, Image)
            Else
                pcbFotoVisitante.Image = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' The Cancel result tells the code that opened the form with ShowDialog that nothing was
    ''' saved.
    ''' </summary>
    Private Sub tsbCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' CargarVisitanteAGrilla lets its exceptions through, such as a number Long.Parse cannot read,
    ''' and they end up in this message box.
    ''' </summary>
    Private Sub btnInsertarVisitante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertarVisitante.Click

        Try
            CargarVisitanteAGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Private Sub btnEliminarVisitante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarVisitante.Click

        Try
            EliminarVisitanteDeGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Records the exit gate and the current time in _entidad and sends it to IndicarSalida. On
    ''' success the form closes with OK. On any exception, including a gate combo with no selection,
    ''' the message is shown and the form stays open with these fields already changed. The cursor
    ''' is restored in Finally on both paths.
    ''' </summary>
    Private Sub tsbRegistrarSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRegistrarSalida.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim regla As New Reglas.Accesos

            _entidad.IdPorteriaEgreso = cmbPorteria.SelectedValue.ToString
            _entidad.FechaEgreso = Date.Now

            regla.IndicarSalida(_entidad)

            MessageBox.Show("Salida Registrada Exitosamente", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Keeps _entidad.VencimientoSeguro in step with the picker and updates the status label on
    ''' every change, whether made by the user or in code.
    ''' </summary>
    Private Sub dtpFechaVencimientoSeguro_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFechaVencimientoSeguro.ValueChanged
        Try
            _entidad.VencimientoSeguro = dtpFechaVencimientoSeguro.Value
            ColorSeguro(dtpFechaVencimientoSeguro.Value)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    'LIMPIA TODOS LOS CAMPOS DEL PANEL PROPIETARIO.
    Private Sub LimpiarPropietario()
        ' Clears the owner panel and _entidad.IdCliente; LimpiarCampos and the access-type change
        ' both depend on this reset.
        bscPropietarioCodigo.Text = ""
        _entidad.IdCliente = Nothing
        bscPropietarioCliente.Text = ""
        pcbFotoPropietario.Image = Nothing
        bscPropietarioNroDoc.Text = ""
        txtPropietarioTelefono.Text = ""
        txtPropietarioLotes.Text = ""
        txtPropietarioCelular.Text = ""
    End Sub

    Private Sub cmbTipoAcceso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoAcceso.SelectedIndexChanged

        Try
            ' _estaCargando stops code-driven changes to the access type from clearing the owner
            ' panel.
            If _estaCargando = False Then

                LimpiarPropietario()

                If cmbTipoAcceso.SelectedValue IsNot Nothing Then

                    ' The access type loaded here turns the authorization, interview and load-data
                    ' groups on or off.
                    Dim ta As Entidades.TipoAcceso = New Reglas.TiposAccesos().GetUno(cmbTipoAcceso.SelectedValue.ToString)

                    grbAutorizado.Enabled = ta.NecesitaAutorizacion
                    grbEntrevistado.Enabled = ta.NecesitaEntrevista
                    grbSolicitaDatosCarga.Enabled = ta.SolicitaDatosCarga
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' Opens the visitor form for a new record; nothing from that dialog is read back here, so the
    ''' new visitor has to be found with the search afterwards.
    ''' </summary>
    Private Sub tsbNuevoVisitante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbNuevoVisitante.Click

        Try
            Dim frm As New VisitantesDetalle(New Visitante)
            frm.StateForm = StateForm.Insertar
            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsbNuevoVehiculo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbNuevoVehiculo.Click
        Try

            Dim frm As New VehiculosDetalle(New Vehiculo)
            frm.StateForm = StateForm.Insertar
            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the search grid's columns first, then fills it with the vehicles matching the
    ''' trimmed plate text.
    ''' </summary>
    Private Sub bscPatente_BuscadorClick() Handles bscPatente.BuscadorClick

        Try

            'Preparamos grilla de busqueda
            _publicos.PreparaGrillaVehiculos(bscPatente)

            'Inicializamos la regla y llamando al metodo de busqueda
            Dim r As New Reglas.Vehiculos

            bscPatente.Datos = r.GetPorPatente(bscPatente.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub bsPatente_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscPatente.BuscadorSeleccion

        Try
            ' The pending-exit check runs after the vehicle is loaded, because it may clear
            ' everything that loading filled in.
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosVehiculo(e.FilaDevuelta)
                ValidarAccesoVehiculo(bscPatente.Text)
                txtCantidad.Focus()
                txtCantidad.SelectAll()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    Private Sub bscNroDocVisitante_BuscadorClick() Handles bscNroDocVisitante.BuscadorClick

        Try

            Dim reglaG As New Reglas.Visitantes

            _publicos.PreparaGrillaVisitantes(bscNroDocVisitante)

            ' An empty number is replaced with "0" so Long.Parse below does not fail.
            If String.IsNullOrEmpty(bscNroDocVisitante.Text) = True Then
                bscNroDocVisitante.Text = "0"
            End If

            ' With no document type selected, the search is sent an empty string as the type.
            If cmbTipoDocVisita.SelectedValue IsNot Nothing Then
                bscNroDocVisitante.Datos = reglaG.GetFiltradoPorTipoYNroDocumento(cmbTipoDocVisita.SelectedValue.ToString, Long.Parse(bscNroDocVisitante.Text), True)
            Else
                bscNroDocVisitante.Datos = reglaG.GetFiltradoPorTipoYNroDocumento(String.Empty, Long.Parse(bscNroDocVisitante.Text), True)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub bscNroDocVisita_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscNroDocVisitante.BuscadorSeleccion

        Try
            ' A returned row only fills the visitor inputs; the visitor is added to the list when
            ' the insert button is pressed.
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosVisitante(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

End Class
End Namespace
