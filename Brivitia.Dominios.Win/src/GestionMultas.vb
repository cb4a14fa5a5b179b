' Queries fines through optional filters and opens the selected fine for editing. Each filter is a
' checkbox paired with an input. The checkbox handlers enable or disable and clear that input, and
' Buscar reads only the active inputs, using DateTime.MinValue, 0 or an empty string for inactive
' ones before passing everything to Reglas.Multas.ConsultarMultas and binding the returned
' DataTable to ugDetalle. btnConsultar checks that enabled text filters are filled before
' searching, while the edit paths reload one Multa by the active row's IdMulta, show
' GestionMultasDetalle modally and rerun the query on OK. F5 or the refresh button resets the
' filters and empties the grid.
Namespace Brivitia.Dominios.Win
Public Class GestionMultas

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Dim _ultimaFila As Integer
    Dim _ultimoScroll As Integer

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' The base call comes first, so Load subscribers run before the lists are filled, and any
        ' exception afterwards is shown in a message instead of stopping the form from opening.
        MyBase.OnLoad(e)

        Try
            Dim Origenes As New Brivitia.Dominios.Reglas.MultasOrigenes()

            ' DisplayMember and ValueMember are set before DataSource so the first binding already
            ' uses them, and SelectedValue then yields IdOrigen, which Buscar converts to a
            ' string.
            cmbOrigenes.DisplayMember = "DescripcionOrigen"
            cmbOrigenes.ValueMember = "IdOrigen"
            cmbOrigenes.DataSource = Origenes.GetAll
            cmbActas.Items.Insert(0, "TODOS")
            cmbActas.Items.Insert(1, "SI")
            cmbActas.Items.Insert(2, "NO")
            cmbActas.SelectedIndex = 0

            ' agrego los totales del multas
            CargarColumnasASumar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Both date pickers follow the checkbox, and checking resets them to today, so the initial
    ''' range is a single day; Buscar decides by chbFecha.Checked, so values left after unchecking
    ''' are ignored.
    ''' </summary>
    Private Sub chbFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbFecha.CheckedChanged

        dtpFechaDesde.Enabled = chbFecha.Checked
        dtpFechaHasta.Enabled = chbFecha.Checked

        If chbFecha.Checked Then
            dtpFechaDesde.Value = Date.Now
            dtpFechaHasta.Value = Date.Now
        End If

        dtpFechaDesde.Focus()

    End Sub

    ''' <summary>
    ''' Unchecking sets the index to -1, leaving no SelectedValue. Checking picks the first origin
    ''' when the list has items, so the newly enabled filter starts with a value.
    ''' </summary>
    Private Sub chbOrigen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbOrigen.CheckedChanged

        Try

            cmbOrigenes.Enabled = chbOrigen.Checked

            If Not chbOrigen.Checked Then
                cmbOrigenes.SelectedIndex = -1
            ElseIf cmbOrigenes.Items.Count > 0 Then

                cmbOrigenes.SelectedIndex = 0

            End If

            cmbOrigenes.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Clearing on uncheck means a re-enabled filter starts empty, and btnConsultar refuses to
    ''' search until a value is typed; Buscar parses this text with Integer.Parse, so non-numeric
    ''' input raises an exception that the caller's Catch shows.
    ''' </summary>
    Private Sub chbRebeldia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbRebeldia.CheckedChanged

        Try

            txtRebeldia.Enabled = chbRebeldia.Checked

            If Not chbRebeldia.Checked Then
                txtRebeldia.Text = ""
            End If

            txtRebeldia.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the rebeldía filter; the text is also parsed as an Integer in Buscar.
    ''' </summary>
    Private Sub chbNroActa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbNroActa.CheckedChanged

        Try

            txtNroActa.Enabled = chbNroActa.Checked

            If Not chbNroActa.Checked Then
                txtNroActa.Text = ""
            End If

            txtNroActa.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Same pattern, but Buscar passes the dominio text unchanged rather than parsing it.
    ''' </summary>
    Private Sub chbDominio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDominio.CheckedChanged

        Try

            txtDominio.Enabled = chbDominio.Checked

            If Not chbDominio.Checked Then
                txtDominio.Text = ""
            End If

            txtDominio.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Same pattern; the infractor text reaches the query as typed.
    ''' </summary>
    Private Sub chbInfractor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbInfractor.CheckedChanged

        Try

            txtInfractor.Enabled = chbInfractor.Checked

            If Not chbInfractor.Checked Then
                txtInfractor.Text = ""
            End If

            txtInfractor.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub DominiosBuscar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' F5 calls the toolbar handler directly, so it gets the same reset and the same error
        ' message handling.
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs())
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try

            Refrescar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click

        Me.Close()

    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click

        Try

            ' Enabled stands in for the checkbox state because the CheckedChanged handlers keep
            ' the two in sync; the first enabled filter with empty text shows a warning and the
            ' search is skipped.
            If (txtDominio.Enabled = True And txtDominio.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Dominio, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            If (txtInfractor.Enabled = True And txtInfractor.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Infractor, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            If (txtNroActa.Enabled = True And txtNroActa.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Nro Acta, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            If (txtRebeldia.Enabled = True And txtRebeldia.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Rebeldia, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If


            ' The cursor is reset before the empty-result message so the dialog does not appear
            ' with a busy cursor, and Finally resets it again on every path, exceptions included.
            Me.Cursor = Cursors.WaitCursor
            Buscar()
            If ugDetalle.Rows.Count = 0 Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout

        ' Draws a 6-pixel raised separator in RGB 218,217,241 between the headers and special rows
        ' such as the fixed summary row added by CargarColumnasASumar.
        e.Layout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.Headers
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft

        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        ' OutlookGroupBy lets the user drag column headers into a group-by area over the single
        ' band.
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy

    End Sub

    Private Sub tsbGestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGestion.Click
        Try

            ' The full Multa is reloaded by the IdMulta of the active row; when no row is active,
            ' the access throws and the Catch shows the message.
            Dim multa As Brivitia.Dominios.Entidades.Multa = New Reglas.Multas().GetUno(Integer.Parse(ugDetalle.ActiveRow.Cells("IdMulta").Value.ToString()))
            Me.Cursor = Cursors.Default

            ' The detail form opens in Update state, and on OK PerformClick reruns the same
            ' validation and query with the current filters so the grid reflects the edit.
            Dim fgestion As New GestionMultasDetalle(multa) With {.StateForm = Brivitia.Win.StateForm.Update}
            fgestion.ShowDialog()

            If fgestion.DialogResult = Windows.Forms.DialogResult.OK Then
                btnConsultar.PerformClick()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ugDetalle_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles ugDetalle.DoubleClickCell
        Try

            Dim multa As Brivitia.Dominios.Entidades.Multa = New Reglas.Multas().GetUno(Integer.Parse(ugDetalle.ActiveRow.Cells("IdMulta").Value.ToString()))
            ' Unlike the toolbar path, a double-click sets Importa to False on the loaded Multa
            ' before the detail form opens.
            multa.Importa = False
            Me.Cursor = Cursors.Default

            Dim fgestion As New GestionMultasDetalle(multa) With {.StateForm = Brivitia.Win.StateForm.Update}
            fgestion.ShowDialog()

            If fgestion.DialogResult = Windows.Forms.DialogResult.OK Then
                btnConsultar.PerformClick()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbFechaPago_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbFechaPago.CheckedChanged

        Try

            ' Unlike chbFecha, the dates reset to today on uncheck rather than on check, so
            ' checking keeps the range that was last shown; Buscar reads them only while
            ' chbFechaPago is checked.
            dtpFechaPagoDesde.Enabled = chbFechaPago.Checked
            dtpFechaPagoHasta.Enabled = chbFechaPago.Checked

            If Not chbFechaPago.Checked Then
                dtpFechaPagoDesde.Value = Date.Now
                dtpFechaPagoHasta.Value = Date.Now
            End If

            dtpFechaPagoDesde.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#Region "Metodos Privados"

    Private Sub Refrescar()

        dtpFechaDesde.Value = DateTime.Now
        dtpFechaHasta.Value = DateTime.Now

        ' Unchecking triggers each CheckedChanged handler, which disables its input and clears its
        ' text or origin selection.
        chbFecha.Checked = False
        chbNroActa.Checked = False
        chbOrigen.Checked = False
        chbRebeldia.Checked = False
        chbDominio.Checked = False
        chbInfractor.Checked = False

        If Not ugDetalle.DataSource Is Nothing Then
            ' Emptying the bound DataTable instead of replacing DataSource keeps the grid's
            ' columns, layout and summary; the cast relies on Buscar having bound a DataTable.
            DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

    End Sub

    Private Sub Buscar()

        Dim fechaDesde As DateTime = DateTime.MinValue
        Dim fechaHasta As DateTime = DateTime.MinValue
        Dim fechaPagoDesde As DateTime = DateTime.MinValue
        Dim fechaPagoHasta As DateTime = DateTime.MinValue
        Dim rebeldia As Integer = 0
        Dim idOrigen As String = String.Empty
        Dim nroActa As Integer = 0
        Dim dominio As String = String.Empty
        Dim infractor As String = String.Empty

        If chbFecha.Checked Then
            fechaDesde = dtpFechaDesde.Value
            fechaHasta = dtpFechaHasta.Value
        End If

        If chbFechaPago.Checked Then
            fechaPagoDesde = dtpFechaPagoDesde.Value
            fechaPagoHasta = dtpFechaPagoHasta.Value
        End If

        If cmbOrigenes.Enabled Then
            idOrigen = cmbOrigenes.SelectedValue.ToString()
        End If

        ' AndAlso keeps Integer.Parse from seeing empty text, but non-numeric text still throws
        ' out of Buscar to btnConsultar's Catch.
        If txtNroActa.Enabled = True AndAlso txtNroActa.Text <> "" Then
            nroActa = Integer.Parse(txtNroActa.Text)
        End If

        If txtRebeldia.Enabled = True AndAlso txtRebeldia.Text <> "" Then
            rebeldia = Integer.Parse(txtRebeldia.Text)
        End If

        If txtDominio.Enabled Then
            dominio = txtDominio.Text
        End If

        If txtInfractor.Enabled Then
            infractor = txtInfractor.Text
        End If

        ' The argument order is not the order the variables are declared in: sale dates, origin,
        ' acta, rebeldía, dominio, infractor, acta choice, then payment dates.
        Dim dt As DataTable = New Reglas.Multas().ConsultarMultas(fechaDesde, fechaHasta, idOrigen, nroActa, rebeldia, dominio, infractor, cmbActas.Text, fechaPagoDesde, fechaPagoHasta)
        ugDetalle.DataSource = dt

        ' Counting after binding gives the grid's row count, for example "12 Registros".
        tslInfo.Text = ugDetalle.Rows.Count.ToString() + " Registros"

    End Sub

    Private Function ObtenerTotalDeuda() As Double
        Dim totalDeuda As Double = 0

        Return totalDeuda

    End Function

    Private Sub CargarColumnasASumar()
        ' Row filtering is switched on every time the method runs, while the summary below is
        ' added only once.
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        ' Set the SummaryDisplayArea to TopFixed to display the summary row at the top 

        If Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.TopFixed

            ' Add a SummarySettings object to the Summaries collection of the 
            ' band that sums the ImporteMulta column
            Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteMulta", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteMulta"))

            ' Set the DisplayFormat
            summary.DisplayFormat = "{0:N2}"
            summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Set the summary footer caption
            Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

#End Region


End Class
End Namespace
