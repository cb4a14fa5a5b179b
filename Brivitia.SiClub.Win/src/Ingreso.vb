' Looks up one member's current-account movements by document type and number and shows them in a
' grid, with a running balance and a pending total. OnLoad fills the document-type combo and
' records the picture box's starting back color, which every reset and error path restores. A
' search goes from btnBuscar_Click through BuscarSocio into CargaGrillaDetalle. Any exception on
' that path clears the form through Refrescar and shows red while the message box is open. F5 and
' the refresh button call Refrescar directly.
Imports Brivitia.SiClub.Reglas
Imports Brivitia.Entidades

Public Class Ingreso
    ''' <summary>
    ''' Neutral color captured at load, so later resets undo the red error highlight on both the
    ''' picture box and the access label.
    ''' </summary>
    Private _colorDefault As Color
    ''' <summary>
    ''' Counts non-receipt rows with a positive amount in the latest search. It is zeroed on load,
    ''' on refresh and before each grid load.
    ''' </summary>
    Private _cantCuotasAdeudadas As Integer

    Private _publicos As Publicos

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos
        ' The second argument comes from the SiNoTodos enum; the combo is filled before the
        ' default document type is assigned below.
        _publicos.CargaComboTipoDocumento(cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.Si)

        ' Load selects the default by Text, while Refrescar selects it by SelectedValue.
        cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
        _colorDefault = picImagen.BackColor
        _cantCuotasAdeudadas = 0
    End Sub


    Private Sub Ingreso_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Try
            If e.KeyCode = Windows.Forms.Keys.F5 Then
                Refrescar()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub tsbCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            Cursor = Cursors.WaitCursor
            BuscarSocio()
            txtNroDoc.Focus()
            If txtNroDoc.Text.Trim.Length > 0 Then
                txtNroDoc.SelectAll()
            End If
        Catch ex As Exception
            ' Clears the form first, so the red highlight shows on an empty screen rather than on
            ' stale data from an earlier search.
            Refrescar()
            picImagen.BackColor = Color.Red
            lblColorAcceso.Text = String.Empty
            lblColorAcceso.BackColor = Color.Red
            ' The message box is modal, so the red colors stay visible until the user dismisses
            ' it, and only then are the defaults restored.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            picImagen.BackColor = _colorDefault
            lblColorAcceso.BackColor = _colorDefault

        Finally
            txtNroDoc.Focus()
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub Refrescar()
        cmbTipoDoc.SelectedValue = Publicos.TipoDocumentoSocio
        txtNroDoc.Text = String.Empty
        txtNombreSocio.Text = String.Empty
        picImagen.BackColor = _colorDefault

        _cantCuotasAdeudadas = 0
        ' DataSource is empty until the first successful search assigns the DataTable built in
        ' CargaGrillaDetalle, so the cast only runs after that.
        If Not dgvDetalle.DataSource Is Nothing Then
            CType(dgvDetalle.DataSource, DataTable).Rows.Clear()
        End If

        picImagen.Image = Nothing
        txtSaldo.Text = "0.00"

        lblColorAcceso.Text = String.Empty
        lblColorAcceso.BackColor = _colorDefault
        txtNroDoc.Focus()

    End Sub

    Private Sub BuscarSocio()
        Dim _sociosReglas As New Brivitia.SiClub.Reglas.Socios

        ' The combo is bound to rows, so the selected item is a DataRowView read through its
        ' TipoDocumento column.
        Dim tipoDoc As String = CType(cmbTipoDoc.SelectedItem, System.Data.DataRowView)("TipoDocumento").ToString
        txtNombreSocio.Text = String.Empty

        Dim nroDoc As Long
        If txtNroDoc.Text.Trim.Length > 0 Then
            ' Non-numeric input throws here, before the grid loads, and goes to the error path in
            ' btnBuscar_Click.
            nroDoc = Int64.Parse(txtNroDoc.Text)
        End If

        CargaGrillaDetalle()

        picImagen.BackColor = _colorDefault

    End Sub

    Private Sub CargaGrillaDetalle()
        Dim ccsReglas As New CuentasCorrientesSocios

        Dim Total As Decimal = 0D
        Dim tipoDoc As String = String.Empty
        Dim nroDoc As Int64 = 0

        Dim desdeFecha As Date = Nothing
        Dim hastaFecha As Date = Nothing
        Dim idTipoComprobante As String = String.Empty

        Dim idLocalidadSocio As String = String.Empty
        Dim deuda As String = String.Empty
        Dim categoria As String = String.Empty

        Try
            tipoDoc = cmbTipoDoc.Text
            ' Prefixing "0" turns an empty box into "0" instead of a parse failure. For example,
            ' "123" becomes "0123", which is still 123.
            nroDoc = Int64.Parse("0" & txtNroDoc.Text.Trim)
            idLocalidadSocio = "SOLOSALDO"
            deuda = "SOLOVENCIDOS"
            categoria = "TODOS"

            ' The query is scoped to the current user's branch. The unset dates, the empty voucher
            ' type and the fixed filter strings above all go to the rules layer as they are.
            Dim ccsDT = ccsReglas.GetPorRangoFechas(Usuario.Actual.Sucursal.Id, desdeFecha, hastaFecha, tipoDoc, nroDoc, idTipoComprobante, idLocalidadSocio, deuda, categoria, "", False, -1, False)

            ' Sentinel values that no real member key matches, so the first row always resets the
            ' running balance.
            Dim anterior As String = "primero"
            Dim nroSocio As Int64 = -1
            Dim saldo As Decimal = 0D
            Dim dtDetalle As DataTable = CrearDT()
            Dim drDetalle As DataRow

            _cantCuotasAdeudadas = 0
            For Each drCCS As DataRow In ccsDT.Rows

                drDetalle = dtDetalle.NewRow

                ' A new document type or number starts a new member, and the balance restarts at
                ' zero.
                If anterior <> drCCS("TipoDocSocio").ToString Or nroSocio <> Int64.Parse(drCCS("NroDocSocio").ToString) Then
                    anterior = drCCS("TipoDocSocio").ToString
                    nroSocio = Int64.Parse(drCCS("NroDocSocio").ToString)
                    saldo = 0D
                End If

                drDetalle("TipoDocSocio") = drCCS("TipoDocSocio").ToString
                drDetalle("NroDocSocio") = Int64.Parse(drCCS("NroDocSocio").ToString)
                drDetalle("NombreSocio") = drCCS("NombreSocio").ToString
                drDetalle("Fecha") = drCCS("Fecha").ToString
                drDetalle("NombreCategoriaSocio") = drCCS("NombreCategoriaSocio").ToString
                drDetalle("TipoComprobante") = drCCS("DescripcionTipoComprobante").ToString
                drDetalle("NumeroComprobante") = drCCS("NumeroComprobante").ToString
                ' Reformats a six-character period as its first four characters, a slash, then the
                ' next two, so "123456" becomes "1234/56".
                drDetalle("Periodo") = Mid(drCCS("Periodo").ToString, 1, 4) + "/" + Mid(drCCS("Periodo").ToString, 5, 2)

                ' Each row fills only one of Debito or Credito, and the other stays null. A credit
                ' is shown as a positive number, so -40 appears as 40.
                If Decimal.Parse(drCCS("ImporteTotal").ToString) > 0 Then
                    drDetalle("Debito") = Decimal.Parse(drCCS("ImporteTotal").ToString)
                Else
                    drDetalle("Credito") = Decimal.Parse(drCCS("ImporteTotal").ToString) * -1D
                End If

                ' Running balance within one member. For amounts 100 then -40 the Saldo column
                ' shows 100 and then 60.
                saldo += Decimal.Parse(drCCS("ImporteTotal").ToString)
                drDetalle("Saldo") = saldo

                ' Receipt rows leave Pendiente null in the grid and never add to the
                ' owed-installment count.
                If drCCS("IdTipoComprobante").ToString <> "RECIBO" Then
                    drDetalle("Pendiente") = drCCS("Pendiente")

                    If Decimal.Parse(drCCS("ImporteTotal").ToString) > 0 Then
                        _cantCuotasAdeudadas += 1
                    End If
                End If

                ' The total sums Pendiente from every row, receipts included. An empty value makes
                ' Decimal.Parse throw, which goes on to the red error path in btnBuscar_Click.
                Total += Decimal.Parse(drCCS("Pendiente").ToString)

                dtDetalle.Rows.Add(drDetalle)
            Next

            dgvDetalle.DataSource = dtDetalle
            ' The format gives thousands separators and two decimals, so 1234.5 shows as
            ' "1,234.50".
            txtSaldo.Text = Total.ToString("#,##0.00")

        Catch ex As Exception
            ' Rethrows with the original stack so btnBuscar_Click can show the error, while
            ' Finally still resets the cursor.
            Throw

        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Builds an empty typed table for the grid. Values assigned as strings are converted to each
    ''' column's type, so an unconvertible Fecha or NumeroComprobante throws while the row is being
    ''' filled.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("TipoDocSocio", Type.GetType("System.String"))
        dt.Columns.Add("NroDocSocio", Type.GetType("System.Int64"))
        dt.Columns.Add("NombreSocio", Type.GetType("System.String"))
        dt.Columns.Add("Fecha", Type.GetType("System.DateTime"))
        dt.Columns.Add("NombreCategoriaSocio", Type.GetType("System.String"))
        dt.Columns.Add("TipoComprobante", Type.GetType("System.String"))
        dt.Columns.Add("NumeroComprobante", Type.GetType("System.Int64"))
        dt.Columns.Add("Periodo", Type.GetType("System.String"))
        dt.Columns.Add("Debito", Type.GetType("System.Decimal"))
        dt.Columns.Add("Credito", Type.GetType("System.Decimal"))
        dt.Columns.Add("Saldo", Type.GetType("System.Decimal"))
        dt.Columns.Add("Pendiente", Type.GetType("System.Decimal"))

        Return dt
    End Function

End Class
