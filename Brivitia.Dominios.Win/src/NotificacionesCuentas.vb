' Windows form for one account (_dato) that issues, reprints and cancels collection letters, and
' picks the letter list, the data table and the report from the account's tax type. Every decision
' runs the same chain: tax type 2 first, then 3, then the EsGenerico flag, then the CartaGenerica
' flag. CargarDatosIniciales binds the matching letter list, the toolbar handlers call the
' matching Emitir or Reimprimir method, and VerificarDatos enables the buttons from the letter
' dates cached on the account. Each emit or reprint path first shows the CartasFechas dialog and
' stops unless it returns Yes. It then builds a one-row typed table, records either the send or a
' reprint note through the rules layer, and opens the table in VisorReportes.
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Microsoft.Reporting.WinForms


Namespace Brivitia.Dominios.Win
''' <summary>
''' The form keeps no letter state of its own. Rules objects are created per call, and each
''' letter-specific setting (ID, texts, signature, day intervals) is read again from the DataRowView
''' selected in cmbTipoCarta. Changing that selection therefore changes what every later button
''' does.
''' </summary>
Public Class NotificacionesCuentas
    ''' <summary>
    ''' The account being handled. Its Deudas, DeudasGenericas, Gestiones and Alertas lists are
    ''' cached on the object and only change when ReCargarDatos replaces them. VerificarDatos reads
    ''' only the first entry of the debt list, so the account needs at least one debt record of the
    ''' kind its tax type uses.
    ''' </summary>
    Private _dato As Cuenta
    Private _publicos As Publicos

    ''' <summary>
    ''' Only stores the account and runs designer setup. No query happens here; OnLoad does the
    ''' loading inside a Try, so rules-layer failures show up as a message box instead of failing
    ''' construction.
    ''' </summary>
    Public Sub New(ByVal dato As Cuenta)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _dato = dato

    End Sub

#Region "Eventos Formulario"

    ''' <summary>
    ''' MyBase.OnLoad runs first so Load subscribers see a fully built form. CargarDatosIniciales
    ''' must come before VerificarDatos, because VerificarDatos reads cmbTipoCarta.SelectedValue,
    ''' which exists only after the list is bound. Any exception stops the sequence at that point
    ''' and is shown as an information box, leaving the form open with whatever was already filled.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos()

            CargarDatosIniciales()
            VerificarDatos()

            ' The installment group appears only for tax type 2. That is the only type whose
            ' letter paths (EmitirCarta and ReimprimirCarta) read cmbCuotas.
            If _dato.IdTipoImpuesto = 2 Then
                grpAcuerdo.Visible = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Types 2 and 3 are tested before the flags, so a type with one of those IDs never reaches the
    ''' generic paths even if EsGenerico or CartaGenerica is set. When no branch matches, nothing is
    ''' printed, but the reload and button refresh below still run. A cancelled CartasFechas dialog
    ''' also returns normally, so the refresh happens then too.
    ''' </summary>
    Private Sub tsbEmitirCarta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEmitirCarta.Click
        Try
            ' The tax type is looked up again on each click. Only its EsGenerico and CartaGenerica
            ' flags matter here, because the numeric IDs 2 and 3 are tested directly.
            Dim TI As TipoImpuesto = New TiposImpuestos().GetUno(_dato.IdTipoImpuesto)

            If _dato.IdTipoImpuesto = 2 Then
                EmitirCarta()
            ElseIf _dato.IdTipoImpuesto = 3 Then
                EmitirCartasTasa()
            ElseIf TI.EsGenerico Then
                EmitirCartasGenerica()
            ElseIf TI.CartaGenerica Then
                ' Passing False makes EmitirCartaGenerica record the letter as sent. The reprint
                ' handler passes True to get the same layout with a reprint note instead.
                EmitirCartaGenerica(False)
            End If

            ' VerificarDatos reads the dates cached in _dato, so they are refreshed first
            ' through ReCargarDatos.
            ReCargarDatos()
            VerificarDatos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same dispatch order as the emit handler, but calls no reload or button refresh
    ''' afterwards. The button states therefore stay as they were after a reprint.
    ''' </summary>
    Private Sub tsbReimprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbReimprimir.Click
        Try
            Dim TI As TipoImpuesto = New TiposImpuestos().GetUno(_dato.IdTipoImpuesto)

            If _dato.IdTipoImpuesto = 2 Then
                ReimprimirCarta()
            ElseIf _dato.IdTipoImpuesto = 3 Then
                ReimprimirCartaTasa()
            ElseIf TI.EsGenerico Then
                ReimprimirCartaGenerica()
            ElseIf TI.CartaGenerica Then
                EmitirCartaGenerica(True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' CancelarCarta reloads the account itself, so the VerificarDatos call here already sees the
    ''' cleared letter date and switches the buttons back.
    ''' </summary>
    Private Sub tsbCancelarCarta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCancelarCarta.Click
        Try
            CancelarCarta()
            VerificarDatos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Each letter ID has its own rule in VerificarDatos, so the buttons are recomputed whenever
    ''' another letter is chosen. A failure (for example, no debt entry on the account) is shown
    ''' without closing the form.
    ''' </summary>
    Private Sub cmbTipoCarta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoCarta.SelectedIndexChanged
        Try
            VerificarDatos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Metodos privados"

    ''' <summary>
    ''' Fills the letter combo from a source that depends on the tax type, binds the installment
    ''' combo from the account's active promise, and copies header values into the read-only text
    ''' boxes. If the tax type matches none of the four branches, the letter combo gets no data
    ''' source and the later letter methods have no selection to read.
    ''' </summary>
    Private Sub CargarDatosIniciales()
        Dim rCartas As New Reglas.Cartas()
        Dim rCartasTiposImpuestosMunicipios As New CartasTiposImpuestosMunicipios()
        Dim TI As TipoImpuesto = New TiposImpuestos().GetUno(_dato.IdTipoImpuesto)

        If _dato.IdTipoImpuesto = 2 Then
            ' Types 2 and 3 use fixed letter groups read through Reglas.Cartas.GetxTipo. The
            ' second argument is "Codigo" for these two types and "Nombre" for the generic group.
            cmbTipoCarta.DataSource = rCartas.GetxTipo("CEMENTERIO", "Codigo")
        ElseIf _dato.IdTipoImpuesto = 3 Then
            cmbTipoCarta.DataSource = rCartas.GetxTipo("TASA", "Codigo")
        ElseIf TI.EsGenerico Then
            cmbTipoCarta.DataSource = rCartas.GetxTipo("GENERICA", "Nombre")
        ElseIf TI.CartaGenerica Then
            ' Letters here come from the per-municipality configuration, filtered by the account's
            ' municipality and the tax type's ID. VerificarDatos expects letter IDs "1" to "5" for
            ' this branch.
            cmbTipoCarta.DataSource = rCartasTiposImpuestosMunicipios.GetxTipo(_dato.IdMunicipio, TI.IdTipoImpuesto, "Nombre")
        End If

        ' With IdCarta as ValueMember, SelectedValue is the letter ID. VerificarDatos compares it
        ' as text against literals such as "50", "100" or "700", so these member names must match
        ' the column names of every source bound above.
        cmbTipoCarta.DisplayMember = Carta.Columnas.Nombre.ToString()
        cmbTipoCarta.ValueMember = Carta.Columnas.IdCarta.ToString()

        ' The active promise ID is looked up once here and again in EmitirCarta and
        ' ReimprimirCarta; those methods treat -1 as "no active promise". The installment list is
        ' bound with whatever ID comes back.
        Dim idPromesa As Long = (New Reglas.Acuerdos).GetPromesaActiva(_dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio)
        cmbCuotas.DataSource = New AcuerdosDetalles().GetCuotas(idPromesa, _dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio)
        ' NumeroCuota is used for both display and value, so SelectedValue and Text both give the
        ' installment number. EmitirCarta uses SelectedValue for the pending-installment query and
        ' Text for the nominal installment it records.
        cmbCuotas.DisplayMember = AcuerdoDetalle.Columnas.NumeroCuota.ToString()
        cmbCuotas.ValueMember = AcuerdoDetalle.Columnas.NumeroCuota.ToString()

        ' The header shows Titular2 as holder and the account number in txtPatente. The box named
        ' txtMunicipio receives TipoSepultura and txtUbicacion receives Calle, so the values do
        ' not follow the control names.
        txtTitular.Text = _dato.Titular2
        txtPatente.Text = _dato.Cuenta.ToString()
        txtMunicipio.Text = _dato.TipoSepultura
        txtUbicacion.Text = _dato.Calle

    End Sub


    ''' <summary>
    ''' Returns Spanish weekday names without accents, fixed regardless of the thread culture. The
    ''' letter date strings pair this name with a month name that does follow the culture. Case Else
    ''' is reached only by values outside the DayOfWeek enum and then yields an empty name.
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
    ''' Check digit for the 53-character payment string. Each character is multiplied by the weight
    ''' at the same position in multiplicadores. The sum is halved and truncated, and its last digit is returned,
    ''' so the result is always 0 to 9. Any length other than 53 raises, and any non-digit character
    ''' makes Decimal.Parse raise FormatException.
    ''' </summary>
    Public Function GetDVCodigoBarrasParaSIAP(ByVal numero As String) As Long
        ' The length check runs before any parsing, so a string of the wrong length fails with
        ' this message and no parse error.
        If numero.Length <> 53 Then Throw New Exception("El parametro numero no tiene 53 caracteres.")

        'MOD 10

        Dim DV As Long = 0


        ' Weights are matched to numero by index, so both strings must stay the same length of 53
        ' characters.
        Dim multiplicadores As String = "13579357935793579357935793579357935793579357935793579"
        Dim resultado As Decimal
        ' The loop starts at index 1, so the first character of numero and the first weight never
        ' enter the sum; index 52 is the last one included. The callers' strings begin with the
        ' fixed prefix "0000…", so index 0 there is always '0'.
        For i As Integer = 1 To numero.Length - 1
            resultado += Decimal.Parse(numero.Chars(i)) * Decimal.Parse(multiplicadores.Chars(i))
        Next

        ' Worked example: a weighted sum of 537 halves to 268.5, truncates to 268, and DivRem by
        ' 10 leaves 8 in DV, which is returned. An even sum such as 536 gives 268 directly and the
        ' same digit 8.
        resultado = resultado / 2
        Dim res As Long
        Dim resto As Long

        res = Long.Parse(Math.Truncate(resultado).ToString)

        ' Math.DivRem writes the remainder into DV through its ByRef argument; the quotient in
        ' resto is not used.
        resto = Math.DivRem(res, 10, DV)

        Return DV
    End Function

    ''' <summary>
    ''' Builds a four-character date code: the last digit of the year followed by the day of the
    ''' year padded to three digits. For example, the 36th day of a year ending in 4 gives "4036",
    ''' and the last day of a leap year ending in 0 gives "0366". The code is placed twice in the
    ''' 53-digit payment string.
    ''' </summary>
    Public Function DevolverDiaJuliano(ByVal dtFecha As DateTime) As String
        ' Day counting starts from January 1 of the same year, so the code restarts at 001 each
        ' year.
        Dim Fecha0 As DateTime = DateSerial(Year(dtFecha), 1, 1)
        Dim Fecha1 As DateTime = dtFecha

        ' DateDiff counts whole-day boundaries between the two dates, and adding 1 makes January 1
        ' day 1 instead of day 0. A time of day on dtFecha does not change the count.
        Dim lDias As Integer = DateDiff(DateInterval.Day, Fecha0, Fecha1) + 1

        ' "0101" plus a four-digit year is eight characters, so Substring(7, 1) takes the last
        ' digit of the year. A year with fewer than four digits makes the string too short and
        ' Substring throws.
        Return ("0101" & Year(dtFecha)).Substring(7, 1) & Format(lDias, "000")

    End Function

    ''' <summary>
    ''' Generic-tax letter: builds one row of the Cartas table with a recipient block and a
    ''' reference block, records the send through Reglas.Cartas.EnvioCartasTasa (nominal installment
    ''' 0, not a payment promise), and shows CartasGenericas.rdlc. Nothing happens unless the
    ''' CartasFechas dialog returns Yes.
    ''' </summary>
    Private Sub EmitirCartasGenerica()

        Dim ds As New DominiosDS.CartasDataTable()
        Dim r As DominiosDS.CartasRow
        Dim cuentas As New List(Of Long)()
        Dim sdestinatario As New Text.StringBuilder("")
        ' All letter settings come from the selected DataRowView. With no selection the CType
        ' gives Nothing and the row access throws, which the calling handler reports.
        ' Integer.Parse and Boolean.Parse also throw when a column is DBNull, because ToString
        ' then gives an empty string.
        Dim idCarta As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdCarta.ToString()).ToString)
        Dim esTasa As Boolean = Boolean.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EsTasa.ToString()).ToString)
        Dim estadoCuentaACambiar As Integer

        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            estadoCuentaACambiar = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdEstadoCambiar.ToString()).ToString)
        Else
            estadoCuentaACambiar = -1
        End If

        Dim diasParaSiguienteCarta As Integer = 0
        ' An empty interval column leaves the interval at 0 days. Otherwise the configured number
        ' of days is passed to the dialog and later to the send record.
        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            diasParaSiguienteCarta = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString)
        End If

        ' The dialog receives the letter ID, the target state and the interval. Its date pickers
        ' and its chaining checkbox supply the values recorded below, so they are read only after
        ' it closes with Yes.
        Dim _carta As New CartasFechas(idCarta, estadoCuentaACambiar, diasParaSiguienteCarta)
        If (_carta.ShowDialog() = Windows.Forms.DialogResult.Yes) Then

            Dim rCartas As New Reglas.Cartas()
            r = ds.NewCartasRow()


            ' The builder is reused for two blocks and cleared before each one. The recipient
            ' block has name, mailing street, mailing locality and postcode, each ending in a line
            ' break from AppendLine.
            sdestinatario.Length = 0
            sdestinatario.AppendLine(_dato.Nombre)
            sdestinatario.AppendLine(_dato.Calle2())
            sdestinatario.AppendLine(_dato.Localidad2)

            ' Postcodes longer than four characters keep only their first four; for example, 16000
            ' prints as 1600. Shorter values print unchanged.
            If _dato.CP2.ToString.Length > 4 Then
                sdestinatario.AppendLine(_dato.CP2.ToString.Substring(0, 4))
            Else
                sdestinatario.AppendLine(_dato.CP2.ToString)
            End If
            r.Destinatario = sdestinatario.ToString

            ' The reference block holds the account number and the property street (Calle), which
            ' differs from the mailing street (Calle2) used above.
            sdestinatario.Length = 0
            sdestinatario.AppendLine(_dato.Cuenta.ToString)
            sdestinatario.AppendLine(_dato.Calle.ToString)
            r.Referencia = sdestinatario.ToString


            r.Texto = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString()).ToString
            ' Only letter IDs 1 and 4 print the account number as the highlighted text; every
            ' other letter leaves it empty.
            If idCarta = 1 Or idCarta = 4 Then
                r.Resaltado = _dato.Cuenta.ToString
            ElseIf idCarta = 2 Then
                r.Resaltado = String.Empty
            Else
                r.Resaltado = String.Empty
            End If
            r.Texto2 = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto2.ToString()).ToString
            r.Firma = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString()).ToString
            ' \d escapes the d so that "de" is printed literally. The result reads "<weekday>, dd
            ' de <month> de yyyy", with the weekday from NombreDia and the month name from the
            ' current culture.
            r.Fecha = String.Format("{0}, {1}", NombreDia(DateTime.Now.DayOfWeek), DateTime.Now.ToString("dd \de MMMMMMM \de yyyy"))
            r.Localidad = String.Format("Expediente de {0}", _dato.NombreLocalidad.ToString())
            ds.AddCartasRow(r)
            cuentas.Add(_dato.Cuenta)

            If ds.Rows.Count > 0 Then
                ' With chaining unticked in the dialog, 0 days are recorded instead of the
                ' letter's configured interval. The dialog's three dates are recorded either way.
                If Not _carta.chbEnlazaProxCarta.Checked Then
                    diasParaSiguienteCarta = 0
                End If

                ' Records the send for a one-item account list together with the current user's
                ' name, the interval, the dialog's liquidation date, next-letter alert date and
                ' call alert date, a nominal installment of 0, and False for payment promise.
                rCartas.EnvioCartasTasa(cuentas, _dato.IdTipoImpuesto, _dato.IdMunicipio, idCarta, Brivitia.Entidades.Usuario.Actual.Nombre, diasParaSiguienteCarta, _carta.dtpFechaLiquidacion.Value, _carta.dtpFechaAlertaProxCarta.Value, _carta.dtpFechaAlertaLlamado.Value, 0, False)


                ' The viewer gets the embedded report name, the report dataset name and the filled
                ' table. The window title is the letter name shown in the combo.
                Dim visor As New VisorReportes("Brivitia.Dominios.Win.CartasGenericas.rdlc", "DominiosDS_Cartas", ds)
                visor.Text = cmbTipoCarta.Text
                visor.ShowDialog()

            End If
        End If


    End Sub

    ''' <summary>
    ''' Tax type 3 letter: the same dialog, interval and recording steps as the generic letter, but
    ''' it fills a Tasa row that keeps the mailing address and the property address in separate
    ''' columns, and it shows CartasTasa.rdlc opened in print layout.
    ''' </summary>
    Private Sub EmitirCartasTasa()

        Dim _Ds As New DominiosDS.TasaDataTable
        Dim _r As DominiosDS.TasaRow
        Dim _cuentas As New List(Of Long)()
        Dim _sdestinatario As New Text.StringBuilder("")
        Dim idCarta As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdCarta.ToString()).ToString)
        Dim esTasa As Boolean = Boolean.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EsTasa.ToString()).ToString)
        Dim estadoCuentaACambiar As Integer

        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            estadoCuentaACambiar = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdEstadoCambiar.ToString()).ToString)
        Else
            estadoCuentaACambiar = -1
        End If

        Dim diasParaSiguienteCarta As Integer = 0
        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            diasParaSiguienteCarta = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString)
        End If

        Dim _carta As New CartasFechas(idCarta, estadoCuentaACambiar, diasParaSiguienteCarta)
        If (_carta.ShowDialog() = Windows.Forms.DialogResult.Yes) Then

            Dim rCartas As New Reglas.Cartas()

            _r = _Ds.NewTasaRow()
            ' The mailing fields come from the "2" properties (Calle2, Localidad2, CP2). The
            ' property fields come from Calle, CP and NombreLocalidad. Both postcodes are cut to
            ' four characters by the same rule.
            _r.Cuenta = _dato.Cuenta.ToString()
            _r.Titular = _dato.Nombre
            _r.DominicilioEnvio = _dato.Calle2
            _r.LocalidadEnvio = _dato.Localidad2
            If _dato.CP2.ToString.Length > 4 Then
                _r.CP2 = _dato.CP2.ToString.Substring(0, 4)
            Else
                _r.CP2 = _dato.CP2.ToString
            End If

            _r.NomCatastral = _dato.NomCatastral
            _r.Domicilio = _dato.Calle
            If _dato.CP.ToString.Length > 4 Then
                _r.CP = _dato.CP.ToString.Substring(0, 4)
            Else
                _r.CP = _dato.CP.ToString
            End If
            _r.Localidad = _dato.NombreLocalidad.ToString

            _r.Texto = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString()).ToString
            ' The highlight rule matches the generic letter: letter IDs 1 and 4 show the account
            ' number, every other letter shows nothing.
            If idCarta = 1 Or idCarta = 4 Then
                _r.Resaltado = _dato.Cuenta.ToString
            ElseIf idCarta = 2 Then
                Dim r As New Reglas.Datos()
                Dim pagos As New Reglas.Pagos()

                _r.Resaltado = String.Empty
            Else
                _r.Resaltado = String.Empty
            End If
            _r.Texto2 = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto2.ToString()).ToString
            _r.Firma = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString()).ToString
            _r.Fecha = String.Format("{0}, {1}", NombreDia(DateTime.Now.DayOfWeek), DateTime.Now.ToString("dd \de MMMMMMM \de yyyy"))
            _Ds.AddTasaRow(_r)
            ' The account number is turned into text and parsed back into the Long list that
            ' EnvioCartasTasa takes.
            _cuentas.Add(Long.Parse(_dato.Cuenta.ToString))

            If _Ds.Rows.Count > 0 Then
                If Not _carta.chbEnlazaProxCarta.Checked Then
                    diasParaSiguienteCarta = 0
                End If

                rCartas.EnvioCartasTasa(_cuentas, _dato.IdTipoImpuesto, _dato.IdMunicipio, idCarta, Brivitia.Entidades.Usuario.Actual.Nombre, diasParaSiguienteCarta, _carta.dtpFechaLiquidacion.Value, _carta.dtpFechaAlertaProxCarta.Value, _carta.dtpFechaAlertaLlamado.Value, 0, False)


                Dim visor As New VisorReportes("Brivitia.Dominios.Win.CartasTasa.rdlc", "DominiosDS_Tasa", _Ds)
                ' Print layout and percent zoom are set before ShowDialog so the report opens in
                ' page view instead of the normal view.
                visor.DisplayModeInicial = Microsoft.Reporting.WinForms.DisplayMode.PrintLayout
                visor.rvReporte.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                visor.Text = cmbTipoCarta.Text
                visor.ShowDialog()

            End If
        End If


    End Sub

    ''' <summary>
    ''' Letter whose wording, labels, logos and footer come from the per-municipality configuration
    ''' for the selected letter, municipality and tax type. With Reimprime False the send is
    ''' recorded through CartasTiposImpuestosMunicipios.EnvioCartasTasa. With True only a reprint
    ''' note is written. The report then gets the configured texts as parameters.
    ''' </summary>
    Private Sub EmitirCartaGenerica(ByVal Reimprime As Boolean)

        Dim _Ds As New DominiosDS.TasaDataTable
        Dim _r As DominiosDS.TasaRow
        Dim _cuentas As New List(Of Long)()
        Dim _sdestinatario As New Text.StringBuilder("")
        ' The tax type and the municipality are fetched by IDs converted to Integer through their
        ' text form. Their IdTipoImpuesto and IdMunicipio then key the configuration lookup below.
        Dim ti As TipoImpuesto = New TiposImpuestos().GetUno(Integer.Parse(_dato.IdTipoImpuesto.ToString()))
        Dim Municip As Municipio = New Municipios().GetUno(Integer.Parse(_dato.IdMunicipio.ToString()))
        Dim idCarta As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdCarta.ToString()).ToString)
        Dim esTasa As Boolean = Boolean.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EsTasa.ToString()).ToString)
        Dim estadoCuentaACambiar As Integer

        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            estadoCuentaACambiar = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdEstadoCambiar.ToString()).ToString)
        Else
            estadoCuentaACambiar = -1
        End If

        Dim diasParaSiguienteCarta As Integer = 0
        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            diasParaSiguienteCarta = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString)
        End If

        Dim _carta As New CartasFechas(idCarta, estadoCuentaACambiar, diasParaSiguienteCarta)
        If (_carta.ShowDialog() = Windows.Forms.DialogResult.Yes) Then

            Dim rCartas As New Reglas.Cartas()
            _r = _Ds.NewTasaRow()
            Dim rCartasTasa As New CartasTiposImpuestosMunicipios()
            Dim rCarta As New CartaTipoImpuestoMunicipio()
            ' The configuration row supplies the TipoCuentaDescripcion that replaces the
            ' placeholder, every report label, the logo flags and the footer. A missing row or a
            ' null description makes the lines below throw, and the calling handler reports it.
            rCarta = rCartasTasa.GetUno(idCarta, Municip.IdMunicipio, ti.IdTipoImpuesto)


            _r = _Ds.NewTasaRow()
            _r.Cuenta = _dato.Cuenta.ToString()
            _r.Titular = _dato.Nombre
            _r.DominicilioEnvio = _dato.Calle2
            _r.LocalidadEnvio = _dato.Localidad2
            If _dato.CP2.ToString.Length > 4 Then
                _r.CP2 = _dato.CP2.ToString.Substring(0, 4)
            Else
                _r.CP2 = _dato.CP2.ToString
            End If

            _r.NomCatastral = _dato.NomCatastral
            _r.Domicilio = _dato.Calle
            If _dato.CP.ToString.Length > 4 Then
                _r.CP = _dato.CP.ToString.Substring(0, 4)
            Else
                _r.CP = _dato.CP.ToString
            End If
            _r.Localidad = _dato.NombreLocalidad.ToString

            ' Every "@TipoCuenta" in both letter texts is replaced with the configured
            ' account-type description. Other text is copied unchanged from the selected letter
            ' row.
            _r.Texto = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString()).ToString.Replace("@TipoCuenta", rCarta.TipoCuentaDescripcion.ToString())
            _r.Texto2 = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto2.ToString()).ToString.Replace("@TipoCuenta", rCarta.TipoCuentaDescripcion.ToString())

            _r.Firma = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString()).ToString
            _r.Fecha = String.Format("{0}, {1}", NombreDia(DateTime.Now.DayOfWeek), DateTime.Now.ToString("dd \de MMMMMMM \de yyyy"))
            _Ds.AddTasaRow(_r)
            _cuentas.Add(Long.Parse(_dato.Cuenta.ToString))

            If _Ds.Rows.Count > 0 Then
                Dim param As List(Of ReportParameter)
                ' A first emission applies the chaining rule and records the send with nominal
                ' installment 0 and no payment promise. A reprint leaves the send records alone
                ' and only adds a note.
                If Not Reimprime Then
                    If Not _carta.chbEnlazaProxCarta.Checked Then
                        diasParaSiguienteCarta = 0
                    End If

                    rCartasTasa.EnvioCartasTasa(_cuentas, _dato.IdTipoImpuesto, _dato.IdMunicipio, idCarta, Brivitia.Entidades.Usuario.Actual.Nombre, diasParaSiguienteCarta, _carta.dtpFechaLiquidacion.Value, _carta.dtpFechaAlertaProxCarta.Value, _carta.dtpFechaAlertaLlamado.Value, 0, False)
                Else
                    Dim rgestion As New Reglas.GestionesCuentas()
                    Dim gestion As New Entidades.GestionCuenta()

                    ' The reprint note is stamped with the account's branch, the current time for
                    ' both dates, the current user, type-of-notification ID 1 and the text
                    ' "REIMPRIMIR " plus the letter name in upper case. The same note is built in
                    ' every other reprint path.
                    gestion.IdSucursal = _dato.IdSucursal
                    gestion.Cuenta = _dato
                    gestion.FechaRealizado = DateTime.Now
                    gestion.FechaUltimaModificacion = DateTime.Now
                    gestion.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                    gestion.DescripcionGestion = "REIMPRIMIR " + cmbTipoCarta.Text.ToUpper()
                    gestion.TipoNotificacion.IdTipoNotificacion = 1
                    rgestion.Insertar(gestion)
                End If


                ' Parameters are passed by name to VisorReportes. The two logo flags go as their
                ' ToString text, "True" or "False".
                param = New List(Of ReportParameter)
                param.Add(New ReportParameter("Encabezado", rCarta.Encabezado))
                param.Add(New ReportParameter("LabelDeudor", rCarta.LabelDeudor))
                param.Add(New ReportParameter("LabelDomicilioDeudor", rCarta.LabelDomicilioDeudor))
                param.Add(New ReportParameter("LabelLocalidadDeudor", rCarta.LabelLocalidadDeudor))
                param.Add(New ReportParameter("LabelNomCatastral", rCarta.LabelNomCatastral))
                param.Add(New ReportParameter("TipoCuentaDescripcion", rCarta.TipoCuentaDescripcion))
                param.Add(New ReportParameter("LugaresCobro", rCarta.LugaresCobro))
                param.Add(New ReportParameter("PiePagina", rCarta.PiePagina))

                param.Add(New ReportParameter("NumeroCuenta", rCarta.NumeroCuenta))
                param.Add(New ReportParameter("UbicacionCuenta", rCarta.UbicacionCuenta))
                param.Add(New ReportParameter("LocalidadCuenta", rCarta.LocalidadCuenta))
                param.Add(New ReportParameter("Recuadro", rCarta.Recuadro))

                param.Add(New ReportParameter("MuestraLogoSIAP", rCarta.MuestraLogoSIAP.ToString()))
                param.Add(New ReportParameter("MuestraLogoMunicipio", rCarta.MuestraLogoMunicipio.ToString()))

                ' Report parameters carry text, so each logo goes as a base64 string with its MIME
                ' type: the fixed logo from the image parameters, and the client logo from the
                ' account's municipality.
                Dim imaSiap As Image = New ParametrosImagenes().GetValor(ParametroImagen.Parametros.LogoSIAP)
                param.Add(New ReportParameter("LogoSIAP", ImageExtensions.ConvertImageToBase64(imaSiap)))
                param.Add(New ReportParameter("LogoSIAPMime", ImageExtensions.MimeType(imaSiap)))

                Dim imaCliente As Image = New Municipios().GetLogoMunicipio(Municip.IdMunicipio)
                param.Add(New ReportParameter("LogoCliente", ImageExtensions.ConvertImageToBase64(imaCliente)))
                param.Add(New ReportParameter("LogoClienteMime", ImageExtensions.MimeType(imaCliente)))

                Dim visor As New VisorReportes("Brivitia.Dominios.Win.CartaGenerica.rdlc", "DominiosDS_Tasa", _Ds, param)
                visor.DisplayModeInicial = Microsoft.Reporting.WinForms.DisplayMode.PrintLayout
                visor.rvReporte.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                visor.Text = cmbTipoCarta.Text
                visor.ShowDialog()

            End If
        End If


    End Sub


    ''' <summary>
    ''' Tax type 2 payment letter. It computes the amount due either from the pending installments
    ''' of an active promise or from the debt's tiered amounts. It builds a 53-digit payment number
    ''' plus its check digit, renders it as an Interleaved 2 of 5 PNG barcode, records the send
    ''' through EnvioCartasCuentas and shows one of three reports chosen by letter ID.
    ''' </summary>
    Private Sub EmitirCarta()

        Dim ds As DominiosDS.CuentasDataTable = New DominiosDS.CuentasDataTable
        Dim r As DominiosDS.CuentasRow
        Dim _cuentas As New List(Of Long)()
        Dim _sdestinatario As New Text.StringBuilder("")

        Dim idCarta As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdCarta.ToString()).ToString)
        ' IdEstadoCambiar is parsed here without an empty check, so for this tax type the letter
        ' row must have it filled or the parse throws before the dialog opens.
        Dim IdEstadoaCambiar As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdEstadoCambiar.ToString()).ToString)

        Dim diasParaSiguienteCarta As Integer = 0
        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            diasParaSiguienteCarta = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString)
        End If

        Dim _carta As New CartasFechas(idCarta, IdEstadoaCambiar, diasParaSiguienteCarta)

        ' The dialog opens with today as liquidation date and the call alert set the configured
        ' interval ahead. For example, an interval of 15 days puts the alert 15 days from now, and
        ' the user can still change both.
        _carta.dtpFechaLiquidacion.Value = DateTime.Now
        _carta.dtpFechaAlertaLlamado.Value = DateTime.Now.AddDays(diasParaSiguienteCarta)

        If (_carta.ShowDialog() = Windows.Forms.DialogResult.Yes) Then

            _carta.dtpFechaLiquidacion.Value.AddDays(IdEstadoaCambiar)

            r = ds.NewCuentasRow()
            r = ds.NewCuentasRow()
            Dim cuentaConDigito As String = ""

            ' Shows the account with a slash before its last digit; for example, 1234567 becomes
            ' 123456/7. A one-digit account becomes "/" followed by that digit.
            cuentaConDigito = String.Format("{0}/{1}", _dato.Cuenta.ToString().Remove(_dato.Cuenta.ToString().Length - 1), Microsoft.VisualBasic.Right(_dato.Cuenta.ToString, 1))

            r.Cuenta = cuentaConDigito
            r.Nombre = _dato.Titular2
            r.Calle = _dato.Calle2
            r.Nro = _dato.Nro2.ToString
            r.Bis = _dato.Bis2
            r.Piso = _dato.Piso2
            r.Dp = _dato.Dp2
            r.CP = _dato.CP2.ToString
            r.Localidad = _dato.Localidad2

            ' The debt query returns rows with Periodo, Actualizacion1 to Actualizacion12 and
            ' Importe1 to Importe12. Without an active promise, row 0 must exist, because its
            ' dates set both the due date and the amount tier.
            Dim dtDeuda As DataTable = New Reglas.Deudas().GetDeuda(_dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio, "")
            Dim cantPeriodo As Integer = 0
            Dim impTotal As Decimal = 0
            Dim periodos As String = String.Empty
            Dim idPromesa As Long = (New Reglas.Acuerdos).GetPromesaActiva(_dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio)
            Dim dtAcuerdoDetalle As New DataTable()
            Dim numeroAcuerdoExterno As Long = 0
            Dim esPromesadePago As Boolean = False
            ' -1 means no active promise. In that case the amount and due date come from the debt
            ' tiers instead of the installments.
            If idPromesa <> -1 Then
                ' Pending installments are requested up to the installment chosen in cmbCuotas.
                ' With nothing selected, SelectedValue is Nothing and its ToString throws, so an
                ' active promise needs a selected installment.
                dtAcuerdoDetalle = New AcuerdosDetalles().GetCuotasPendientes(idPromesa, _dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio, cmbCuotas.SelectedValue.ToString())
                ' Adds one period per pending installment, sums their Importe and lists their
                ' periods. Each period is followed by " - ", including the last one.
                For Each row As DataRow In dtAcuerdoDetalle.Rows
                    cantPeriodo += 1
                    impTotal = impTotal + Decimal.Parse(row("Importe").ToString())
                    periodos = periodos + row("Periodo").ToString() + " - "
                Next
                ' The first pending installment sets both the agreement code and the due date, so
                ' at least one pending row is needed. The code is 8000 plus its external number;
                ' for example, 25 gives 8025. The code must stay four digits to keep the payment
                ' string at 53 characters.
                numeroAcuerdoExterno = 8000 + Integer.Parse(dtAcuerdoDetalle.Rows(0)("NumeroAcuerdoExterno").ToString())
                r.Fecha = DateTime.Parse(dtAcuerdoDetalle.Rows(0)("FechaCuota").ToString)

                ' A TipoPromesa of "P" marks the plan as a payment promise. That flag goes to
                ' EnvioCartasCuentas.
                If dtAcuerdoDetalle.Rows(0)("TipoPromesa").ToString() = "P" Then
                    esPromesadePago = True
                End If
            Else
                ' Without a promise, the agreement part of the payment number is fixed at 8000.
                numeroAcuerdoExterno = 8000

                ' The due date is the first of Actualizacion1 to Actualizacion11 that is not
                ' before today; Actualizacion12 is used once all of those have passed. For
                ' example, if today is after Actualizacion1 but not after Actualizacion2, the
                ' letter carries Actualizacion2.
                If DateTime.Today <=
                   DateTime.Parse(dtDeuda.Rows(0)("Actualizacion1").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion1").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion2").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion2").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion3").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion3").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion4").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion4").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion5").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion5").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion6").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion6").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion7").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion7").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion8").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion8").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion9").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion9").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion10").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion10").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion11").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion11").ToString())
                Else
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion12").ToString())
                End If


                ' Each debt row adds one period and one amount. The tier is picked from row 0's
                ' dates, and the amount is taken from that tier's Importe column in the current
                ' row. In the example above, each row's Importe2 is summed.
                For Each row As DataRow In dtDeuda.Rows
                    cantPeriodo += 1
                    If DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion1").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe1").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion2").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe2").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion3").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe3").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion4").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe4").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion5").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe5").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion6").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe6").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion7").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe7").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion8").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe8").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion9").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe9").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion10").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe10").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion11").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe11").ToString())
                    Else
                        impTotal = impTotal + Decimal.Parse(row("Importe12").ToString())
                    End If

                    periodos = periodos + row("Periodo").ToString() + " - "
                Next

            End If


            ' The period count, the total and the period list come from whichever branch ran
            ' above. The cemetery fields (Mnbl2, Numero, Seccion, TipoSepultura, Fila) are copied
            ' from the account.
            r.CantPeriodos = cantPeriodo
            r.ImporteTotal = impTotal
            r.Mnbl = _dato.Mnbl2
            r.Numero = _dato.Numero
            r.Seccion = _dato.Seccion
            r.TipoSepultura = _dato.TipoSepultura
            r.Fila = _dato.Fila
            r.Texto = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString()).ToString
            r.Observacion = periodos.ToString
            r.Firma = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString()).ToString

            ' The due date goes through its text form to become a DateTime, and then becomes the
            ' four-character year-digit and day-of-year code.
            Dim diaJuliano As String = DevolverDiaJuliano(DateTime.Parse(r.Fecha.ToString))

            '0000 48 1 1000 0000 00  0000 000011682 11 1 1289 0000128300 1289 0000128300

            Dim NumAInformar As String = String.Concat("00004811000000002", _dato.Cuenta.ToString.PadLeft(7, "0"), numeroAcuerdoExterno.ToString(), "1", diaJuliano.PadLeft(4, "0"), r.ImporteTotal.ToString("000000.00", System.Globalization.CultureInfo.InvariantCulture).Replace(".", ""), diaJuliano.PadLeft(4, "0"), r.ImporteTotal.ToString("000000.00", System.Globalization.CultureInfo.InvariantCulture).Replace(".", ""))
            ' The string above is 17 fixed digits, the account padded to 7, the 4-digit agreement,
            ' "1", the day code, the amount as 8 digits, then the day code and the amount again,
            ' 53 characters in all. For example, 1283.00 formats as "001283.00" under the
            ' invariant culture and becomes "00128300". An account longer than 7 digits, an
            ' agreement of 10000 or more, or an amount of 1,000,000 or more makes the string
            ' longer and this call throws.
            Dim dv As Long = GetDVCodigoBarrasParaSIAP(NumAInformar)

            ' The check digit takes the barcode content to 54 digits. Interleaved 2 of 5 encodes
            ' digits in pairs, so it needs an even count.
            r.CodigoBarra = String.Concat(NumAInformar, dv)

            Dim codigoBarras As New BarcodeLib.Barcode()

            codigoBarras.Alignment = BarcodeLib.AlignmentPositions.CENTER

            Dim t As BarcodeLib.TYPE = BarcodeLib.TYPE.Interleaved2of5

            codigoBarras.IncludeLabel = False

            ' Renders the digits black on white at 1000 by 130 pixels with no human-readable
            ' label. The PNG bytes are stored in the row's CB column for the report to draw.
            codigoBarras.Encode(t, r.CodigoBarra, Color.Black, Color.White, 1000, 130)
            Dim b As Byte() = codigoBarras.GetImageData(BarcodeLib.SaveTypes.PNG)

            r.CB = b
            ds.AddCuentasRow(r)
            _cuentas.Add(_dato.Cuenta)

            If ds.Rows.Count > 0 Then
                ' The chaining rule is the same as in the other paths: unticked means 0 days are
                ' recorded instead of the letter's interval.
                If Not _carta.chbEnlazaProxCarta.Checked Then
                    diasParaSiguienteCarta = 0
                End If

                ' The nominal installment recorded is the number shown in cmbCuotas, or 0 when
                ' nothing is selected.
                Dim cuotaNominal As Integer = 0
                If cmbCuotas.SelectedIndex <> -1 Then
                    cuotaNominal = CInt(cmbCuotas.Text)
                End If

                Dim rCartas As New Reglas.Cartas()
                ' The payment-promise flag comes only from the installment branch. Without an
                ' active promise it stays False.
                rCartas.EnvioCartasCuentas(_cuentas, _dato.IdTipoImpuesto, _dato.IdMunicipio, idCarta, Brivitia.Entidades.Usuario.Actual.Nombre, diasParaSiguienteCarta, _carta.dtpFechaLiquidacion.Value, _carta.dtpFechaAlertaProxCarta.Value, _carta.dtpFechaAlertaLlamado.Value, cuotaNominal, esPromesadePago)

                Dim visor As VisorReportes
                ' Letter 50 uses CartaCuenta1 and 51 uses CartaCuenta2. Every other letter ID,
                ' including 52, uses the partial-liquidation layout.
                Select Case idCarta
                    Case 50
                        visor = New VisorReportes("Brivitia.Dominios.Win.CartaCuenta1.rdlc", "DominiosDS_Cuentas", ds)
                    Case 51
                        visor = New VisorReportes("Brivitia.Dominios.Win.CartaCuenta2.rdlc", "DominiosDS_Cuentas", ds)
                    Case Else
                        visor = New VisorReportes("Brivitia.Dominios.Win.CartaCuentaLiqParcial.rdlc", "DominiosDS_Cuentas", ds)
                End Select

                visor.DisplayModeInicial = Microsoft.Reporting.WinForms.DisplayMode.PrintLayout
                visor.Text = cmbTipoCarta.Text
                visor.ShowDialog()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds exactly the same row, amounts and barcode as EmitirCarta, so a reprint shows the
    ''' current amount and due date rather than the values of the first print. It differs only in
    ''' what it records: letter 52 is logged as a send, every other letter as a reprint note.
    ''' </summary>
    Private Sub ReimprimirCarta()

        Dim ds As DominiosDS.CuentasDataTable = New DominiosDS.CuentasDataTable
        Dim r As DominiosDS.CuentasRow
        Dim _cuentas As New List(Of Long)()
        Dim _sdestinatario As New Text.StringBuilder("")

        Dim idCarta As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdCarta.ToString()).ToString)
        Dim IdEstadoaCambiar As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdEstadoCambiar.ToString()).ToString)


        Dim diasParaSiguienteCarta As Integer = 0
        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            diasParaSiguienteCarta = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString)
        End If

        Dim _carta As New CartasFechas(idCarta, IdEstadoaCambiar, diasParaSiguienteCarta)

        _carta.dtpFechaLiquidacion.Value = DateTime.Now
        _carta.dtpFechaAlertaLlamado.Value = DateTime.Now.AddDays(diasParaSiguienteCarta)

        If (_carta.ShowDialog() = Windows.Forms.DialogResult.Yes) Then

            _carta.dtpFechaLiquidacion.Value.AddDays(IdEstadoaCambiar)

            r = ds.NewCuentasRow()
            r = ds.NewCuentasRow()
            Dim cuentaConDigito As String = ""

            cuentaConDigito = String.Format("{0}/{1}", _dato.Cuenta.ToString().Remove(_dato.Cuenta.ToString().Length - 1), Microsoft.VisualBasic.Right(_dato.Cuenta.ToString, 1))

            r.Cuenta = cuentaConDigito
            r.Nombre = _dato.Titular2
            r.Calle = _dato.Calle2
            r.Nro = _dato.Nro2.ToString
            r.Bis = _dato.Bis2
            r.Piso = _dato.Piso2
            r.Dp = _dato.Dp2
            r.CP = _dato.CP2.ToString
            r.Localidad = _dato.Localidad2

            Dim dtDeuda As DataTable = New Reglas.Deudas().GetDeuda(_dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio, "")
            Dim cantPeriodo As Integer = 0
            Dim impTotal As Decimal = 0
            Dim periodos As String = String.Empty
            Dim idPromesa As Long = (New Reglas.Acuerdos).GetPromesaActiva(_dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio)
            Dim dtAcuerdoDetalle As New DataTable()
            Dim numeroAcuerdoExterno As Long = 0
            Dim esPromesadePago As Boolean = False
            If idPromesa <> -1 Then
                dtAcuerdoDetalle = New AcuerdosDetalles().GetCuotasPendientes(idPromesa, _dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio, cmbCuotas.SelectedValue.ToString())
                For Each row As DataRow In dtAcuerdoDetalle.Rows
                    cantPeriodo += 1
                    impTotal = impTotal + Decimal.Parse(row("Importe").ToString())
                    periodos = periodos + row("Periodo").ToString() + " - "
                Next
                numeroAcuerdoExterno = 8000 + Integer.Parse(dtAcuerdoDetalle.Rows(0)("NumeroAcuerdoExterno").ToString())
                r.Fecha = DateTime.Parse(dtAcuerdoDetalle.Rows(0)("FechaCuota").ToString)

                If dtAcuerdoDetalle.Rows(0)("TipoPromesa").ToString() = "P" Then
                    esPromesadePago = True
                End If
            Else
                numeroAcuerdoExterno = 8000

                If DateTime.Today <=
                   DateTime.Parse(dtDeuda.Rows(0)("Actualizacion1").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion1").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion2").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion2").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion3").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion3").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion4").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion4").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion5").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion5").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion6").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion6").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion7").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion7").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion8").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion8").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion9").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion9").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion10").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion10").ToString())
                ElseIf DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion11").ToString()) Then
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion11").ToString())
                Else
                    r.Fecha = DateTime.Parse(dtDeuda.Rows(0)("Actualizacion12").ToString())
                End If


                For Each row As DataRow In dtDeuda.Rows
                    cantPeriodo += 1
                    If DateTime.Today <=
                       DateTime.Parse(dtDeuda.Rows(0)("Actualizacion1").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe1").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion2").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe2").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion3").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe3").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion4").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe4").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion5").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe5").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion6").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe6").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion7").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe7").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion8").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe8").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion9").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe9").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion10").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe10").ToString())
                    ElseIf DateTime.Today <=
                           DateTime.Parse(dtDeuda.Rows(0)("Actualizacion11").ToString()) Then
                        impTotal = impTotal + Decimal.Parse(row("Importe11").ToString())
                    Else
                        impTotal = impTotal + Decimal.Parse(row("Importe12").ToString())
                    End If

                    periodos = periodos + row("Periodo").ToString() + " - "
                Next

            End If


            r.CantPeriodos = cantPeriodo
            r.ImporteTotal = impTotal
            r.Mnbl = _dato.Mnbl2
            r.Numero = _dato.Numero
            r.Seccion = _dato.Seccion
            r.TipoSepultura = _dato.TipoSepultura
            r.Fila = _dato.Fila
            r.Texto = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString()).ToString
            r.Observacion = periodos.ToString
            r.Firma = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString()).ToString

            Dim diaJuliano As String = DevolverDiaJuliano(DateTime.Parse(r.Fecha.ToString))

            '0000 48 1 1000 0000 00  0000 000011682 11 1 1289 0000128300 1289 0000128300

            Dim NumAInformar As String = String.Concat("00004811000000002", _dato.Cuenta.ToString.PadLeft(7, "0"), numeroAcuerdoExterno.ToString(), "1", diaJuliano.PadLeft(4, "0"), r.ImporteTotal.ToString("000000.00", System.Globalization.CultureInfo.InvariantCulture).Replace(".", ""), diaJuliano.PadLeft(4, "0"), r.ImporteTotal.ToString("000000.00", System.Globalization.CultureInfo.InvariantCulture).Replace(".", ""))
            Dim dv As Long = GetDVCodigoBarrasParaSIAP(NumAInformar)

            r.CodigoBarra = String.Concat(NumAInformar, dv)

            Dim codigoBarras As New BarcodeLib.Barcode()

            codigoBarras.Alignment = BarcodeLib.AlignmentPositions.CENTER

            Dim t As BarcodeLib.TYPE = BarcodeLib.TYPE.Interleaved2of5

            codigoBarras.IncludeLabel = False

            codigoBarras.Encode(t, r.CodigoBarra, Color.Black, Color.White, 1000, 130)
            Dim b As Byte() = codigoBarras.GetImageData(BarcodeLib.SaveTypes.PNG)

            r.CB = b
            ds.AddCuentasRow(r)
            _cuentas.Add(_dato.Cuenta)

            If ds.Rows.Count > 0 Then
                Dim visor As VisorReportes
                ' VerificarDatos always disables emit and cancel for letter 52. This reprint path
                ' is therefore the only way that letter gets recorded as sent.
                If idCarta = 52 Then
                    If Not _carta.chbEnlazaProxCarta.Checked Then
                        diasParaSiguienteCarta = 0
                    End If

                    Dim rCartas As New Reglas.Cartas()
                    ' Unlike EmitirCarta, the installment argument here is cmbCuotas.Text itself,
                    ' not a value with a 0 default.
                    rCartas.EnvioCartasCuentas(_cuentas, _dato.IdTipoImpuesto, _dato.IdMunicipio, idCarta, Brivitia.Entidades.Usuario.Actual.Nombre, diasParaSiguienteCarta, _carta.dtpFechaLiquidacion.Value, _carta.dtpFechaAlertaProxCarta.Value, _carta.dtpFechaAlertaLlamado.Value, cmbCuotas.Text, esPromesadePago)
                Else
                    Dim rgestion As New Reglas.GestionesCuentas()
                    Dim gestion As New Entidades.GestionCuenta()

                    gestion.IdSucursal = _dato.IdSucursal
                    gestion.Cuenta = _dato
                    gestion.FechaRealizado = DateTime.Now
                    gestion.FechaUltimaModificacion = DateTime.Now
                    gestion.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                    gestion.DescripcionGestion = "REIMPRIMIR " + cmbTipoCarta.Text.ToUpper()
                    gestion.TipoNotificacion.IdTipoNotificacion = 1
                    rgestion.Insertar(gestion)
                End If

                Select Case idCarta
                    Case 50
                        visor = New VisorReportes("Brivitia.Dominios.Win.CartaCuenta1.rdlc", "DominiosDS_Cuentas", ds)
                    Case 51
                        visor = New VisorReportes("Brivitia.Dominios.Win.CartaCuenta2.rdlc", "DominiosDS_Cuentas", ds)
                    Case Else
                        visor = New VisorReportes("Brivitia.Dominios.Win.CartaCuentaLiqParcial.rdlc", "DominiosDS_Cuentas", ds)
                End Select

                visor.DisplayModeInicial = Microsoft.Reporting.WinForms.DisplayMode.PrintLayout
                visor.Text = cmbTipoCarta.Text
                visor.ShowDialog()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Tax type 3 reprint: fills the same Tasa row as EmitirCartasTasa, writes a reprint note
    ''' instead of a send record, and opens CartasTasa.rdlc in print layout. The dialog must still
    ''' return Yes, although none of its dates are used on this path.
    ''' </summary>
    Private Sub ReimprimirCartaTasa()

        Dim _Ds As New DominiosDS.TasaDataTable
        Dim _r As DominiosDS.TasaRow
        Dim _cuentas As New List(Of Long)()
        Dim _sdestinatario As New Text.StringBuilder("")
        Dim idCarta As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdCarta.ToString()).ToString)
        Dim esTasa As Boolean = Boolean.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EsTasa.ToString()).ToString)
        Dim estadoCuentaACambiar As Integer

        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            estadoCuentaACambiar = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdEstadoCambiar.ToString()).ToString)
        Else
            estadoCuentaACambiar = -1
        End If

        Dim diasParaSiguienteCarta As Integer = 0
        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            diasParaSiguienteCarta = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString)
        End If

        Dim _carta As New CartasFechas(idCarta, estadoCuentaACambiar, diasParaSiguienteCarta)
        If (_carta.ShowDialog() = Windows.Forms.DialogResult.Yes) Then

            Dim rCartas As New Reglas.Cartas()

            _r = _Ds.NewTasaRow()
            _r.Cuenta = _dato.Cuenta.ToString()
            _r.Titular = _dato.Nombre
            _r.DominicilioEnvio = _dato.Calle2
            _r.LocalidadEnvio = _dato.Localidad2
            If _dato.CP2.ToString.Length > 4 Then
                _r.CP2 = _dato.CP2.ToString.Substring(0, 4)
            Else
                _r.CP2 = _dato.CP2.ToString
            End If

            _r.NomCatastral = _dato.NomCatastral
            _r.Domicilio = _dato.Calle
            If _dato.CP.ToString.Length > 4 Then
                _r.CP = _dato.CP.ToString.Substring(0, 4)
            Else
                _r.CP = _dato.CP.ToString
            End If
            _r.Localidad = _dato.NombreLocalidad.ToString

            _r.Texto = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString()).ToString
            If idCarta = 1 Or idCarta = 4 Then
                _r.Resaltado = _dato.Cuenta.ToString
            ElseIf idCarta = 2 Then
                Dim r As New Reglas.Datos()
                Dim pagos As New Reglas.Pagos()

                _r.Resaltado = String.Empty
            Else
                _r.Resaltado = String.Empty
            End If
            _r.Texto2 = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto2.ToString()).ToString
            _r.Firma = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString()).ToString
            _r.Fecha = String.Format("{0}, {1}", NombreDia(DateTime.Now.DayOfWeek), DateTime.Now.ToString("dd \de MMMMMMM \de yyyy"))
            _Ds.AddTasaRow(_r)
            _cuentas.Add(Long.Parse(_dato.Cuenta.ToString))

            ' Only a note is written here, so the account's letter dates, and with them the button
            ' states, do not change after a reprint.
            If _Ds.Rows.Count > 0 Then
                Dim rgestion As New Reglas.GestionesCuentas()
                Dim gestion As New Entidades.GestionCuenta()

                gestion.IdSucursal = _dato.IdSucursal
                gestion.Cuenta = _dato
                gestion.FechaRealizado = DateTime.Now
                gestion.FechaUltimaModificacion = DateTime.Now
                gestion.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                gestion.DescripcionGestion = "REIMPRIMIR " + cmbTipoCarta.Text.ToUpper()
                gestion.TipoNotificacion.IdTipoNotificacion = 1
                rgestion.Insertar(gestion)

                Dim visor As New VisorReportes("Brivitia.Dominios.Win.CartasTasa.rdlc", "DominiosDS_Tasa", _Ds)
                visor.Text = cmbTipoCarta.Text
                visor.DisplayModeInicial = Microsoft.Reporting.WinForms.DisplayMode.PrintLayout
                visor.rvReporte.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent

                visor.ShowDialog()

            End If
        End If


    End Sub

    ''' <summary>
    ''' Generic-tax reprint: builds the same recipient and reference blocks as
    ''' EmitirCartasGenericas, writes a reprint note in place of EnvioCartasTasa, and shows
    ''' CartasGenericas.rdlc.
    ''' </summary>
    Private Sub ReimprimirCartaGenerica()

        Dim ds As New DominiosDS.CartasDataTable()
        Dim r As DominiosDS.CartasRow
        Dim cuentas As New List(Of Long)()
        Dim sdestinatario As New Text.StringBuilder("")
        Dim idCarta As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdCarta.ToString()).ToString)
        Dim esTasa As Boolean = Boolean.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EsTasa.ToString()).ToString)
        Dim estadoCuentaACambiar As Integer

        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            estadoCuentaACambiar = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdEstadoCambiar.ToString()).ToString)
        Else
            estadoCuentaACambiar = -1
        End If

        Dim diasParaSiguienteCarta As Integer = 0
        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            diasParaSiguienteCarta = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString)
        End If

        Dim _carta As New CartasFechas(idCarta, estadoCuentaACambiar, diasParaSiguienteCarta)
        If (_carta.ShowDialog() = Windows.Forms.DialogResult.Yes) Then

            Dim rCartas As New Reglas.Cartas()
            r = ds.NewCartasRow()


            sdestinatario.Length = 0
            sdestinatario.AppendLine(_dato.Nombre)
            sdestinatario.AppendLine(_dato.Calle2())
            sdestinatario.AppendLine(_dato.Localidad2)

            If _dato.CP2.ToString.Length > 4 Then
                sdestinatario.AppendLine(_dato.CP2.ToString.Substring(0, 4))
            Else
                sdestinatario.AppendLine(_dato.CP2.ToString)
            End If
            r.Destinatario = sdestinatario.ToString

            sdestinatario.Length = 0
            sdestinatario.AppendLine(_dato.Cuenta.ToString)
            sdestinatario.AppendLine(_dato.Calle.ToString)
            r.Referencia = sdestinatario.ToString


            r.Texto = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString()).ToString
            ' The highlight rule is the same as on first emission, so the reprint shows the same
            ' text.
            If idCarta = 1 Or idCarta = 4 Then
                r.Resaltado = _dato.Cuenta.ToString
            ElseIf idCarta = 2 Then
                r.Resaltado = String.Empty
            Else
                r.Resaltado = String.Empty
            End If
            r.Texto2 = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto2.ToString()).ToString
            r.Firma = CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString()).ToString
            r.Fecha = String.Format("{0}, {1}", NombreDia(DateTime.Now.DayOfWeek), DateTime.Now.ToString("dd \de MMMMMMM \de yyyy"))
            r.Localidad = String.Format("Expediente de {0}", _dato.NombreLocalidad.ToString())
            ds.AddCartasRow(r)
            cuentas.Add(_dato.Cuenta)

            ' The note uses the same fields and "REIMPRIMIR " prefix as the other reprint paths,
            ' under notification type 1.
            If ds.Rows.Count > 0 Then
                Dim rgestion As New Reglas.GestionesCuentas()
                Dim gestion As New Entidades.GestionCuenta()

                gestion.IdSucursal = _dato.IdSucursal
                gestion.Cuenta = _dato
                gestion.FechaRealizado = DateTime.Now
                gestion.FechaUltimaModificacion = DateTime.Now
                gestion.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                gestion.DescripcionGestion = "REIMPRIMIR " + cmbTipoCarta.Text.ToUpper()
                gestion.TipoNotificacion.IdTipoNotificacion = 1
                rgestion.Insertar(gestion)

                Dim visor As New VisorReportes("Brivitia.Dominios.Win.CartasGenericas.rdlc", "DominiosDS_Cartas", ds)
                visor.Text = cmbTipoCarta.Text
                visor.ShowDialog()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Cancels the selected letter for this account through CancelarCartaCuenta, confirms with a
    ''' message and reloads the cached debts. The handler then recomputes the buttons from the
    ''' reloaded data.
    ''' </summary>
    Private Sub CancelarCarta()

        Dim idCarta As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdCarta.ToString()).ToString)
        Dim estadoAVolver As Integer

        ' estadoAVolver stays 0 when the row's DiasParaSiguienteCarta column is empty. Otherwise
        ' that column's number is what gets passed.
        If Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString()) Then
            estadoAVolver = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.DiasParaSiguienteCarta.ToString()).ToString)
        End If

        Dim rCartas As New Reglas.Cartas()
        rCartas.CancelarCartaCuenta(_dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio, idCarta, Brivitia.Entidades.Usuario.Actual.Nombre, estadoAVolver)
        MessageBox.Show("La carta ha sido cancelada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The reload must come after the cancellation so the cached FechaCarta values reflect it
        ' when VerificarDatos runs next.
        ReCargarDatos()
    End Sub

    ''' <summary>
    ''' Starts with all three buttons enabled and switches some off by letter ID. For a
    ''' first-in-series letter: if it has not been sent, only emit stays on; once sent, only reprint
    ''' and cancel stay on. A later letter can be emitted only after the previous letter's date is
    ''' set. SelectedValue must exist, or its ToString throws.
    ''' </summary>
    Private Sub VerificarDatos()
        tsbEmitirCarta.Enabled = True
        tsbReimprimir.Enabled = True
        tsbCancelarCarta.Enabled = True
        Dim ti As TipoImpuesto = New TiposImpuestos().GetUno(_dato.IdTipoImpuesto)
        If _dato.IdTipoImpuesto = 2 Then
            ' Cemetery letters 50 and 51 form a chain kept in Deudas(0).FechaCarta1 and
            ' FechaCarta2. IDs not listed keep all three buttons enabled.
            Select Case cmbTipoCarta.SelectedValue.ToString
                Case "50"
                    If _dato.Deudas(0).FechaCarta1 = Nothing Then
                        tsbReimprimir.Enabled = False
                        tsbCancelarCarta.Enabled = False
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "51"
                    ' Letter 51 with no date of its own: if letter 50 has been sent, it can only
                    ' be emitted; if neither has been sent, every button is off.
                    If _dato.Deudas(0).FechaCarta2 = Nothing Then
                        If _dato.Deudas(0).FechaCarta1 <> Nothing Then
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        Else
                            tsbEmitirCarta.Enabled = False
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        End If
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                ' Letter 52 has no date check and can only be reprinted; ReimprimirCarta records
                ' it as a send.
                Case "52"
                    tsbEmitirCarta.Enabled = False
                    tsbCancelarCarta.Enabled = False
            End Select
        ElseIf _dato.IdTipoImpuesto = 3 Then
            Select Case cmbTipoCarta.SelectedValue.ToString
                ' Tax type 3 uses IDs 100, 200 and 300 as a three-step chain over FechaCarta1 to
                ' FechaCarta3. Letter 400 checks FechaCarta1 like a first letter. Letter 500 can
                ' only be emitted.
                Case "100"
                    If _dato.Deudas(0).FechaCarta1 = Nothing Then
                        tsbReimprimir.Enabled = False
                        tsbCancelarCarta.Enabled = False
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "200"
                    If _dato.Deudas(0).FechaCarta2 = Nothing Then
                        If _dato.Deudas(0).FechaCarta1 <> Nothing Then
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        Else
                            tsbEmitirCarta.Enabled = False
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        End If
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "300"
                    ' Letter 300 depends on letter 200's date (FechaCarta2), just as 200 depends
                    ' on 100.
                    If _dato.Deudas(0).FechaCarta3 = Nothing Then
                        If _dato.Deudas(0).FechaCarta2 <> Nothing Then
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        Else
                            tsbEmitirCarta.Enabled = False
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        End If
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                ' Letter 400 reads FechaCarta1, the same date as letter 100, so sending either one
                ' flips the buttons for both.
                Case "400"
                    If _dato.Deudas(0).FechaCarta1 = Nothing Then
                        tsbReimprimir.Enabled = False
                        tsbCancelarCarta.Enabled = False
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "500"

                    tsbReimprimir.Enabled = False
                    tsbCancelarCarta.Enabled = False

            End Select

        ElseIf ti.EsGenerico Then
            ' Generic tax types read DeudasGenericas instead of Deudas. Their IDs 700 to 704
            ' follow the same pattern as 100 to 500.
            Select Case cmbTipoCarta.SelectedValue.ToString
                Case "700"
                    If _dato.DeudasGenericas(0).FechaCarta1 = Nothing Then
                        tsbReimprimir.Enabled = False
                        tsbCancelarCarta.Enabled = False
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "701"
                    If _dato.DeudasGenericas(0).FechaCarta2 = Nothing Then
                        If _dato.DeudasGenericas(0).FechaCarta1 <> Nothing Then
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        Else
                            tsbEmitirCarta.Enabled = False
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        End If
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "702"
                    If _dato.DeudasGenericas(0).FechaCarta3 = Nothing Then
                        If _dato.DeudasGenericas(0).FechaCarta2 <> Nothing Then
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        Else
                            tsbEmitirCarta.Enabled = False
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        End If
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "703"
                    If _dato.DeudasGenericas(0).FechaCarta1 = Nothing Then
                        tsbReimprimir.Enabled = False
                        tsbCancelarCarta.Enabled = False
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "704"

                    tsbReimprimir.Enabled = False
                    tsbCancelarCarta.Enabled = False

            End Select

        ElseIf ti.CartaGenerica Then

            ' Per-municipality letters 1 to 5 follow the same pattern, reading the ordinary Deudas
            ' list.
            Select Case cmbTipoCarta.SelectedValue.ToString
                Case "1"
                    If _dato.Deudas(0).FechaCarta1 = Nothing Then
                        tsbReimprimir.Enabled = False
                        tsbCancelarCarta.Enabled = False
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "2"
                    If _dato.Deudas(0).FechaCarta2 = Nothing Then
                        If _dato.Deudas(0).FechaCarta1 <> Nothing Then
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        Else
                            tsbEmitirCarta.Enabled = False
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        End If
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "3"
                    If _dato.Deudas(0).FechaCarta3 = Nothing Then
                        If _dato.Deudas(0).FechaCarta2 <> Nothing Then
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        Else
                            tsbEmitirCarta.Enabled = False
                            tsbReimprimir.Enabled = False
                            tsbCancelarCarta.Enabled = False
                        End If
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "4"
                    If _dato.Deudas(0).FechaCarta1 = Nothing Then
                        tsbReimprimir.Enabled = False
                        tsbCancelarCarta.Enabled = False
                    Else
                        tsbEmitirCarta.Enabled = False
                    End If
                Case "5"

                    tsbReimprimir.Enabled = False
                    tsbCancelarCarta.Enabled = False

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Reloads only the debt list that matches the tax type (generic or ordinary), then the
    ''' account's management notes and alerts. This keeps the cached letter dates read by
    ''' VerificarDatos in step with what the send, reprint and cancel calls stored.
    ''' </summary>
    Private Sub ReCargarDatos()
        If New Reglas.TiposImpuestos().GetUno(_dato.IdTipoImpuesto).EsGenerico Then
            _dato.DeudasGenericas = New DeudasGenericas().GetDeUnDato(_dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio)
        Else
            _dato.Deudas = New Reglas.Deudas().GetDeUnDato(_dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio)
        End If

        _dato.Gestiones = New Reglas.GestionesCuentas().GetDeUnDato(_dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio)
        _dato.Alertas = New Reglas.AlertasCuentas().GetDeUnaCuenta(_dato.Cuenta, _dato.IdTipoImpuesto, _dato.IdMunicipio)
    End Sub

#End Region

End Class
End Namespace
