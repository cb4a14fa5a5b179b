' A Windows form that moves every operation recorded under one vehicle plate to a new plate. The
' user searches for the origin plate with the search control, and picking a row fills in the
' vehicle's details, its insurance status and its last year of accesses. The update button
' validates both plates, asks for confirmation, calls Vehiculos.CambiarCodigo and then clears the
' form. _publicos is created in OnLoad and used by the origin search handler, so searching depends
' on the load having succeeded.
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Public Class VehiculosCambiarCod
    Inherits Brivitia.Win.BaseForm

#Region "Variables"
    Private _publicos As Publicos
#End Region

#Region "Eventos"

    ''' <summary>
    ''' The base load runs first. Any error while creating _publicos is only shown in a message, and
    ''' the form stays open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try

            _publicos = New Publicos()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Toolbar"

    Private Sub tsbActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbActualizar.Click
        Try

            ' Valida shows its own messages, so a False result needs no further feedback here.
            If Valida() Then

                If MessageBox.Show("Usted va a transferir todas las operaciones cambiando el Código del Vehiculo '" + bscPatenteOrigen.Text + "'" + " desde " + ControlChars.Cr + ControlChars.Cr + bscPatenteOrigen.Text + "   a   " + bscPatenteDestino.Text + ControlChars.Cr + ControlChars.Cr + "¿ Está seguro ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    ' The Finally block restores the default cursor on every path, including
                    ' cancel and exceptions.
                    Me.Cursor = Cursors.WaitCursor

                    Actualizar()

                Else
                    MessageBox.Show("¡¡ Usted a cancelado la actualización !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            End If

        Catch ex As Exception
            ' Exceptions from CambiarCodigo arrive here before LimpiarCampos runs, so the entered
            ' plates stay on screen for another try.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

#End Region

    Private Sub bscPatenteOrigen_BuscadorClick() Handles bscPatenteOrigen.BuscadorClick
        Try
            ' The grid is configured before Datos is assigned. The search uses the typed text
            ' trimmed but in its original case.
            _publicos.PreparaGrillaVehiculos(bscPatenteOrigen)

            Dim mVehiculos As New Vehiculos

            bscPatenteOrigen.Datos = mVehiculos.GetPorPatente(bscPatenteOrigen.Text.Trim())

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPatenteOrigen_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPatenteOrigen.BuscadorSeleccion

        Try

            ' A Nothing row means no match was chosen, and the form is left unchanged.
            If Not e.FilaDevuelta Is Nothing Then
                'DESPLIEGO LOS DATOS QUE TIENEN RELACION CON EL VEHICULO.
                CargarDatosVehiculo(e.FilaDevuelta)

                bscPatenteDestino.Focus()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message and focuses the
    ''' offending control. Selecciono being False means the origin text no longer matches a selected
    ''' row. The destination is looked up trimmed and upper-cased, and it is rejected if it already
    ''' has any row.
    ''' </summary>
    Private Function Valida() As Boolean

        Valida = True

        If bscPatenteOrigen.Text = "" Then
            MessageBox.Show("Falta ingresar la Patente ORIGEN", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscPatenteOrigen.Focus()
            Valida = False
        ElseIf Not bscPatenteOrigen.Selecciono Then
            MessageBox.Show("Se ha cambiado la Patente ORIGEN", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscPatenteOrigen.Focus()
            Valida = False
        ElseIf bscPatenteDestino.Text = "" Then
            MessageBox.Show("Falta ingresar la Patente DESTINO", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscPatenteDestino.Focus()
            Valida = False
        Else

            Dim mVehiculos As New Vehiculos

            Dim dt As DataTable = mVehiculos.Get1(bscPatenteDestino.Text.Trim().ToUpper())

            If dt.Rows.Count > 0 Then
                MessageBox.Show("El Vehiculo DESTINO existe", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Valida = False

            End If

        End If

        Return Valida

    End Function

    ''' <summary>
    ''' Every cell is read by name, so each of these columns must exist in the returned row, or the
    ''' lookup throws into the selection handler's catch.
    ''' </summary>
    Private Sub CargarDatosVehiculo(ByVal dr As DataGridViewRow)

        bscPatenteOrigen.Text = dr.Cells("PatenteVehiculo").Value.ToString()

        txtMarcaVehiculo.Text = dr.Cells("NombreMarcaVehiculo").Value.ToString()

        txtModeloVehiculo.Text = dr.Cells("NombreModeloVehiculo").Value.ToString()

        txtColorVehiculo.Text = dr.Cells("Color").Value.ToString()

        txtUltimoIngreso.Text = dr.Cells("FechaUltimoIngreso").Value.ToString()

        ' Only the first 10 characters of the date text are kept, which throws if the text is
        ' shorter. Date.Parse then reads this trimmed text back in the current culture.
        txtVencimientoSeguro.Text = dr.Cells("VencimientoSeguro").Value.ToString.Substring(0, 10)

        ColorSeguro(Date.Parse(txtVencimientoSeguro.Text))

        CargarAccesos()

    End Sub

    ''' <summary>
    ''' dias is the whole number of days from today to the expiry date. For example, dias -1 shows
    ''' red "Vencido". dias 0, meaning the policy expires today, still shows yellow "A Vencer", as
    ''' does any value up to DiasVencSeguroVehiculo inclusive. Anything larger shows green.
    ''' </summary>
    Private Sub ColorSeguro(ByVal FechaSeguro As Date)

        Dim dias As Long = DateDiff(DateInterval.Day, Date.Today, FechaSeguro)

        If dias < 0 Then
            lblEstadoSeguro.BackColor = Color.Red
            lblEstadoSeguro.Text = "Vencido"
        ElseIf dias >= 0 And dias <= Publicos.DiasVencSeguroVehiculo Then
            lblEstadoSeguro.BackColor = Color.Yellow
            lblEstadoSeguro.Text = "A Vencer"
        Else
            lblEstadoSeguro.BackColor = Color.Green
            lblEstadoSeguro.Text = "OK"
        End If

    End Sub

    ''' <summary>
    ''' Loads the origin plate's accesses from one year ago until now. They are copied into the
    ''' typed table from CrearDT, so dates and counts bind as DateTime and Int32 instead of text.
    ''' </summary>
    Private Sub CargarAccesos()

        Dim mAccesos As New Accesos

        Try

            Dim dt As DataTable = mAccesos.GetPorRangoFechas(Now.AddYears(-1), Now(), bscPatenteOrigen.Text)

            Dim dtNew As DataTable = CrearDT()

            For Each dr As DataRow In dt.Rows

                Dim drdtNew As DataRow = dtNew.NewRow

                drdtNew("FechaIngreso") = Date.Parse(dr("FechaIngreso").ToString())
                ' An empty exit date leaves FechaEgreso as DBNull rather than failing in
                ' Date.Parse.
                If Not String.IsNullOrEmpty(dr("FechaEgreso").ToString()) Then
                    drdtNew("FechaEgreso") = Date.Parse(dr("FechaEgreso").ToString())
                End If
                drdtNew("NombrePorteriaIngreso") = dr("NombrePorteriaIngreso").ToString()
                drdtNew("NombreTipoAcceso") = dr("NombreTipoAcceso").ToString()
                drdtNew("NombreVisitante") = dr("NombreVisitante").ToString()
                ' The source column NombreCliente is exposed to the grid as NombrePropietario.
                drdtNew("NombrePropietario") = dr("NombreCliente").ToString()
                drdtNew("CantidadPersonas") = Integer.Parse(dr("CantidadPersonas").ToString())
                drdtNew("Comentarios") = dr("Comentarios").ToString()
                dtNew.Rows.Add(drdtNew)
            Next

            dgvDetalle.DataSource = dtNew

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' This resets the cursor even though the caller may not have set it.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub Actualizar()

        Dim mVehiculos As New Vehiculos

        ' The origin is passed exactly as displayed. The destination is trimmed and upper-cased in
        ' the same way as the existence check in Valida.
        mVehiculos.CambiarCodigo(bscPatenteOrigen.Text, bscPatenteDestino.Text.Trim().ToUpper())

        MessageBox.Show("Los datos se actualizaron con Exito !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        LimpiarCampos()

    End Sub

    ''' <summary>
    ''' Returns the form to its initial state after a successful change. The insurance label borrows
    ''' lblColorVehiculo's background to drop the status colour.
    ''' </summary>
    Private Sub LimpiarCampos()

        bscPatenteOrigen.Text = ""
        txtMarcaVehiculo.Text = ""
        txtModeloVehiculo.Text = ""
        txtColorVehiculo.Text = ""
        txtUltimoIngreso.Text = ""
        ' Uses the same 10-character date cut as CargarDatosVehiculo.
        txtVencimientoSeguro.Text = Now.Date.ToString().Substring(0, 10)
        lblEstadoSeguro.Text = "Seguro"
        lblEstadoSeguro.BackColor = Me.lblColorVehiculo.BackColor

        bscPatenteDestino.Text = ""

        If Not dgvDetalle.DataSource Is Nothing Then
            ' Clearing the rows keeps the bound table and its columns in place instead of
            ' unbinding the grid.
            CType(dgvDetalle.DataSource, DataTable).Rows.Clear()
        End If

        bscPatenteOrigen.Focus()

    End Sub

    ''' <summary>
    ''' These column names and types must match the fields that CargarAccesos writes into each row.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dt As New DataTable
        With dt
            .Columns.Add("FechaIngreso", Type.GetType("System.DateTime"))
            .Columns.Add("FechaEgreso", Type.GetType("System.DateTime"))
            .Columns.Add("NombrePorteriaIngreso", Type.GetType("System.String"))
            .Columns.Add("NombreTipoAcceso", Type.GetType("System.String"))
            .Columns.Add("NombreVisitante", Type.GetType("System.String"))
            .Columns.Add("NombrePropietario", Type.GetType("System.String"))
            .Columns.Add("CantidadPersonas", Type.GetType("System.Int32"))
            .Columns.Add("Comentarios", Type.GetType("System.String"))
        End With
        Return dt
    End Function

#End Region

End Class
End Namespace
