' Handles the loading and saving steps of a detail form that records people and vehicles entering
' and leaving. Selecting a person row fills the form and the shared entity. In insert mode it can
' also pull in the plate from that person's last entry and run the vehicle search. Aceptar
' validates the form, then either inserts one record per listed person or updates the single
' entity. It maps SQL failures to short messages by matching text in the exception message.
Imports Brivitia.Controles
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Partial Public Class ControlAccesosPersonasDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

#Region "Metodos"

    ''' <summary>
    ''' Looks the plate up through the vehicle rules. Only when the vehicle is not inside does it
    ''' warn with the last exit time, then reset the plate search, vehicle fields and insurance
    ''' indicator so another plate can be entered.
    ''' </summary>
    Private Sub ValidarSalidaVehiculo(ByVal PatenteVehiculo As String)

        Dim rVehiculos As New Vehiculos
        Dim objVehiculo As New Vehiculo

        objVehiculo = rVehiculos.GetUno(PatenteVehiculo)


        If objVehiculo.EstaAdentro = False Then

            MessageBox.Show("El vehiculo no esta en el interior. Tiene Egreso el " & objVehiculo.FechaUltimoEgreso.ToString("dd/MM/yyyy HH:mm"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            bscPatente.Enabled = True
            bscPatente.Text = ""
            txtMarcaVehiculo.Text = ""
            txtModeloVehiculo.Text = ""
            txtColorVehiculo.Text = ""

            lblEstadoSeguro.BackColor = SystemColors.Control
            lblEstadoSeguro.Text = "Vto Seguro"
            dtpFechaVencimientoSeguro.Value = Date.Today

            bscPatente.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Builds an empty table with three text columns for client id, client name and type.
    ''' </summary>
    Private Function CrearDT() As DataTable

        CrearDT = New DataTable

        With CrearDT

            .Columns.Add("idCliente", Type.GetType("System.String"))
            .Columns.Add("NombreCliente", Type.GetType("System.String"))
            .Columns.Add("Tipo", Type.GetType("System.String"))


        End With

    End Function

    ''' <summary>
    ''' Copies the chosen grid row into the form and writes the number and name to the shared
    ''' entity. The document number cell must parse as a Long, or Long.Parse throws.
    ''' </summary>
    Private Sub CargarDatosPersona(ByVal dr As DataGridViewRow)

        cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString

        bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString

        DirectCast(_entidad, IngresoEgreso).NroDocPersona = Long.Parse(dr.Cells("NroDocPersona").Value.ToString)


        bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString


        DirectCast(_entidad, IngresoEgreso).NombrePersona = dr.Cells("NombrePersona").Value.ToString

        Dim oTipoAcceso As New Brivitia.SiCAP.Entidades.TipoAcceso

        oTipoAcceso = New TiposAccesos().GetUno(dr.Cells("IdTipoAcceso").Value.ToString)

        cmbTipoAcceso.Text = oTipoAcceso.NombreTipoAcceso


        btnBuscarImagen.Enabled = True
        btnLimpiarImagen.Enabled = True


        ' Only when inserting with no plate entered yet, the person's last entry is fetched. If it
        ' carried a plate, that plate is filled in and the search button is pressed, so the
        ' vehicle lookup runs as if the plate had been typed.
        If StateForm = StateForm.Insert Then

            If bscPatente.Text = "" Then

                Dim ultimoIngreso As New IngresoEgreso


                ultimoIngreso = New IngresosEgresos().GetUltimoIngresoPorPersona(dr.Cells("TipoDocPersona").Value.ToString, Long.Parse(dr.Cells("NroDocPersona").Value.ToString))

                If ultimoIngreso.PatenteVehiculoIngreso <> "" Then
                    bscPatente.Text = ultimoIngreso.PatenteVehiculoIngreso

                    bscPatente.PresionarBoton()

                End If

            End If

        End If


        ' A DBNull cell gives an empty string here and clears the picture. The stream is left open
        ' because a Bitmap read from a stream needs that stream for as long as the image lives.
        If Not String.IsNullOrEmpty(dr.Cells("Foto").Value.ToString) Then

            Dim arrImagen() As Byte = CType((dr.Cells("Foto").Value), Byte())
            Dim objMemoryStream As New IO.MemoryStream(arrImagen)

            pcbFotoVisitante.Image = New System.Drawing.Bitmap(objMemoryStream)

        Else

            pcbFotoVisitante.Image = Nothing

        End If


    End Sub

#End Region

    Protected Overrides Sub Aceptar()

        ' HayError is a member field, so it is reset on each call.
        HayError = False

        Dim oIngregoEgreso As New IngresoEgreso

        oIngregoEgreso = _entidad


        Dim objNew As IngresoEgreso
        Dim s As String
        Dim dbBase As Base

        Try

            ' Both validation texts are joined with a carriage return, so "Falta X" and "Falta Y"
            ' give "Falta X" + Cr + "Falta Y". An empty first text leaves just the second, with no
            ' leading break.
            s = ValidarControles.Trim
            If ValidarDetalle() <> "" Then
                If s = "" Then
                    s = ValidarDetalle()
                Else
                    s = s & ControlChars.Cr & ValidarDetalle()
                End If
            End If

            If s = "" Then

                dbBase = GetReglas()

                DirectCast(_entidad, Brivitia.Entidades.Entidad).Usuario = Brivitia.Entidades.Usuario.Actual.Nombre

                If StateForm = StateForm.Insert Then


                    ' One insert per listed person: before each Insertar, the same entity gets
                    ' that person's document, allowed access and access type, so all other fields
                    ' repeat across the records. With no persons nothing is inserted, yet the
                    ' success message still shows.
                    For Each p As Persona In oIngregoEgreso.Personas
                        oIngregoEgreso.TipoDocPersona = p.TipoDocPersona.TipoDocumento
                        oIngregoEgreso.NroDocPersona = p.NroDocPersona
                        oIngregoEgreso.AccesoPermitido = True
                        oIngregoEgreso.TipoAcceso.IdTipoAcceso = p.IdTipoAcceso

                        objNew = New IngresoEgreso

                        objNew = oIngregoEgreso

                        dbBase.Insertar(objNew)
                    Next


                    MessageBox.Show("Se ingreso el registro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    LimpiarControles()

                Else

                    dbBase.Actualizar(Me._entidad)

                    MessageBox.Show("Se actualizo el registro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
            Else
                MessageBox.Show(s, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                HayError = True
            End If

            ' In insert mode this closes the form after the controls are cleared; the update
            ' branch has already closed it.
            If Not HayError Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As System.Data.SqlClient.SqlException

            ' A duplicate-key message, in English or in Spanish wording, gets the "code already
            ' exists" message.
            If ex.Message.Contains("Cannot insert duplicate key in object") Then
                MessageBox.Show("El código ingresado ya existe.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else


                If ex.Message.Contains("No puede insertar valores duplicados") Then
                    MessageBox.Show("El código ingresado ya existe.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' Either timeout wording gets the same expired-time message, and any other SQL
                    ' text is shown as it is.
                    If ex.Message.Contains("Expire time") Then
                        MessageBox.Show("Expiro el tiempo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        If ex.Message.Contains("Time out") Then
                            MessageBox.Show("Expiro el tiempo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else

                            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If
                    End If
                End If
            End If
            HayError = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            HayError = True
        End Try
    End Sub

End Class
End Namespace
