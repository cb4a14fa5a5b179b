' Registers a person's or vehicle's entry at an access point and offers the matching printout. The
' entry button rejects the vehicle if any document indicator is red, writes the access flag and a
' trimmed log onto the shared _entidad, and calls Aceptar. If that succeeds, a denied access is
' closed at once with exit data and a rejection ticket is offered, while a permitted one may get a
' visit pass, depending on its access type. Both printouts are built as report parameter lists and
' shown in VisorReportes. Other handlers reset the form, toggle the vehicle fields for people on
' foot, open the vehicle editor, and check a vehicle's inside state.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports System.Data
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Ayudantes.Helper
Imports Microsoft.Reporting.WinForms

Namespace Brivitia.SiCAP.Win
Partial Public Class AdminIngresoEgreso
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    Private Sub tsbIngreso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbIngreso.Click

        Try

            ' Any one of the insurance, RUTA or VTV labels painted red blocks the entry before
            ' anything is written to the entity.
            If lblEstadoSeguro.BackColor = Color.Red Or lblRUTA.BackColor = Color.Red Or lblVTV.BackColor = Color.Red Then

                MessageBox.Show("El vehiculo no tiene permiso de ingreso", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else

                ' The permitted flag comes from whether the permitted button is visible at this
                ' moment, so it reflects whichever earlier lookup showed it; btnRefrescar hides
                ' both result buttons.
                CType(_entidad, IngresoEgreso).AccesoPermitido = btnAccesoPermitido.Visible
                ' LogIngreso keeps at most 500 characters. For example, a 620-character log is cut
                ' to its first 500, while the rejection ticket still prints the full text from
                ' rtbDatos.
                If (rtbDatos.TextLength > 500) Then

                    CType(_entidad, IngresoEgreso).LogIngreso = rtbDatos.Text.Substring(0, 500)

                Else

                    CType(_entidad, IngresoEgreso).LogIngreso = rtbDatos.Text

                End If


                Dim _rn As New IngresosEgresos

                ' The follow-up steps below run only when Aceptar leaves HayError false.
                Aceptar()

                If Not HayError Then

                    ' A denied access is still recorded through Aceptar. It is then closed at
                    ' once: exit fields are filled from the exit controls and the current time,
                    ' and passed to IndicarSalida.
                    If Not CType(_entidad, IngresoEgreso).AccesoPermitido Then

                        CType(_entidad, IngresoEgreso).CaminandoEgreso = chbCaminandoEgreso.Checked
                        CType(_entidad, IngresoEgreso).PatenteVehiculoEgreso = bscPatenteEgreso.Text
                        CType(_entidad, IngresoEgreso).FechaEgreso = DateTime.Now

                        _rn.IndicarSalida(_entidad)

                        If MessageBox.Show("Desea imprimir Ticket de Rechazo?", Me.Text, MessageBoxButtons.YesNo) = DialogResult.Yes Then

                            ImprimirTicketRechazo()

                        End If

                    Else

                        Dim _te As New Entidades.TipoAcceso

                        ' The access type found by _tipoAcceso decides whether a visit pass is
                        ' offered at all.
                        _te = New TiposAccesos().GetUno(_tipoAcceso)

                        If _te.ImprimePaseVisita Then

                            If MessageBox.Show("Desea imprimir Pase de Visita?", Me.Text, MessageBoxButtons.YesNo) = DialogResult.Yes Then

                                ' Only the record number is passed, so the pass is built from the
                                ' stored record rather than from the form controls.
                                ImprimirPaseVisita(CType(_entidad, IngresoEgreso).NumeroIngresoEgreso)

                            End If

                        End If

                    End If

                    ' The dialog closes with OK only on success; when HayError is set, the form
                    ' stays open for correction.
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                End If

            End If

        Catch ex As Exception

            ' Any exception, including one from IndicarSalida or from printing, is shown as an
            ' information message and leaves the form open.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

#Region "Funciones Varias"

    ''' <summary>
    ''' Resets the person, provider and log fields to defaults, hides both access result buttons and
    ''' marks the visitor as walking. If that check actually changes, chbCaminando_CheckedChanged
    ''' also clears the vehicle fields.
    ''' </summary>
    Private Sub btnRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefrescar.Click

        cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
        bscNroDocPersona.Text = "0"
        bscPersonaNombre.Text = ""
        txtTipoAcceso.Text = ""
        rtbDatos.Text = ""

        cmbTipoDocProv.Text = Publicos.TipoDocumentoProveedor
        bscNroDocProv.Text = ""
        bscProveedor.Text = ""

        btnAccesoDenegado.Visible = False
        btnAccesoPermitido.Visible = False
        tsbNuevaPersona.Visible = True
        chbCaminando.Checked = True
        lblFechaVtoInduccSeguridad.Visible = False
        dtpFechaVtoInduccSeguridad.Visible = False

        ' Rows are cleared only when a source is bound, and that source is cast to a DataTable.
        If Not ugDetalle.DataSource Is Nothing Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If


    End Sub

#End Region

    Private Sub chbCaminando_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCaminando.CheckedChanged
        Try
            ' Vehicle search, the edit link and the new-vehicle button are usable only when the
            ' person is not on foot.
            bscPatente.Enabled = Not chbCaminando.Checked
            lnkPatente.Enabled = Not chbCaminando.Checked
            tsbNuevoVehiculo.Visible = Not chbCaminando.Checked


            ' Only checking the box clears the vehicle data; unchecking it leaves the fields as
            ' they were. Resetting the three labels to the Control color keeps the red test in
            ' tsbIngreso_Click from blocking a walking visitor.
            If chbCaminando.Checked = True Then

                bscPatente.Text = ""
                txtMarcaVehiculo.Text = ""
                txtModeloVehiculo.Text = ""
                txtColorVehiculo.Text = ""

                lblEstadoSeguro.BackColor = SystemColors.Control
                lblEstadoSeguro.Text = "Vto Seguro"
                dtpFechaVencimientoSeguro.Value = Date.Today


                lblRUTA.BackColor = SystemColors.Control
                lblRUTA.Text = "RUTA"
                dtpRUTA.Visible = True
                dtpRUTA.Value = Date.Today

                lblVTV.BackColor = SystemColors.Control
                lblVTV.Text = "VTV"
                dtpVTV.Visible = True
                dtpVTV.Value = Date.Today

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub lnkPatente_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPatente.LinkClicked
        Try
            Dim _e As New Entidades.Vehiculo
            ' Loads the vehicle for the typed plate and opens its editor in update mode. On OK,
            ' the returned plate is written back and the search button is pressed again to reload
            ' the vehicle data.
            _e = New Reglas.Vehiculos().GetUno(bscPatente.Text)
            Dim f As New VehiculosDetalle(_e)
            f.StateForm = StateForm.Actualizar
            f.CierraAutomaticamente = True
            If f.ShowDialog() = DialogResult.OK Then
                bscPatente.Text = f.IdPatente
                bscPatente.PresionarBoton()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Private Funciones"



    ''' <summary>
    ''' Builds the rejection ticket from the values on the form, not from the stored record.
    ''' </summary>
    Private Sub ImprimirTicketRechazo()


        Me.Cursor = Cursors.WaitCursor
        Try

            Dim parameters As New List(Of ReportParameter)
            parameters.Add(New ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
            parameters.Add(New ReportParameter("NombreSucursal", Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre))
            parameters.Add(New ReportParameter("DiaIngreso", dtpFechaHoraIngreso.Value.ToString("dd/MM/yyyy")))
            parameters.Add(New ReportParameter("Persona", cmbTipoDocPersona.Text & " " & bscNroDocPersona.Text & " - " & bscPersonaNombre.Text))
            parameters.Add(New ReportParameter("LogIngreso", rtbDatos.Text.ToString))
            parameters.Add(New ReportParameter("Usuario", Brivitia.Entidades.Usuario.Actual.Nombre.ToString))
            parameters.Add(New ReportParameter("Proveedor", bscProveedor.Text))
            Dim pathLogo As String = Publicos.NombreLogo
            ' The large parameter image is saved to the NombreLogo path, falling back to a bundled
            ' icon when it is Nothing. The report receives that path, and the file is rewritten on
            ' every print.
            Dim im As Image = New ParametrosImagenes().GetValor(ParametroImagen.Parametros.Grande)
            If Not im Is Nothing Then
                im.Save(pathLogo)
            Else
                im = My.Resources.add_32
                im.Save(pathLogo)
            End If
            parameters.Add(New ReportParameter("Logo", pathLogo))
            Using b As New VisorReportes("Brivitia.SiCAP.Win.LogIngreso.rdlc", parameters, True)
                b.Text = Me.Text
                b.WindowState = FormWindowState.Maximized
                b.ShowDialog()
            End Using

        Finally
            ' The cursor is restored even if the report fails; the exception then reaches the
            ' handler in tsbIngreso_Click.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the record by number and prints stored values; a missing provider or responsible
    ''' name becomes an empty parameter.
    ''' </summary>
    Private Sub ImprimirPaseVisita(ByVal IngEgr As Long)
        Me.Cursor = Cursors.WaitCursor
        Try


            Dim _ie As IngresoEgreso

            _ie = New IngresosEgresos().GetUno(IngEgr)


            Dim parameters As New List(Of ReportParameter)

            parameters.Add(New ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))

            parameters.Add(New ReportParameter("NombreSucursal", Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre))
            parameters.Add(New ReportParameter("DiaIngreso", _ie.FechaIngreso.ToString))
            parameters.Add(New ReportParameter("Persona", _ie.NombrePersona.ToString))
            parameters.Add(New ReportParameter("DNI", _ie.TipoDocPersona.ToString & " " & _ie.NroDocPersona.ToString))
            parameters.Add(New ReportParameter("Usuario", Brivitia.Entidades.Usuario.Actual.Nombre.ToString))

            If Not _ie.NombreProveedor Is Nothing Then

                parameters.Add(New ReportParameter("Proveedor", _ie.NombreProveedor.ToString))

            Else

                parameters.Add(New ReportParameter("Proveedor", ""))

            End If


            If Not _ie.PersonaResponsable.NombrePersona Is Nothing Then

                parameters.Add(New ReportParameter("Responsable", _ie.PersonaResponsable.NombrePersona.ToString))

            Else

                parameters.Add(New ReportParameter("Responsable", ""))

            End If

            parameters.Add(New ReportParameter("Observaciones", _ie.Comentarios.ToString))
            ' The sector shown is the name of the common area looked up by the record's
            ' IdAreaComun.
            parameters.Add(New ReportParameter("Sector", New Reglas.AreasComunes().GetUno(_ie.IdAreaComun).NombreAreaComun))
            Using b As New VisorReportes("Brivitia.SiCAP.Win.PaseDeVisita.rdlc", parameters, True)
                b.Text = Me.Text
                b.WindowState = FormWindowState.Maximized
                b.ShowDialog()
            End Using
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' A vehicle with this plate that is already inside cannot enter again: the user is told, the
    ''' form is cleared and focus returns to the plate search.
    ''' </summary>
    Private Sub ValidarIngresoVehiculo(ByVal PatenteVehiculo As String)

        Dim objVehiculo As New Vehiculo

        objVehiculo = New Vehiculos().GetUno(PatenteVehiculo)

        If objVehiculo.EstaAdentro Then

            MessageBox.Show("El vehiculo se encuentra en el interior pendiente de Egresar", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            LimpiarCampos()

            bscPatente.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Mirror check for exit: a vehicle that is not inside has no pending exit, so the form is
    ''' cleared in the same way.
    ''' </summary>
    Private Sub ValidarEgresoVehiculo(ByVal PatenteVehiculo As String)

        Dim objVehiculo As New Vehiculo

        objVehiculo = New Vehiculos().GetUno(PatenteVehiculo)

        If Not objVehiculo.EstaAdentro Then

            MessageBox.Show("El vehiculo NO se encuentra en el interior pendiente de Egresar", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            LimpiarCampos()

            bscPatente.Focus()

        End If

    End Sub

#End Region


End Class

End Namespace
