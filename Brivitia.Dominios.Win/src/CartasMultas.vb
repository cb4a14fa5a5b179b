' Lets the user filter fines, tick rows in a grid and emit letters for them with a payable
' barcode. OnLoad fills the origin, sending and letter-type combos, resets the filters and adds an
' ImporteMulta sum footer. btnConsultar_Click checks that each enabled text filter has text and
' calls Buscar, which queries Multas.ConsultarMultasCartas and binds the result to ugDetalle with
' every Check cell False. EmitirCartas asks CartasFechas for dates and turns each checked row into
' a DominiosDS Multas row with a check-digited barcode, then records the batch with the Reglas
' CartasMultas.EnvioCartas, shows a report and re-runs Buscar.
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Dominios.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Reporting.WinForms
Imports BarcodeLib

Namespace Brivitia.Dominios.Win
Public Class CartasMultas

    Private _dt As DataTable

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Order matters: CargaComboCartas must fill cmbTipoCarta before CargarValoresIniciales selects
    ''' its index 0. That selection throws on an empty combo, and nothing here catches it.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        'Defino los combos
        Dim objMultasOrigenes As New MultasOrigenes
        ' DisplayMember and ValueMember are set before binding, so the list shows
        ' DescripcionOrigen and SelectedValue returns IdOrigen, which Buscar turns into the Origen
        ' string.
        Me.cmbOrigenes.DisplayMember = "DescripcionOrigen"
        Me.cmbOrigenes.ValueMember = "IdOrigen"
        Me.cmbOrigenes.DataSource = objMultasOrigenes.GetAll

        ' The three entries go in at fixed indexes. Buscar passes the selected text (TODAS, SI or
        ' NO) unchanged to ConsultarMultasCartas, so renaming an entry changes the query argument.
        Me.cmbEnvio.Items.Insert(0, "TODAS")
        Me.cmbEnvio.Items.Insert(1, "SI")
        Me.cmbEnvio.Items.Insert(2, "NO")

        Me.cmbEnvio.SelectedIndex = 0

        CargaComboCartas()
        CargarValoresIniciales()
        CargarColumnasASumar()
    End Sub

    ''' <summary>
    ''' A ticked but blank text filter stops here before Buscar runs. Any exception from Buscar,
    ''' such as Integer.Parse on a non-numeric Rebeldia or a Nothing SelectedValue from the origin
    ''' combo, is shown as a message.
    ''' </summary>
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Try

            If (Me.cmbTipoCarta.SelectedIndex = -1) Then
                MessageBox.Show("ATENCION: debe seleccionar un Tipo de Carta", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.cmbTipoCarta.Focus()
                Exit Sub
            End If

            If (Me.txtDominio.Enabled And Me.txtDominio.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Dominio, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If (Me.txtInfractor.Enabled And Me.txtInfractor.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Infractor, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If (Me.txtNroActa.Enabled And Me.txtNroActa.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Nro Acta, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If (Me.txtRebeldia.Enabled And Me.txtRebeldia.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Rebeldia, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            Me.Buscar()
            ' The cursor is reset before the message so the wait cursor isn't shown over the
            ' dialog. Finally resets it again on every path.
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

    Private Sub tsbSalir_Click(sender As Object, e As EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the check box state into every grid row's Check cell. EmitirCartas later emits only
    ''' rows whose Check parses as True.
    ''' </summary>
    Private Sub chbTodos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbTodos.CheckedChanged

        Me.Cursor = Cursors.WaitCursor

        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.ugDetalle.Rows
            row.Cells("Check").Value = chbTodos.Checked
        Next

        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' Clears filters and grid rows but leaves the loaded combos as they are. A failure, such as an
    ''' empty letter-type combo, is reported instead of thrown.
    ''' </summary>
    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 runs the same reset as the toolbar button by calling its handler directly.
    ''' </summary>
    Private Sub Cartas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(Me.tsbRefrescar, New System.EventArgs())
        End If

    End Sub

    ''' <summary>
    ''' EmitirCartas can throw inside its row loop, for example on a code that isn't 53 characters.
    ''' EnvioCartas runs only after that loop, so a thrown exception leaves the whole batch
    ''' unrecorded.
    ''' </summary>
    Private Sub tsbEmitirCartas_Click(sender As Object, e As EventArgs) Handles tsbEmitirCartas.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            EmitirCartas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Unticking keeps the picker values, but Buscar ignores them because it reads
    ''' chbFecha.Checked. Ticking resets both ends to today.
    ''' </summary>
    Private Sub chbFecha_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbFecha.CheckedChanged

        Me.dtpFechaDesde.Enabled = chbFecha.Checked
        Me.dtpFechaHasta.Enabled = chbFecha.Checked

        If chbFecha.Checked Then
            Me.dtpFechaDesde.Value = Date.Now()
            Me.dtpFechaHasta.Value = Date.Now()
        End If

        Me.dtpFechaDesde.Focus()

    End Sub

    ''' <summary>
    ''' Unticking sets SelectedIndex to -1 so no origin stays selected. Ticking selects the first
    ''' origin, so Buscar's SelectedValue.ToString() has a value whenever the list isn't empty.
    ''' </summary>
    Private Sub chbOrigen_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbOrigen.CheckedChanged
        Try
            cmbOrigenes.Enabled = chbOrigen.Checked
            If Not chbOrigen.Checked Then
                cmbOrigenes.SelectedIndex = -1
            Else
                If cmbOrigenes.Items.Count > 0 Then
                    cmbOrigenes.SelectedIndex = 0
                End If
            End If
            cmbOrigenes.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for all four text filters: the box is enabled with its check box and emptied
    ''' when unticked, so a disabled filter never carries old text into Buscar.
    ''' </summary>
    Private Sub chbRebeldia_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbRebeldia.CheckedChanged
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

    Private Sub chbNroActa_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbNroActa.CheckedChanged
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

    Private Sub chbDominio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbDominio.CheckedChanged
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

    Private Sub chbInfractor_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbInfractor.CheckedChanged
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

#Region "Funciones"

    ''' <summary>
    ''' Maps a DayOfWeek to its Spanish name without accents. A value outside the seven members
    ''' returns an empty string.
    ''' </summary>
    Private Function NombreDia(ByVal dia As DayOfWeek) As String

        Select Case dia
            Case DayOfWeek.Sunday
                Return "Domingo"
            Case DayOfWeek.Monday
                Return "Lunes"
            Case DayOfWeek.Tuesday
                Return "Martes"
            Case DayOfWeek.Wednesday
                Return "Miercoles"
            Case DayOfWeek.Thursday
                Return "Jueves"
            Case DayOfWeek.Friday
                Return "Viernes"
            Case DayOfWeek.Saturday
                Return "Sabado"
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Builds the query arguments from enabled filters only and uses neutral values for the rest:
    ''' DateTime's default (MinValue) for both dates, 0 for NroActa and Rebeldia, and empty strings
    ''' for Origen, Dominio and Infractor.
    ''' </summary>
    Private Sub Buscar()

        Dim dtpFechaD As DateTime = Nothing
        Dim dtpFechaH As DateTime = Nothing

        Dim NroActa, Rebeldia As Integer
        Dim Origen As String

        Dim IdMulta As Integer = 0
        Dim Dominio As String
        Dim Infractor As String

        Dominio = String.Empty
        Infractor = String.Empty
        NroActa = 0
        Rebeldia = 0
        Origen = String.Empty

        If Me.chbFecha.Checked Then
            dtpFechaD = Me.dtpFechaDesde.Value
            dtpFechaH = Me.dtpFechaHasta.Value
        End If

        If Me.cmbOrigenes.Enabled Then
            Origen = Me.cmbOrigenes.SelectedValue.ToString()
        End If

        If Me.txtNroActa.Enabled AndAlso Not (Me.txtNroActa.Text = "") Then
            ' A non-numeric value makes Integer.Parse throw. The exception is shown by
            ' btnConsultar_Click.
            NroActa = Integer.Parse(Me.txtNroActa.Text)
        End If

        If Me.txtRebeldia.Enabled AndAlso Not (Me.txtRebeldia.Text = "") Then
            Rebeldia = Integer.Parse(Me.txtRebeldia.Text)
        End If

        If txtDominio.Enabled Then
            Dominio = txtDominio.Text
        End If

        If txtInfractor.Enabled Then
            Infractor = txtInfractor.Text
        End If

        Dim _dt As DataTable = New Brivitia.Dominios.Reglas.Multas().ConsultarMultasCartas(dtpFechaD, dtpFechaH, Origen, NroActa, Rebeldia, Dominio, Infractor, cmbEnvio.Text)

        Me.ugDetalle.DataSource = _dt

        ' Shown as, for example, "12 Registros".
        Me.tslInfo.Text = Me.ugDetalle.Rows.Count().ToString() & " Registros"

        ' Every row starts unticked, so a new search never keeps selections from a previous
        ' result.
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.ugDetalle.Rows
            row.Cells("Check").Value = False
        Next

        ' Select-all is only usable when there are rows to tick.
        If (Me.ugDetalle.Rows.Count > 0) Then
            Me.chbTodos.Enabled = True
        Else
            Me.chbTodos.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Unticking a filter check box that was ticked fires its CheckedChanged handler, which
    ''' disables and clears the linked input. That is how this method resets the filters without
    ''' touching the inputs directly. Grid rows are cleared in place and the table stays bound.
    ''' </summary>
    Private Sub CargarValoresIniciales()

        ' Throws ArgumentOutOfRangeException when GetxTipo returned no letter types.
        Me.cmbTipoCarta.SelectedIndex = 0

        Me.dtpFechaDesde.Value = Date.Now()
        Me.dtpFechaHasta.Value = Date.Now()

        Me.chbFecha.Checked = False
        Me.chbNroActa.Checked = False
        Me.chbOrigen.Checked = False
        Me.chbRebeldia.Checked = False
        Me.chbDominio.Checked = False
        Me.chbInfractor.Checked = False

        If Not Me.ugDetalle.DataSource Is Nothing Then
            DirectCast(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        If Not Me.ugDetalle.DataSource Is Nothing Then
            DirectCast(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        If Not _dt Is Nothing Then
            _dt.Rows.Clear()
        End If

        Me.chbTodos.Enabled = False

    End Sub

    ''' <summary>
    ''' Turns on row filtering and adds a fixed bottom footer summing ImporteMulta with N2, which
    ''' uses the current culture's separators. For example, 1234.5 shows as 1,234.50 under an
    ''' English culture. The Summaries.Count check keeps a repeated call from adding a second sum.
    ''' </summary>
    Private Sub CargarColumnasASumar()

        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        If Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then

            Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed

            Dim columna As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteMulta")
            Dim FooterSUMA As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteMulta", Infragistics.Win.UltraWinGrid.SummaryType.Sum, columna)
            FooterSUMA.DisplayFormat = "{0:N2}"
            FooterSUMA.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"

        End If

    End Sub

    ''' <summary>
    ''' Binds the MULTAS letter types, and the Carta.Columnas enum names supply the column names.
    ''' Each item is therefore a DataRowView, from which EmitirCartas reads Id, IdCarta,
    ''' IdCartaProx, EnvioSIAPMails and Texto.
    ''' </summary>
    Public Sub CargaComboCartas()

        Dim objCartas As New Brivitia.Dominios.Reglas.Cartas

        Me.cmbTipoCarta.DataSource = objCartas.GetxTipo("MULTAS", "Nombre")
        Me.cmbTipoCarta.DisplayMember = Dominios.Entidades.Carta.Columnas.Nombre.ToString
        Me.cmbTipoCarta.ValueMember = Dominios.Entidades.Carta.Columnas.Id.ToString
    End Sub

    ''' <summary>
    ''' Only acts when CartasFechas returns DialogResult.Yes. Otherwise nothing is built, recorded
    ''' or shown.
    ''' </summary>
    Private Sub EmitirCartas()

        ' Commits any pending cell edit to the data source, so a Check box just clicked is seen by
        ' the loop.
        Me.ugDetalle.UpdateData()

        Dim MultasDT As New DominiosDS.MultasDataTable
        Dim MultasDR As DominiosDS.MultasRow
        Dim Ids As New List(Of Long)
        Dim sb As New Text.StringBuilder("")

        ' The letter's Id picks the report at the end and is passed to EnvioCartas. With no
        ' selection, the DataRowView cast yields Nothing and the .Row access throws.
        Dim carta As Integer = Integer.Parse(CType(Me.cmbTipoCarta.SelectedItem, System.Data.DataRowView).Row(Dominios.Entidades.Carta.Columnas.Id.ToString).ToString())
        Dim envioSiapMails As Boolean = Boolean.Parse(CType(Me.cmbTipoCarta.SelectedItem, System.Data.DataRowView).Row(Dominios.Entidades.Carta.Columnas.EnvioSIAPMails.ToString).ToString())
        Dim CartaPadre As Integer
        ' When the letter has a next letter (IdCartaProx not empty), CartaPadre takes the row's
        ' IdCarta and EnlazaProxCarta takes IdCartaProx. With no next letter they stay -1 and 0.
        If Not String.IsNullOrEmpty(CType(Me.cmbTipoCarta.SelectedItem, System.Data.DataRowView).Row(Dominios.Entidades.Carta.Columnas.IdCartaProx.ToString).ToString()) Then
            CartaPadre = Integer.Parse(CType(Me.cmbTipoCarta.SelectedItem, System.Data.DataRowView).Row(Dominios.Entidades.Carta.Columnas.IdCarta.ToString).ToString())
        Else
            CartaPadre = -1
        End If

        Dim EnlazaProxCarta As Integer = 0
        If Not String.IsNullOrEmpty(CType(Me.cmbTipoCarta.SelectedItem, System.Data.DataRowView).Row(Dominios.Entidades.Carta.Columnas.IdCartaProx.ToString).ToString()) Then
            EnlazaProxCarta = Integer.Parse(CType(Me.cmbTipoCarta.SelectedItem, System.Data.DataRowView).Row(Dominios.Entidades.Carta.Columnas.IdCartaProx.ToString).ToString())
        End If

        ' CartasFechas receives these three values and supplies the liquidation date, the two
        ' alert dates and the link check box that are read after the loop.
        Dim frm = New CartasFechas(carta, CartaPadre, EnlazaProxCarta)

        If frm.ShowDialog() = Windows.Forms.DialogResult.Yes Then

            Dim objCarta As New Brivitia.Dominios.Reglas.CartasMultas
            'Obtengo lista de datos a emitir
            For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.ugDetalle.Rows

                ' Only rows whose Check parses as True become letter rows. A Nothing value is
                ' skipped.
                If Not Row.Cells("Check").Value Is Nothing AndAlso Boolean.Parse(Row.Cells("Check").Value.ToString()) Then
                    'Agregar Row
                    MultasDR = MultasDT.NewMultasRow

                    MultasDR.Infractor = Row.Cells("Infractor").Value.ToString()
                    MultasDR.Rebeldia = Row.Cells("Rebeldia").Value.ToString()
                    MultasDR.Calle = Row.Cells("Calle").Value.ToString()
                    MultasDR.CalleNro = Row.Cells("CalleNro").Value.ToString()
                    MultasDR.Bis = Row.Cells("Bis").Value.ToString()
                    MultasDR.Piso = Row.Cells("Piso").Value.ToString()
                    MultasDR.Dpto = Row.Cells("Dpto").Value.ToString()
                    MultasDR.Torre = Row.Cells("Torre").Value.ToString()
                    MultasDR.Localidad = Row.Cells("Localidad").Value.ToString()
                    MultasDR.NumeroActa = Row.Cells("NumeroActa").Value.ToString()
                    MultasDR.IdOrigen = Row.Cells("IdOrigen").Value.ToString()
                    MultasDR.FechaEmision = DateTime.Parse(Row.Cells("FechaEmision").Value.ToString())

                    MultasDR.Dominio = Row.Cells("Dominio").Value.ToString()

                    MultasDR.CodArt1 = Row.Cells("CodArt1").Value.ToString()
                    MultasDR.Articulo1 = Row.Cells("Articulo1").Value.ToString()
                    MultasDR.CodArt2 = Row.Cells("CodArt2").Value.ToString()
                    MultasDR.Articulo2 = Row.Cells("Articulo2").Value.ToString()
                    MultasDR.CodArt3 = Row.Cells("CodArt3").Value.ToString()
                    MultasDR.Articulo3 = Row.Cells("Articulo3").Value.ToString()
                    MultasDR.CodArt4 = Row.Cells("CodArt4").Value.ToString()
                    MultasDR.Articulo4 = Row.Cells("Articulo4").Value.ToString()
                    MultasDR.CodArt5 = Row.Cells("CodArt5").Value.ToString()
                    MultasDR.Articulo5 = Row.Cells("Articulo5").Value.ToString()
                    MultasDR.CodArt6 = Row.Cells("CodArt6").Value.ToString()
                    MultasDR.Articulo6 = Row.Cells("Articulo6").Value.ToString()

                    Dim AcuerdoMultas As New AcuerdosMultas()

                    ' GetPromesaActiva returns -1 when the fine has no active agreement. Otherwise
                    ' the amount and due date come from the first pending installment row, which
                    ' must exist or Rows(0) throws. NumeroAcuerdoExterno is that row's external
                    ' number plus 9000.
                    Dim IdAcuerdoMultas As Long = AcuerdoMultas.GetPromesaActiva(CInt(Row.Cells("IdMulta").Value.ToString))
                    Dim tbAcuerdosDetalle As New DataTable
                    Dim NumeroAcuerdoExterno As Int64 = 0

                    If (IdAcuerdoMultas <> -1) Then
                        tbAcuerdosDetalle = New AcuerdosMultasDetalle().GetCuotasPendientes(IdAcuerdoMultas, CInt(Row.Cells("IdMulta").Value.ToString), 0)
                        MultasDR.ImporteMulta = tbAcuerdosDetalle.Rows(0).Item("Importe").ToString()
                        MultasDR.FechaHasta = DateTime.Parse(tbAcuerdosDetalle.Rows(0).Item("FechaCuota").ToString())
                        NumeroAcuerdoExterno = 9000 + Integer.Parse(tbAcuerdosDetalle.Rows(0).Item("NumeroAcuerdoExterno").ToString())
                    Else

                        ' Without an agreement the due date is dtpFechaVto when
                        ' chbfechaVencimiento is ticked, and otherwise the grid row's FechaHasta.
                        MultasDR.ImporteMulta = Row.Cells("ImporteMulta").Value.ToString()
                        If (Me.chbfechaVencimiento.Checked) Then
                            MultasDR.FechaHasta = Me.dtpFechaVto.Value
                        Else
                            MultasDR.FechaHasta = DateTime.Parse(Row.Cells("FechaHasta").Value.ToString())
                        End If
                    End If
                    ' Every letter in the batch gets the same Texto from the selected letter type.
                    MultasDR.Texto = CType(Me.cmbTipoCarta.SelectedItem, System.Data.DataRowView).Row(Dominios.Entidades.Carta.Columnas.Texto.ToString).ToString()
                    MultasDR.Observacion = Row.Cells("Observaciones").Value.ToString()
                    ' A value that isn't a date gets Nothing instead of making DateTime.Parse
                    ' throw.
                    If IsDate(Row.Cells("FechaRecepcion").Value.ToString()) Then
                        MultasDR.FechaRecepcion = DateTime.Parse(Row.Cells("FechaRecepcion").Value.ToString())
                    Else
                        MultasDR.FechaRecepcion = Nothing
                    End If

                    MultasDR.Fecha = Date.Now
                    MultasDR.EsConstancia = CBool(Row.Cells("EsConstancia").Value.ToString())

                    'Obtengo (según la localidad) el codigo postal electrónico
                    Dim objLocalidades As New Brivitia.Reglas.Localidades
                    Dim dtLocalidades As DataTable
                    ' The first locality whose name matches gives its IdLocalidad as CP. No match
                    ' leaves CP empty instead of failing.
                    dtLocalidades = objLocalidades.GetPorNombre(MultasDR.Localidad.ToString())

                    If dtLocalidades.Rows.Count <> 0 Then
                        MultasDR.CP = dtLocalidades.Rows(0)("IdLocalidad").ToString()
                    Else
                        MultasDR.CP = ""
                    End If

                    ' Converted to a year digit plus a day-of-year code, which the barcode string
                    ' below uses twice.
                    Dim JulianoFechaHasta As String = DevolverDiaJuliano(DateTime.Parse(MultasDR.FechaHasta.ToString()))

                    Dim FechaVencCB As String = String.Empty

                    If (IdAcuerdoMultas <> -1) Then
                        ' Widths are 17 + 7 + 5 + 4 + 8 + 4 + 8 = 53. The amount is written with six
                        ' whole digits and two decimals before its "." is removed, so 1500 becomes
                        ' "001500.00" and then "00150000". An amount of a million or more breaks
                        ' the 53-character length. CStr(NumeroAcuerdoExterno) plus "1" is 5
                        ' characters only while the external agreement number is below 1000.
                        FechaVencCB = "00004811000000011" + MultasDR.Rebeldia.PadLeft(7, "0"c) + CStr(NumeroAcuerdoExterno) + "1" + JulianoFechaHasta.PadLeft(4, "0"c) + Decimal.Parse(MultasDR.ImporteMulta).ToString("000000.00", Globalization.CultureInfo.InvariantCulture).Replace(".", "") + JulianoFechaHasta.PadLeft(4, "0"c) + Decimal.Parse(MultasDR.ImporteMulta).ToString("000000.00", Globalization.CultureInfo.InvariantCulture).Replace(".", "")
                    Else
                        ' Without an agreement, the fixed 90001 takes the place of the agreement
                        ' number plus "1", keeping the same 53-character layout.
                        FechaVencCB = "00004811000000011" + MultasDR.Rebeldia.PadLeft(7, "0"c) + "90001" + JulianoFechaHasta.PadLeft(4, "0"c) + Decimal.Parse(MultasDR.ImporteMulta).ToString("000000.00", Globalization.CultureInfo.InvariantCulture).Replace(".", "") + JulianoFechaHasta.PadLeft(4, "0"c) + Decimal.Parse(MultasDR.ImporteMulta).ToString("000000.00", Globalization.CultureInfo.InvariantCulture).Replace(".", "")
                    End If

                    ' The check digit (0 to 9) is appended to give a 54-digit code. Interleaved 2
                    ' of 5 encodes digits in pairs, so this even length fits that symbology.
                    Dim DV As Long = GetDVCodigoBarrasParaSIAP(FechaVencCB)
                    MultasDR.CodigoBarra = FechaVencCB & DV

                    ' The code is drawn as a 1000 by 130 pixel Interleaved 2 of 5 image with no
                    ' text label. The PNG bytes are stored in the row's CB column.
                    Dim b As New Barcode
                    b.Alignment = BarcodeLib.AlignmentPositions.CENTER
                    Dim twoD As BarcodeLib.TYPE = BarcodeLib.TYPE.Interleaved2of5

                    b.IncludeLabel = False
                    b.Encode(twoD, MultasDR.CodigoBarra, Color.Black, Color.White, 1000, 130)
                    Dim bytes As Byte() = b.GetImageData(BarcodeLib.SaveTypes.PNG)

                    MultasDR.CB = bytes

                    MultasDT.AddMultasRow(MultasDR)
                    ' Ids stays in step with MultasDT: each added row appends its IdMulta, and
                    ' EnvioCartas gets exactly these ids.
                    Ids.Add(Long.Parse(Row.Cells("IdMulta").Value.ToString))
                End If
            Next

            ' When nothing was ticked, nothing is recorded or shown.
            If MultasDT.Rows.Count > 0 Then

                ' si no se tildó enlazar la próxima carta no se envía la carta siguiente
                If (Not frm.chbEnlazaProxCarta.Checked) Then
                    EnlazaProxCarta = 0
                End If

                ' Records the batch for the current user before the report opens, so closing the
                ' report without printing does not undo it. The three dates come from the
                ' CartasFechas dialog.
                objCarta.EnvioCartas(Ids, carta, Brivitia.Entidades.Usuario.Actual.Nombre, EnlazaProxCarta, frm.dtpFechaLiquidacion.Value, frm.dtpFechaAlertaProxCarta.Value, frm.dtpFechaAlertaLlamado.Value)
                Dim vi As VisorReportes
                ' The letter Id picks the embedded report: 21, 22 and 23 each have their own rdlc,
                ' and any other Id uses Rebeldia.rdlc. All of them bind MultasDT under the
                ' DominiosDS_Multas data source name.
                Select Case carta
                    Case 21
                        vi = New VisorReportes("Brivitia.Dominios.Win.Carta1.rdlc", "DominiosDS_Multas", MultasDT)
                    Case 22
                        vi = New VisorReportes("Brivitia.Dominios.Win.Carta1Constancia.rdlc", "DominiosDS_Multas", MultasDT)
                    Case 23
                        vi = New VisorReportes("Brivitia.Dominios.Win.CartaMultaLiqParcial.rdlc", "DominiosDS_Multas", MultasDT)
                    Case Else
                        vi = New VisorReportes("Brivitia.Dominios.Win.Rebeldia.rdlc", "DominiosDS_Multas", MultasDT)
                End Select
                vi.DisplayModeInicial = DisplayMode.PrintLayout
                vi.Text = Me.cmbTipoCarta.Text
                vi.ShowDialog()
                vi.Dispose()
                ' Re-runs the query with the current filters, which also resets every Check cell
                ' to False.
                Buscar()
            End If

        End If
        frm.Dispose()

    End Sub
    ''' <summary>
    ''' Sums ImporteAproximado over payments not marked DarDeBaja. When MiraAnoEnCurso is False, it
    ''' also skips payments whose Periodo starts with the current four-digit year; that Substring(0,
    ''' 4) throws for a shorter Periodo. An empty list returns 0.
    ''' </summary>
    Public Function TotalAdeudado(ByVal pagos As List(Of Pago), ByVal MiraAnoEnCurso As Boolean) As Decimal

        TotalAdeudado = 0

        For Each p As Pago In pagos
            If Not p.DarDeBaja Then
                If Not MiraAnoEnCurso AndAlso p.Periodo.Substring(0, 4) = Now.ToString("yyyy") Then
                    Continue For
                End If
                TotalAdeudado += p.ImporteAproximado
            End If
        Next

    End Function
    ''' <summary>
    ''' Computes the check digit of a 53-character string. Each character from index 1 on is
    ''' multiplied by the weight at the same index of pondera; the sum is halved and truncated, and
    ''' its last digit is returned. For a weighted sum of 347: halving gives 173.5, truncation gives
    ''' 173, and the result is 3. A non-digit character makes Decimal.Parse throw.
    ''' </summary>
    Public Function GetDVCodigoBarrasParaSIAP(ByVal numero As String) As Long

        If numero.Length <> 53 Then
            Throw New Exception("El parametro numero no tiene 53 caracteres.")
        End If

        Dim verifica As Long = 0
        Dim pondera As String = "13579357935793579357935793579357935793579357935793579"
        Dim suma As Decimal = 0


        ' Starts at 1, so the character at index 0 never counts and pondera's first digit is never
        ' used.
        For i As Integer = 1 To numero.Length - 1
            suma += Decimal.Parse(CStr(numero(i))) * Decimal.Parse(CStr(pondera(i)))
        Next

        suma = suma / 2
        Dim integerPart As String = System.Math.Truncate(suma).ToString()

        Math.DivRem(Long.Parse(integerPart), 10L, verifica)

        Return verifica
    End Function
    ''' <summary>
    ''' Returns the year's last digit followed by the three-digit day of the year, counting the
    ''' first day of the year as 001. For example, the 40th day of a year ending in 7 gives 7040.
    ''' </summary>
    Public Function DevolverDiaJuliano(ByVal dtFecha As Date) As String

        Dim dtInicio As Date
        Dim dtFin As Date
        Dim N As Integer

        dtInicio = DateSerial(Year(dtFecha), 1, 1)
        dtFin = dtFecha

        N = CInt(DateDiff(DateInterval.Day, dtInicio, dtFin, vbSunday, vbFirstJan1)) + 1
        ' "0101" plus a four-digit year is eight characters, so Substring(7, 1) is the year's last
        ' digit.
        Return ("0101" & Year(dtFecha)).Substring(7, 1) & Format(N, "000")

    End Function

#End Region

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Ticking sets the override due date to today. EmitirCartas uses it only for fines without an
    ''' active agreement.
    ''' </summary>
    Private Sub chbfechaVencimiento_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbfechaVencimiento.CheckedChanged
        Me.dtpFechaVto.Enabled = chbfechaVencimiento.Checked

        If chbfechaVencimiento.Checked Then

            Me.dtpFechaVto.Value = Date.Now()

        End If

        Me.dtpFechaVto.Focus()
    End Sub
End Class
End Namespace
