' Reads a municipal tax import file for the tax type and municipality picked on the form, shows
' the parsed rows in ugDetalle marked A (new), M (existing) or X (invalid), and on request hands
' them to the rule classes to be saved. Types 1 and 2 are fixed-format text files parsed line by
' line into entity lists, which are shown as array snapshots and saved from the lists themselves.
' Type 3 and generic types are read from an Excel cell range over OLE DB by one of the Mostrar
' readers into a DataTable from a CrearDT function, and they are saved from the grid's DataTable.
' The sequence is Leer (LeerArchivo_Click), then Importar (tsbGrabarArchivo_Click), then
' RefrescarDatosGrilla, which clears the grid and turns Leer back on. Reading and saving both
' branch on the tax type and on cmbArchivos.SelectedIndex, so the same choices must still be
' selected when the save runs.
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Win
Imports System.Data.OleDb

Namespace Brivitia.Dominios.Win
''' <summary>
''' Form state is kept in fields shared by the read, display and save steps. The entity lists and
''' the grid's DataSource hold the last read until RefrescarDatosGrilla or the next read replaces
''' them.
''' </summary>
Public Class ImportarArchivos
    ''' <summary>
    ''' Created in OnLoad; _publicos fills the tax-type and municipality combos there.
    ''' </summary>
    Dim _publicos As Publicos
    Dim _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' The type 1 text reader appends to _Cuentas, _Deudas, _Informe or _Pagos according to
    ''' cmbArchivos, and the type 2 reader appends to _inmobiliario. The grid is bound to ToArray
    ''' copies of these lists, and the save step passes the lists to the rule classes.
    ''' </summary>
    Private _Cuentas As New List(Of Cuenta)
    Private _Deudas As New List(Of Deuda)
    Private _Pagos As New List(Of Deuda)
    Private _Informe As New List(Of Deuda)
    Private _inmobiliario As New List(Of Brivitia.Dominios.Entidades.Inmobiliario)
    ''' <summary>
    ''' Stays True until OnLoad has filled every combo, so the SelectedIndexChanged events raised
    ''' while cmbTipoCuenta is being filled only clear cmbArchivos and return. If a step in OnLoad
    ''' throws, the flag stays True and the handler never fills cmbArchivos.
    ''' </summary>
    Private _estaCargando As Boolean = True

    ''' <summary>
    ''' Built in LeerArchivo from txtRangoCeldas and wrapped in square brackets. Every Mostrar
    ''' reader uses it as the table in "Select * From", so it names a sheet and cell range of the
    ''' workbook.
    ''' </summary>
    Private RangoExcel As String
    ''' <summary>
    ''' Counts the rows a Mostrar reader marked invalid during the current Excel read; each reader
    ''' resets it to 0 at the start.
    ''' </summary>
    Dim ProductosConError As Integer
    ''' <summary>
    ''' Opened by AbrirExcel and shared by the Mostrar readers that call it. It stays in this field
    ''' between calls, so the Finally block in LeerArchivo can close it on any path.
    ''' </summary>
    Dim ConexionExcel As OleDbConnection


    ''' <summary>
    ''' Zero-based positions inside the Excel range that Mostrar reads for account holders. HDR=YES
    ''' treats the first row of the range as headers, so with range A1:F200 the account comes from
    ''' column A of rows 2 to 200 and the shipping locality from column F. Every Excel reader also
    ''' uses ColumnaCuenta as its account column.
    ''' </summary>
    Dim ColumnaCuenta As Integer = 0
    Dim ColumnaTitular As Integer = 1
    Dim ColumnaDomicilioPropiedad As Integer = 2
    Dim ColumnaNomCatastral As Integer = 3
    Dim ColumnaDomicilioEnvio As Integer = 4
    Dim ColumnaLocalidadEnvio As Integer = 5

    ''' <summary>
    ''' Positions for MostrarPeriodosR. The period and the account share column 0 and are told apart
    ''' by the length of the text; the amount is in column 1.
    ''' </summary>
    Dim ColumnaPeriodo As Integer = 0
    Dim ColumnaImporte As Integer = 1

    ''' <summary>
    ''' Positions for MostrarPeriodos: account in column 0, period in column 1, amount in column 2.
    ''' </summary>
    Dim ColumnaPeriodoE As Integer = 1
    Dim ColumnaImporteE As Integer = 2

    ''' <summary>
    ''' Positions for MostrarPeriodosGenericos: account in column 0, then period, original amount,
    ''' current amount and observations in columns 1 to 4.
    ''' </summary>
    Dim ColumnaPeriodoGenerico As Integer = 1
    Dim ColumnaImporteGenerico As Integer = 2
    Dim ColumnaImporteActual As Integer = 3
    Dim ColumnaObservaciones As Integer = 4

    ''' <summary>
    ''' Positions for MostrarCuentas, which reads sixteen columns, from the account in 0 to the
    ''' second observation in 15. The phone cell at columnaTelefono can hold two numbers separated
    ''' by "/".
    ''' </summary>
    Dim ColumnaNomenclaturaCatastral As Integer = 1
    Dim columnaDNI As Integer = 2
    Dim columnaNombreyApellido As Integer = 3
    Dim columnaDomicilio As Integer = 4
    Dim columnaCP As Integer = 5
    Dim columnaLocalidadDomicilio As Integer = 6
    Dim columnaDomicEnvio As Integer = 7
    Dim columnaCPEnvio As Integer = 8
    Dim columnaLocalidadEnv As Integer = 9
    Dim columnaTelefono As Integer = 10
    Dim columnaTelefono2 As Integer = 11
    Dim columnaCorreoElectronico As Integer = 12
    Dim columnaTipo As Integer = 13
    Dim columnaObservacion1 As Integer = 14
    Dim columnaObservacion2 As Integer = 15

#Region "Metodos generador"
    ''' <summary>
    ''' InitializeComponent builds the designer controls only; the data objects and combo contents
    ''' are set up in OnLoad.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Eventos"

    ''' <summary>
    ''' Evento que se produce cuando se carga el formulario.
    ''' </summary>
    ''' <param name="e"></param>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Raises the Load event before the form's own setup runs.
        MyBase.OnLoad(e)

        ' Any failure during setup is shown in a message box, so the form still opens with
        ' whatever had been set up before the failure.
        Try
            _publicosBrivitia = New Brivitia.Win.Publicos
            _publicos = New Publicos
            tssRegistros.Text = ""
            ' Hides the Accion column of band 0 until a read binds data and a layout method shows
            ' it again. A band 0 without a column of that key makes this line throw into the Catch
            ' below.
            ugDetalle.DisplayLayout.Bands(0).Columns("Accion").Hidden() = True

            ' Loads the tax types, then sets SelectedIndex to -1 so that no type starts out
            ' selected; LeerArchivo will not read anything until the user picks one. The change
            ' events fired by these two lines stop early because _estaCargando is still True.
            _publicos.CargaComboTipoImpuesto(cmbTipoCuenta)
            cmbTipoCuenta.SelectedIndex = -1

            _publicos.CargaComboMunicipiosParaCuentas(cmbLocalidades)

            ' The Mostrar readers compare these texts literally: "Altas" keeps only rows marked A
            ' and "Modificar" only rows marked M. Rows marked X therefore appear only under
            ' "Todas". Renaming an item changes the filtering.
            cboAccion.Items.Insert(0, "Todas")
            cboAccion.Items.Insert(1, "Altas")
            cboAccion.Items.Insert(2, "Modificar")
            cboAccion.SelectedIndex = 0

            cboEstado.Items.Insert(0, "Todos")
            cboEstado.Items.Insert(1, "Validos")
            cboEstado.Items.Insert(2, "Invalidos")
            cboEstado.SelectedIndex = 0

            ' Cleared only after every combo is filled, so from here on a change of tax type
            ' rebuilds the cmbArchivos choices.
            _estaCargando = False

        Catch Ex As Exception
            MessageBox.Show(Ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    ''' <summary>
    ''' Evento de precionar teclas en el formulario.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ClientesRecepDebitosAutomaticos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F5 works as the Refrescar button, but only while that button is enabled. A running Excel
        ' read turns the button off, so F5 cannot clear the grid during a read.
        If (e.KeyCode = Keys.F5) AndAlso tsbRefrescar.Enabled Then

            tsbRefrescar_Click(tsbRefrescar, New EventArgs)

        End If
    End Sub

    ''' <summary>
    ''' Clears the last read and re-enables the read controls. The wait cursor is restored in
    ''' Finally even if the reset throws.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            Call RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Leer handler. It validates the tax type, asks for a file and parses it according to the
    ''' type. Types 1 and 2 are read here as text lines; type 3 and generic types are passed to a
    ''' Mostrar reader. It then binds the result, adds totals and layout, and enables Importar. The
    ''' file choice in cmbArchivos decides both the record kind and the list or table that gets
    ''' filled.
    ''' </summary>
    Private Sub LeerArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbLeerArchivo.Click

        Dim ObjetoEntidad As Brivitia.Dominios.Entidades.Inmobiliario
        Dim sr As IO.StreamReader
        Dim Linea As String
        Dim Tipo As TipoImpuesto
        Dim Municipio As Integer
        Dim RCuentas As Cuentas
        Dim RDeudas As Deudas
        Dim RInmueble As Brivitia.Dominios.Reglas.Inmobiliario
        Dim ObjetoEntidadC As Cuenta
        Dim ObjetoEntidadP As Deuda
        Dim ObjetoPago As Deuda
        Dim ObjetoEntidadI As Deuda

        ' A tax type is required. Without one the method returns before the filter group is
        ' disabled or any list is cleared.
        If cmbTipoCuenta.SelectedIndex <> -1 Then
            Tipo = New TiposImpuestos().GetUno(Integer.Parse(cmbTipoCuenta.SelectedValue.ToString))
        Else
            MessageBox.Show("Seleccione el tipo de Cuenta", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            cmbTipoCuenta.Focus()
            Exit Sub
        End If

        ' The filter group stays disabled while the read runs. Cancel, validation failures and
        ' errors turn it back on, but after a successful read it stays off until
        ' RefrescarDatosGrilla, so the selections used for the read cannot change before the save.
        grbFiltros.Enabled = False

        Dim Partida As String = String.Empty

        ' The lists a read appends to are cleared here, so rows left by an earlier read are not
        ' kept. RefrescarDatosGrilla also clears _Cuentas, _Deudas and _Informe.
        _inmobiliario.Clear()
        _Cuentas.Clear()
        _Deudas.Clear()
        _Informe.Clear()

        Try
            RCuentas = New Cuentas()
            RDeudas = New Deudas()
            RInmueble = New Brivitia.Dominios.Reglas.Inmobiliario()


            Dim oFileDialog As New OpenFileDialog
            ' Type 3, generic and generic-letter types are Excel workbooks, and every other type
            ' is a text file. The text filter is labelled as all files but its pattern is *.txt,
            ' so the dialog lists only .txt files.
            If Tipo.IdTipoImpuesto = 3 Or Tipo.EsGenerico Or Tipo.CartaGenerica Then
                oFileDialog.Filter = "Libro de Excel 97-2003 (*.xls)|*.xls|Libro de Excel 2007-2010 (*.xlsx)|*.xlsx|Todos los Archivos (*.*)|*.*"
            Else
                oFileDialog.Filter = "Todos los Archivos (*.*)|*.txt"
            End If
            oFileDialog.FilterIndex = 1
            oFileDialog.RestoreDirectory = True


            ' Any dialog result other than OK skips the read, and the filter group is turned back
            ' on at the Else below.
            If oFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                Me.Cursor = Cursors.WaitCursor

                Try
                    txtArchivo.Text = oFileDialog.FileName
                    ' The reader is opened on the chosen file for every type, Excel ones included.
                    ' For Excel types only its first line is consumed, and the Finally block
                    ' closes it.
                    sr = New System.IO.StreamReader(oFileDialog.FileName)

                    ' The first line of every text file is treated as a header and never parsed.
                    Linea = sr.ReadLine() 'Saltear la 1era Linea

                    Dim span As TimeSpan
                    ' Start time used for the elapsed-seconds figure shown once the read finishes.
                    Dim timeStart As DateTime = DateTime.Now

                    Tipo = New TiposImpuestos().GetUno(Integer.Parse(cmbTipoCuenta.SelectedValue.ToString))
                    ' If no municipality is selected, SelectedValue is Nothing and ToString
                    ' throws. The inner Catch reports this as a file format error.
                    Municipio = Integer.Parse(cmbLocalidades.SelectedValue.ToString)

                    ' Type 1 reads two more lines here. The second line is discarded and the third
                    ' is the first one parsed, so type 1 files have two lines before their data.
                    If Integer.Parse(cmbTipoCuenta.SelectedValue.ToString) = 1 Then
                        Linea = sr.ReadLine()

                        Linea = sr.ReadLine()

                        ' The existing debts and holders for this type and municipality are loaded
                        ' once. Each line is then matched in memory with DataTable.Select instead
                        ' of one database query per line.
                        Dim dtUltimaDeuda As DataTable = RDeudas.GetDeudaXTipoYMunicipio(Tipo.IdTipoImpuesto, Municipio)
                        Dim dtUltimoTitular As DataTable = RCuentas.GetCuentaXImpuestoMunicipio(Tipo.IdTipoImpuesto, Municipio)

                        While Not Linea Is Nothing

                            ' Lines of 25 characters or fewer, blank lines included, are skipped
                            ' one by one and reading goes on. The type 2 loop, by contrast, stops
                            ' at its first short line.
                            If Linea.Length > 25 Then

                                ' The cmbArchivos index chooses the record kind: 0 holders, 1
                                ' debts, 2 payment report, 3 payments. Each kind is parsed by the
                                ' entity constructor and goes to its own list.
                                If cmbArchivos.SelectedIndex = 0 Then
                                    ObjetoEntidadC = New Cuenta(Linea, Tipo.IdTipoImpuesto, Municipio)
                                    ObjetoEntidadC.NombreTipoImpuesto = Tipo.NombreTipoImpuesto
                                    ObjetoEntidadC.Vigente = True
                                    ObjetoEntidadC.Importa = True

                                    ' The account is compared as a number, so account 1234 gives
                                    ' the filter "Cuenta = 1234 ". A match marks the holder M; no
                                    ' match marks it A and sets NumeroAcuerdoExterno to 0.
                                    Dim dr() As DataRow = dtUltimoTitular.Select(String.Format("Cuenta = {0} ", ObjetoEntidadC.Cuenta))

                                    If dr.Length = 0 Then
                                        ObjetoEntidadC.Accion = "A"
                                        ObjetoEntidadC.NumeroAcuerdoExterno = 0
                                    Else
                                        ObjetoEntidadC.Accion = "M"
                                    End If

                                    _Cuentas.Add(ObjetoEntidadC)
                                ElseIf cmbArchivos.SelectedIndex = 1 Then
                                    ObjetoEntidadI = New Deuda(Linea, Tipo.IdTipoImpuesto, Municipio)
                                    ' A debt matches only when both the account and the period
                                    ' match, and the period is quoted as a string literal. Unlike
                                    ' holders, an unmatched debt is marked A with Importa False,
                                    ' and a matched one M with Importa True.
                                    Dim dr() As DataRow = dtUltimaDeuda.Select(String.Format("Cuenta = {0} AND Periodo = '{1}'", ObjetoEntidadI.Cuenta, ObjetoEntidadI.Periodo))

                                    If dr.Length = 0 Then
                                        ObjetoEntidadI.Accion = "A"
                                        ObjetoEntidadI.Importa = False
                                    Else
                                        ObjetoEntidadI.Accion = "M"
                                        ObjetoEntidadI.Importa = True
                                    End If

                                    _Deudas.Add(ObjetoEntidadI)
                                ElseIf cmbArchivos.SelectedIndex = 2 Then
                                    ' The fourth constructor argument is False for report lines
                                    ' and True for payment lines at index 3.
                                    ObjetoEntidadP = New Deuda(Linea, Tipo.IdTipoImpuesto, Municipio, False)
                                    _Informe.Add(ObjetoEntidadP)
                                ElseIf cmbArchivos.SelectedIndex = 3 Then
                                    ObjetoPago = New Deuda(Linea, Tipo.IdTipoImpuesto, Municipio, True)
                                    _Pagos.Add(ObjetoPago)
                                End If
                            End If

                            ' ReadLine returns Nothing at the end of the file, and that ends the
                            ' While loop.
                            Linea = sr.ReadLine()
                        End While

                    ElseIf Integer.Parse(cmbTipoCuenta.SelectedValue.ToString) = 2 Then

                        ' Type 2 parsing starts on the second line, since only the first was
                        ' skipped. Existing properties are loaded once and matched by Partida for
                        ' each line.
                        Dim dtInmuebles As DataTable = RInmueble.GetInmobiliarios(Tipo.IdTipoImpuesto, Municipio)
                        Do While Not Linea Is Nothing
                            ' The first line shorter than 100 characters ends the whole loop. A
                            ' 99-character line stops the read even when full-length lines follow
                            ' it.
                            If Linea.Length < 100 Then Exit Do

                            ObjetoEntidad = New Brivitia.Dominios.Entidades.Inmobiliario(Linea, Tipo.IdTipoImpuesto, Municipio)
                            ' Kept for the error message in the Catch. If the constructor throws
                            ' on a later line, the message ends with the Partida of the last line
                            ' that parsed.
                            Partida = ObjetoEntidad.Partida.ToString
                            ObjetoEntidad.NombreTipoImpuesto = Tipo.NombreTipoImpuesto

                            ObjetoEntidad.Importa = True
                            ' Each record is stamped with the time it was read, not the time it is
                            ' saved.
                            ObjetoEntidad.FechaUltimaModificacion = DateTime.Now


                            ' Partida is compared as a number. A match marks the record M,
                            ' otherwise it is marked A.
                            Dim dr() As DataRow = dtInmuebles.Select(String.Format("Partida = {0} ", ObjetoEntidad.Partida))

                            If dr.Length = 0 Then
                                ObjetoEntidad.Accion = "A"
                            Else
                                ObjetoEntidad.Accion = "M"
                            End If

                            _inmobiliario.Add(ObjetoEntidad)
                            Linea = sr.ReadLine()
                        Loop

                    Else
                        ' Excel path. A blank path or a missing file stops the read with the
                        ' filter group re-enabled. The inner Finally still closes the reader.
                        If txtArchivo.Text.Trim() = "" Then
                            grbFiltros.Enabled = True
                            Exit Sub
                        End If
                        If Not My.Computer.FileSystem.FileExists(txtArchivo.Text) Then
                            MessageBox.Show("ATENCION: El archivo a Importar NO Existe", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            grbFiltros.Enabled = True
                            Exit Sub
                        End If


                        ' Spaces and brackets typed by the user are removed and the result is
                        ' wrapped in one pair of brackets. For example " Hoja1$ A1:P500 " becomes
                        ' "[Hoja1$A1:P500]", and the readers then query "Select * From
                        ' [Hoja1$A1:P500]".
                        RangoExcel = "[" & txtRangoCeldas.Text.Trim().Replace(" ", "").Replace("[", "").Replace("]", "") & "]"

                        ' A range left as An:Mn, with or without spaces or brackets, normalises to
                        ' "[An:Mn]" and stops the read so that a real range can be typed.
                        If RangoExcel = "" Or RangoExcel = "[An:Mn]" Then
                            MsgBox("Debe indicar el rango de celdas a leer del archivo Excel")
                            grbFiltros.Enabled = True
                            txtRangoCeldas.Focus()
                            Exit Sub
                        End If

                        Me.Cursor = Cursors.WaitCursor
                        ' Leer and Refrescar are turned off while the Excel reader runs. Refrescar
                        ' comes back on in the Finally below; Leer stays off after a successful
                        ' read.
                        tsbLeerArchivo.Enabled = False
                        tsbRefrescar.Enabled = False

                        ' Generic types that are also generic-letter use the holder and period
                        ' readers (Mostrar, MostrarPeriodos). Other generic types use
                        ' MostrarCuentas and MostrarPeriodosGenericos. Non-generic types pick
                        ' Mostrar for index 0, MostrarPeriodos for index 1 and MostrarPeriodosR
                        ' for any other index. Each reader binds its own DataTable to the grid.
                        If Tipo.EsGenerico Then
                            If Tipo.CartaGenerica Then
                                If cmbArchivos.SelectedIndex = 0 Then
                                    Mostrar()
                                Else
                                    MostrarPeriodos()
                                End If
                            Else
                                If cmbArchivos.SelectedIndex = 0 Then
                                    MostrarCuentas()
                                Else
                                    MostrarPeriodosGenericos()
                                End If
                            End If
                        Else
                            If cmbArchivos.SelectedIndex = 0 Then
                                Mostrar()
                            ElseIf cmbArchivos.SelectedIndex = 1 Then
                                MostrarPeriodos()
                            Else
                                MostrarPeriodosR()
                            End If

                        End If

                    End If

                    ' Types 2 and 1 bind array copies of their lists, so the grid shows the lists
                    ' as they stood at this moment. For type 1 the list shown follows the same
                    ' cmbArchivos index that chose where the lines went.
                    If Tipo.IdTipoImpuesto = 2 Then
                        tssRegistros.Text = _inmobiliario.Count.ToString() & " Registros"
                        ugDetalle.DataSource = _inmobiliario.ToArray
                    ElseIf Tipo.IdTipoImpuesto = 1 Then
                        If cmbArchivos.SelectedIndex = 0 Then
                            tssRegistros.Text = _Cuentas.Count.ToString() & " Registros"
                            ugDetalle.DataSource = _Cuentas.ToArray
                        ElseIf cmbArchivos.SelectedIndex = 1 Then
                            tssRegistros.Text = _Deudas.Count.ToString() & " Registros"
                            ugDetalle.DataSource = _Deudas.ToArray
                        ElseIf cmbArchivos.SelectedIndex = 2 Then
                            tssRegistros.Text = _Informe.Count.ToString() & " Registros"
                            ugDetalle.DataSource = _Informe.ToArray
                        End If
                    Else
                        ' Generic Excel reads count the rows the reader bound, which are the rows
                        ' left after the Estado and Accion filters. Non-generic Excel readers
                        ' already wrote this count themselves.
                        If Tipo.EsGenerico Then
                            tssRegistros.Text = ugDetalle.Rows.Count.ToString() & " Registros"
                        End If
                    End If
                    ' This runs only when the read finished. An Excel reader that fails shows its
                    ' error and rethrows it, so this is skipped.
                    tsbGrabarArchivo.Enabled = True
                    tsbLeerArchivo.Enabled = False

                    ' Footer totals are added before the column layout. Both look at the tax type
                    ' and file choice that are selected now.
                    Call CargarColumnasASumar()

                    ConfigurarColumnasDeGrilla()

                    ' The subtraction is start minus now, so the span is negative and Abs makes it
                    ' positive. A read lasting 12.5 seconds shows "12.50 segundos", and one
                    ' lasting 3.456 seconds shows "03.46 segundos".
                    span = timeStart.Subtract(DateTime.Now)
                    tssInfo.Text = System.Math.Abs(span.TotalSeconds).ToString("00.00") & " segundos"

                Catch ex As Exception
                    grbFiltros.Enabled = True
                    tsbLeerArchivo.Enabled = True
                    tsbGrabarArchivo.Enabled = False
                    MessageBox.Show("ATENCION: No se puede leer el archivo. No tiene el formato correcto. Error: " & ex.Message & "-" & Partida)
                Finally
                    ' The reader and the Excel connection are closed on success, on failure and on
                    ' the early Exit Sub paths. A connection a Mostrar reader has already closed
                    ' can be closed again without error.
                    If Not sr Is Nothing Then sr.Close()
                    If Not ConexionExcel Is Nothing Then ConexionExcel.Close()
                    ' Refrescar is always available after a read attempt, so the user can reset
                    ' the form even after a failure.
                    tsbRefrescar.Enabled = True

                End Try
            Else
                ' The user cancelled the file dialog, so the filter group disabled above is turned
                ' back on.
                grbFiltros.Enabled = True
            End If
        Catch ex As Exception
            ' Failures outside the inner Try, such as creating the rule objects, end up here; the
            ' cursor is reset in the Finally.
            grbFiltros.Enabled = True
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Shows a print preview of the grid with the form title in a bold 12-point header and today's
    ''' date in the footer.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click

        Try
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = Environment.NewLine + Me.Text
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' PrintDocument margins are in hundredths of an inch, so the left margin of 5 is 0.05
            ' inch.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 5
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 5
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 14
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 8
            ' The footer date is fixed as dd/MM/yyyy, independent of the current culture.
            UltraGridPrintDocument1.Footer.TextCenter = "Fecha: " + DateTime.Today.ToString("dd/MM/yyyy")

            UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The suggested file name is the form's Name plus .xls.
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            ' The export runs only when the dialog returned OK and the chosen name is not blank.
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso _
                    Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                ' Writes the grid to the chosen path in Excel 97-2003 format.
                UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            ' Same flow as the Excel export, with a .pdf name and a PDF exporter.
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso _
                    Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                ' Writes the grid to the chosen path as PDF.
                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Importar handler. After confirmation it calls the save routine that matches the tax type and
    ''' file choice, shows a success message and resets the form with RefrescarDatosGrilla.
    ''' </summary>
    Private Sub tsbGrabarArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabarArchivo.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The question shows municipality, type and file. Any answer other than Yes leaves
            ' through Exit Sub, and the Finally still restores the cursor.
            If MessageBox.Show("Esta seguro de importar los registros de " & cmbLocalidades.Text & " - " & cmbTipoCuenta.Text & " - " & txtArchivo.Text & "?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

            ' Importar is turned off before saving and stays off, both after a failure and after
            ' the reset that follows a success. Saving again needs a new read.
            tsbGrabarArchivo.Enabled = False

            Dim RCuentas As Cuentas = New Cuentas()
            Dim RDeudas As Deudas = New Deudas()
            Dim RInmueble As Brivitia.Dominios.Reglas.Inmobiliario = New Brivitia.Dominios.Reglas.Inmobiliario()

            ' Type and municipality are reloaded from the combos at save time. They must still
            ' match the read, because the lists and the grid table were built for those values.
            Dim Tipo As TipoImpuesto = New TiposImpuestos().GetUno(Integer.Parse(cmbTipoCuenta.SelectedValue.ToString))
            Dim Municipio As Municipio = New Municipios().GetUno(Integer.Parse(cmbLocalidades.SelectedValue.ToString))

            ' Type 1 saves from the entity lists filled by the text reader, chosen by the same
            ' cmbArchivos index used for the read; index 3 saves _Deudas, as index 1 does.
            If Tipo.IdTipoImpuesto = 1 Then

                If cmbArchivos.SelectedIndex = 0 Then
                    RCuentas.GrabarCuentas(_Cuentas)
                ElseIf cmbArchivos.SelectedIndex = 1 Then
                    RDeudas.GrabarDeudas(_Deudas)
                ElseIf cmbArchivos.SelectedIndex = 2 Then
                    RDeudas.ActualizaInformeDeudas(_Informe)
                ElseIf cmbArchivos.SelectedIndex = 3 Then
                    RDeudas.GrabarDeudas(_Deudas)
                End If


            ElseIf Tipo.IdTipoImpuesto = 2 Then
                ' Type 2 passes the combo ids and the progress bar together with the list.
                RInmueble.GrabarInmobiliario(_inmobiliario, Integer.Parse(cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(cmbLocalidades.SelectedValue.ToString), prbImportando)
            ElseIf Tipo.IdTipoImpuesto = 3 Or Tipo.CartaGenerica Then
                If cmbArchivos.SelectedIndex = 0 Then
                    ImportarDatos()
                Else
                    If Tipo.CartaGenerica Then
                        ImportarPeriodosCartaGenerica(Tipo.IdTipoImpuesto, Municipio.IdMunicipio)
                    Else
                        ImportarPeriodos()
                    End If
                End If
            ElseIf Tipo.EsGenerico Then
                If cmbArchivos.SelectedIndex = 0 Then
                    ImportarCuentas()
                Else
                    ImportarPeriodosGenericos()
                End If
            End If

            ' Shown only if the save routine returned without an exception; any failure skips both
            ' the message and the reset.
            MessageBox.Show("Se grabaron exitosamente los registros.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            Call RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Turns on the group-by box above the grid and shows a single band, with a raised separator
    ''' between the special rows and the data rows.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout

        e.Layout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.All
        ' Light lavender separator colour, given as red, green and blue values.
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy

    End Sub

    Private Sub cmbTipoCuenta_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipoCuenta.SelectedIndexChanged

        Try
            ' The file choices are cleared before the loading check, so during OnLoad the combo
            ' ends up empty and is filled only after a type is picked by the user.
            cmbArchivos.Items.Clear()

            If _estaCargando Then Exit Sub

            If cmbTipoCuenta.SelectedIndex <> -1 Then
                ' Type 1 offers three text-file kinds, and their positions match the indices
                ' LeerArchivo and the save step branch on.
                If Integer.Parse(cmbTipoCuenta.SelectedValue.ToString) = 1 Then
                    cmbArchivos.Items.Insert(0, "Titulares")
                    cmbArchivos.Items.Insert(1, "Deudas")
                    cmbArchivos.Items.Insert(2, "Informe-Fecha")

                    cmbArchivos.SelectedIndex = 0
                    cmbArchivos.Visible = True
                    lblArchivo.Visible = True
                ElseIf Integer.Parse(cmbTipoCuenta.SelectedValue.ToString) = 2 Then
                    ' Type 2 has a single file kind, so the selector is hidden and the Excel range
                    ' group is disabled.
                    cmbArchivos.Visible = False
                    lblArchivo.Visible = False
                    grpExcel.Enabled = False
                ElseIf Integer.Parse(cmbTipoCuenta.SelectedValue.ToString) = 3 Then
                    ' Type 3 offers a third kind, "Deudas R", which reaches MostrarPeriodosR
                    ' because it is the only item past index 1.
                    cmbArchivos.Items.Insert(0, "Titulares")
                    cmbArchivos.Items.Insert(1, "Deudas")
                    cmbArchivos.Items.Insert(2, "Deudas R")
                    cmbArchivos.SelectedIndex = 0
                    cmbArchivos.Visible = True
                    lblArchivo.Visible = True
                    grpExcel.Enabled = True
                End If
                ' The generic inserts go to positions 0 and 1 and push earlier items down. A type
                ' 3 that is generic ends up with Cuentas, Deudas, Titulares, Deudas, Deudas R.
                ' Readers and saves branch on SelectedIndex, not on text, so index 0 still reads
                ' accounts and index 1 debts.
                Dim Tipo As TipoImpuesto = New TiposImpuestos().GetUno(Integer.Parse(cmbTipoCuenta.SelectedValue.ToString))
                If Tipo.EsGenerico Then
                    cmbArchivos.Items.Insert(0, "Cuentas")
                    cmbArchivos.Items.Insert(1, "Deudas")
                    cmbArchivos.SelectedIndex = 0
                    cmbArchivos.Visible = True
                    lblArchivo.Visible = True
                    grpExcel.Enabled = True
                End If
                ' A generic-letter type inserts its own two choices at the front in the same way
                ' and then selects index 0.
                If Tipo.CartaGenerica Then
                    cmbArchivos.Items.Insert(0, "Titulares")
                    cmbArchivos.Items.Insert(1, "Deudas")
                    cmbArchivos.SelectedIndex = 0
                    cmbArchivos.Visible = True
                    lblArchivo.Visible = True
                    grpExcel.Enabled = True
                End If

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    ''' <summary>
    ''' Picks an Excel workbook starting at the desktop and opens it once to check that it can be
    ''' read. The stream is closed in Finally, and on success the path goes into txtArchivo and
    ''' focus moves to the range box.
    ''' </summary>
    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim myStream As System.IO.Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        openFileDialog1.Filter = "Libro de Excel 97-2003 (*.xls)|*.xls|Libro de Excel 2007-2010 (*.xlsx)|*.xlsx|Todos los Archivos (*.*)|*.*"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                ' OpenFile throws when the file cannot be opened, so the path is set only for a
                ' file that could be read.
                If (myStream IsNot Nothing) Then
                    txtArchivo.Text = openFileDialog1.FileName

                    txtRangoCeldas.Focus()

                End If
            Catch Ex As Exception
                MessageBox.Show("ATENCION: No se puede leer el archivo. Error: " & Ex.Message)
            Finally

                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If

    End Sub

#Region "Metodos Privados"

    ''' <summary>
    ''' Limpia la grilla y restablece los controles del formulario.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        ' Leer is turned on and Importar off, so after a reset the only path to a save is a new
        ' read.
        tsbLeerArchivo.Enabled = True
        tsbGrabarArchivo.Enabled = False

        ' Unbinding empties the grid, and the progress bar is set back to zero.
        If ugDetalle.DataSource IsNot Nothing Then ugDetalle.DataSource = Nothing
        prbImportando.Value = 0

        txtArchivo.Text = ""
        cboAccion.SelectedIndex = 0
        cboEstado.SelectedIndex = 0

        _Deudas.Clear()
        _Cuentas.Clear()
        _Informe.Clear()

        tssRegistros.Text = String.Empty
        tssInfo.Text = String.Empty
        tspRegistros.Value = 0

        ' Turns the filter group back on; a successful read left it disabled.
        grbFiltros.Enabled = True

    End Sub

    ''' <summary>
    ''' Layout for type 2, bound to an array of Inmobiliario entities whose property names become
    ''' the column keys. All columns are hidden first, so only the ones listed here show. Accion
    ''' through Deuda get positions 0 to 4.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaInmobiliario()

        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            columna.Hidden = True
        Next

        With ugDetalle.DisplayLayout.Bands(0)
            .Columns("Accion").Hidden = False
            .Columns("Accion").Width = 60
            .Columns("Accion").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Accion").Header.VisiblePosition = 0

            .Columns("Partida").Hidden = False
            .Columns("Partida").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Partida").Width = 120
            .Columns("Partida").Header.VisiblePosition = 1

            .Columns("Contribuyente").Hidden = False
            .Columns("Contribuyente").Width = 200
            .Columns("Contribuyente").Header.VisiblePosition = 2

            .Columns("DomicilioPostal").Hidden = False
            .Columns("DomicilioPostal").Header.Caption = "Domicilio Postal"
            .Columns("DomicilioPostal").Width = 200
            .Columns("DomicilioPostal").Header.VisiblePosition = 3

            .Columns("Deuda").Hidden = False
            .Columns("Deuda").Width = 100
            .Columns("Deuda").Header.Caption = "Deuda"
            ' N2 shows the amount with two decimals and group separators of the current culture.
            .Columns("Deuda").Format = "N2"
            .Columns("Deuda").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Deuda").Header.VisiblePosition = 4

            .Columns("CodigoPostal").Hidden = False
            .Columns("CodigoPostal").Header.Caption = "C.P."
            .Columns("CodigoPostal").Width = 70

            .Columns("Localidad").Hidden = False
            .Columns("Localidad").Header.Caption = "Localidad"
            .Columns("Localidad").Width = 150

            .Columns("Provincia").Hidden = False
            .Columns("Provincia").Header.Caption = "Provincia"

            .Columns("Ubicacion").Hidden = False
            .Columns("Ubicacion").Header.Caption = "Ubicacion"
            .Columns("Ubicacion").Width = 150

            .Columns("CUIT").Hidden = False
            .Columns("CUIT").Header.Caption = "CUIT"

            .Columns("Zona").Hidden = False
            .Columns("Zona").Header.Caption = "Zona"
            .Columns("Zona").Width = 150

            .Columns("Comuna").Hidden = False
            .Columns("Comuna").Header.Caption = "Comuna"
            .Columns("Comuna").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("CantidadCuotasMorosas").Hidden = False
            .Columns("CantidadCuotasMorosas").Width = 75
            .Columns("CantidadCuotasMorosas").Header.Caption = "Cantidad de Cuotas Morosas"
            .Columns("CantidadCuotasMorosas").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("Desde").Hidden = False
            .Columns("Desde").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Desde").Header.Caption = "PeriodoDesde"

            .Columns("Hasta").Hidden = False
            .Columns("Hasta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Hasta").Header.Caption = "PeriodoHasta"

            .Columns("TipoTelefono").Hidden = False
            .Columns("TipoTelefono").Header.Caption = "Tipo Telefono"

            .Columns("TipoTelefono2").Hidden = False
            .Columns("TipoTelefono2").Header.Caption = "Tipo Telefono 2"

            .Columns("Telefono2").Hidden = False
            .Columns("Telefono2").Header.Caption = "Telefono 2"

            .Columns("CorreoElectronico").Hidden = False
            .Columns("CorreoElectronico").Header.Caption = "Mail"
            .Columns("CorreoElectronico").Width = 80
        End With

    End Sub

    ''' <summary>
    ''' Layout for type 1 holders, bound to the array of Cuenta entities. It shows the identity,
    ''' address, burial-plot and date columns and hides every other property.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaTitulares()

        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            columna.Hidden = True
        Next

        With ugDetalle.DisplayLayout.Bands(0)
            .Columns("Accion").Hidden = False
            .Columns("Accion").Width = 60
            .Columns("Accion").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Accion").Header.VisiblePosition = 0

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 60
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("Doc").Hidden = False
            .Columns("Doc").Header.Caption = "Doc."
            .Columns("Doc").Width = 50

            .Columns("NroDoc").Hidden = False
            .Columns("NroDoc").Header.Caption = "Nro. Doc."
            .Columns("NroDoc").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("NroDoc").Width = 70

            .Columns("Nombre").Hidden = False
            .Columns("Nombre").Width = 200
            .Columns("Nombre").Header.VisiblePosition = 2

            .Columns("Telefono").Hidden = False
            .Columns("Telefono").Width = 100

            .Columns("Calle").Hidden = False
            .Columns("Calle").Width = 130

            .Columns("Nro").Hidden = False
            .Columns("Nro").Width = 50
            .Columns("Nro").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("Bis").Hidden = False
            .Columns("Bis").Width = 40

            .Columns("Piso").Hidden = False
            .Columns("Piso").Width = 45

            .Columns("Dp").Hidden = False
            .Columns("Dp").Header.Caption = "Depto."
            .Columns("Dp").Width = 50

            .Columns("Mnbl").Hidden = False
            .Columns("Mnbl").Header.Caption = "MonoBl."
            .Columns("Mnbl").Width = 50

            .Columns("CP").Hidden = False
            .Columns("CP").Header.Caption = "C.P."
            .Columns("CP").Width = 50

            .Columns("NombreLocalidad").Hidden = False
            .Columns("NombreLocalidad").Header.Caption = "Localidad"

            .Columns("Seccion").Hidden = False
            .Columns("Seccion").Header.Caption = "Secc."
            .Columns("Seccion").Width = 45
            .Columns("Seccion").Header.VisiblePosition = 3

            .Columns("TipoSepultura").Hidden = False
            .Columns("TipoSepultura").Header.Caption = "Tipo Sepultura"
            .Columns("TipoSepultura").Width = 100
            .Columns("TipoSepultura").Header.VisiblePosition = 4

            .Columns("Numero").Hidden = False
            .Columns("Numero").Header.Caption = "Nro. Sep."
            .Columns("Numero").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Numero").Width = 50
            .Columns("Numero").Header.VisiblePosition = 5

            .Columns("Fila").Hidden = False
            .Columns("Fila").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Fila").Width = 50
            .Columns("Fila").Header.VisiblePosition = 6

            .Columns("FEntrega").Hidden = False
            .Columns("FEntrega").Width = 80
            .Columns("FEntrega").Header.Caption = "Entrega"
            .Columns("FEntrega").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            ' Delivery and validity dates are shown as day, month and four-digit year.
            .Columns("FEntrega").Format = "dd/MM/yyyy"
            .Columns("FEntrega").Header.VisiblePosition = 7

            .Columns("FVigencia").Hidden = False
            .Columns("FVigencia").Width = 80
            .Columns("FVigencia").Header.Caption = "Vigencia"
            .Columns("FVigencia").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("FVigencia").Format = "dd/MM/yyyy"
            .Columns("FVigencia").Header.VisiblePosition = 8

            .Columns("Vigente").Hidden = False
            .Columns("Vigente").Width = 70
            .Columns("Vigente").Header.VisiblePosition = 9

            .Columns("TipoTelefono").Hidden = False
            .Columns("TipoTelefono").Header.Caption = "Tipo Telefono"

            .Columns("TipoTelefono2").Hidden = False
            .Columns("TipoTelefono2").Header.Caption = "Tipo Telefono 2"

            .Columns("Telefono2").Hidden = False
            .Columns("Telefono2").Header.Caption = "Telefono 2"

            .Columns("CorreoElectronico").Hidden = False
            .Columns("CorreoElectronico").Header.Caption = "Mail"
            .Columns("CorreoElectronico").Width = 80
        End With

    End Sub

    ''' <summary>
    ''' Layout for the CrearDT table that Mostrar binds. Every key it shows exists in that table, so
    ''' the holder readers and this layout must change together.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaCuentas()

        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            columna.Hidden = True
        Next

        With ugDetalle.DisplayLayout.Bands(0)
            .Columns("Accion").Hidden = False
            .Columns("Accion").Width = 60
            .Columns("Accion").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Accion").Header.VisiblePosition = 0

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 60
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("Nombre").Hidden = False
            .Columns("Nombre").Header.Caption = "Titular"
            .Columns("Nombre").Width = 250
            .Columns("Nombre").Header.VisiblePosition = 2

            .Columns("Calle").Hidden = False
            .Columns("Calle").Header.Caption = "Domicilio Propiedad"
            .Columns("Calle").Width = 200

            .Columns("NomCatastral").Hidden = False
            .Columns("NomCatastral").Header.Caption = "Nom. Catastral"
            .Columns("NomCatastral").Width = 100

            .Columns("Calle2").Hidden = False
            .Columns("Calle2").Header.Caption = "Domicilio Envio"
            .Columns("Calle2").Width = 200

            .Columns("Localidad2").Hidden = False
            .Columns("Localidad2").Header.Caption = "Localidad"
        End With

    End Sub

    ''' <summary>
    ''' Layout for the CrearDT2 table bound by MostrarPeriodos and MostrarPeriodosR: action,
    ''' account, period and amount. The current amount and observation columns stay hidden.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaPeriodos()

        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            columna.Hidden = True
        Next

        With ugDetalle.DisplayLayout.Bands(0)
            .Columns("Accion").Hidden = False
            .Columns("Accion").Width = 60
            .Columns("Accion").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Accion").Header.VisiblePosition = 0

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 60
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("Periodo").Hidden = False
            .Columns("Periodo").Header.Caption = "Período"
            .Columns("Periodo").Width = 100
            .Columns("Periodo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Periodo").Header.VisiblePosition = 2

            .Columns("Importe").Hidden = False
            .Columns("Importe").Header.Caption = "Importe"
            .Columns("Importe").Format = "N2"
            .Columns("Importe").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe").Width = 200
        End With

    End Sub

    ''' <summary>
    ''' Same as the period layout, plus the current amount and observations that
    ''' MostrarPeriodosGenericos fills in CrearDT2.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaPeriodosGenericos()

        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            columna.Hidden = True
        Next

        With ugDetalle.DisplayLayout.Bands(0)
            .Columns("Accion").Hidden = False
            .Columns("Accion").Width = 60
            .Columns("Accion").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Accion").Header.VisiblePosition = 0

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 60
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("Periodo").Hidden = False
            .Columns("Periodo").Header.Caption = "Período"
            .Columns("Periodo").Width = 100
            .Columns("Periodo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Periodo").Header.VisiblePosition = 2

            .Columns("Importe").Hidden = False
            .Columns("Importe").Header.Caption = "Importe"
            .Columns("Importe").Format = "N2"
            .Columns("Importe").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe").Width = 100

            .Columns("ImporteActual").Hidden = False
            .Columns("ImporteActual").Header.Caption = "Importe Actual"
            .Columns("ImporteActual").Format = "N2"
            .Columns("ImporteActual").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("ImporteActual").Width = 100

            .Columns("Observaciones").Hidden = False
            .Columns("Observaciones").Header.Caption = "Observaciones"
            .Columns("Observaciones").Width = 200
        End With

    End Sub

    ''' <summary>
    ''' Layout for the CrearDTCuentas table that MostrarCuentas binds, with positions 0 to 16
    ''' following the order of the sheet's columns.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaCuentasGenericas()

        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            columna.Hidden = True
        Next

        With ugDetalle.DisplayLayout.Bands(0)
            .Columns("Accion").Hidden = False
            .Columns("Accion").Width = 60
            .Columns("Accion").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Accion").Header.VisiblePosition = 0

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 100
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("NomCatastral").Hidden = False
            .Columns("NomCatastral").Header.Caption = "Nom. Catastral"
            .Columns("NomCatastral").Width = 100
            .Columns("NomCatastral").Header.VisiblePosition = 2

            .Columns("NroDoc").Hidden = False
            .Columns("NroDoc").Header.Caption = "DNI"
            .Columns("NroDoc").Width = 100
            .Columns("NroDoc").Header.VisiblePosition = 3

            .Columns("Nombre").Hidden = False
            .Columns("Nombre").Header.Caption = "Titular"
            .Columns("Nombre").Width = 250
            .Columns("Nombre").Header.VisiblePosition = 4

            .Columns("Calle").Hidden = False
            .Columns("Calle").Header.Caption = "Domicilio"
            .Columns("Calle").Width = 200
            .Columns("Calle").Header.VisiblePosition = 5

            .Columns("CP").Hidden = False
            .Columns("CP").Header.Caption = "CP"
            .Columns("CP").Width = 60
            .Columns("CP").Header.VisiblePosition = 6

            .Columns("Localidad").Hidden = False
            .Columns("Localidad").Header.Caption = "Localidad"
            .Columns("Localidad").Width = 150
            .Columns("Localidad").Header.VisiblePosition = 7

            .Columns("Calle2").Hidden = False
            .Columns("Calle2").Header.Caption = "Domicilio Envio"
            .Columns("Calle2").Width = 150
            .Columns("Calle2").Header.VisiblePosition = 8

            .Columns("CP2").Hidden = False
            .Columns("CP2").Header.Caption = "CP Envio"
            .Columns("CP2").Width = 60
            .Columns("CP2").Header.VisiblePosition = 9

            .Columns("Localidad2").Hidden = False
            .Columns("Localidad2").Header.Caption = "Localidad"
            .Columns("Localidad2").Width = 100
            .Columns("Localidad2").Header.VisiblePosition = 10

            .Columns("Telefono").Hidden = False
            .Columns("Telefono").Header.Caption = "Telefono 1"
            .Columns("Telefono").Width = 100
            .Columns("Telefono").Header.VisiblePosition = 11

            .Columns("Telefono2").Hidden = False
            .Columns("Telefono2").Header.Caption = "Telefono 2"
            .Columns("Telefono2").Width = 100
            .Columns("Telefono2").Header.VisiblePosition = 12

            .Columns("CorreoElectronico").Hidden = False
            .Columns("CorreoElectronico").Header.Caption = "Correo Electronico"
            .Columns("CorreoElectronico").Width = 200
            .Columns("CorreoElectronico").Header.VisiblePosition = 13

            .Columns("Tipo").Hidden = False
            .Columns("Tipo").Header.Caption = "Tipo"
            .Columns("Tipo").Width = 100
            .Columns("Tipo").Header.VisiblePosition = 14

            .Columns("Observacion1").Hidden = False
            .Columns("Observacion1").Header.Caption = "Observacion 1"
            .Columns("Observacion1").Width = 100
            .Columns("Observacion1").Header.VisiblePosition = 15

            .Columns("Observacion2").Hidden = False
            .Columns("Observacion2").Header.Caption = "Observacion 2"
            .Columns("Observacion2").Width = 100
            .Columns("Observacion2").Header.VisiblePosition = 16
        End With

    End Sub

    ''' <summary>
    ''' Layout for type 1 debts, bound to the array of Deuda entities. Each of the twelve
    ''' update-date and amount pairs takes positions 2n+1 and 2n+2, so pair 5 sits at 11 and 12.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaDeudas()

        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            columna.Hidden = True
        Next

        With ugDetalle.DisplayLayout.Bands(0)
            .Columns("Accion").Hidden = False
            .Columns("Accion").Width = 60
            .Columns("Accion").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Accion").Header.VisiblePosition = 0

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 60
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("Periodo").Hidden = False
            .Columns("Periodo").Width = 90
            .Columns("Periodo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Periodo").Header.VisiblePosition = 2

            .Columns("Actualizacion1").Hidden = False
            .Columns("Actualizacion1").Width = 80
            .Columns("Actualizacion1").Header.Caption = "Actualiz."
            .Columns("Actualizacion1").Format = "dd/MM/yyyy"
            .Columns("Actualizacion1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion1").Header.VisiblePosition = 3

            .Columns("Importe1").Hidden = False
            .Columns("Importe1").Width = 75
            .Columns("Importe1").Header.Caption = "Importe"
            .Columns("Importe1").Format = "N2"
            .Columns("Importe1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe1").Header.VisiblePosition = 4

            .Columns("Actualizacion2").Hidden = False
            .Columns("Actualizacion2").Width = 80
            .Columns("Actualizacion2").Header.Caption = "Actualiz. 2"
            .Columns("Actualizacion2").Format = "dd/MM/yyyy"
            .Columns("Actualizacion2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion2").Header.VisiblePosition = 5

            .Columns("Importe2").Hidden = False
            .Columns("Importe2").Width = 75
            .Columns("Importe2").Header.Caption = "Importe 2"
            .Columns("Importe2").Format = "N2"
            .Columns("Importe2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe2").Header.VisiblePosition = 6

            .Columns("ACtualizacion3").Hidden = False
            .Columns("Actualizacion3").Width = 80
            .Columns("Actualizacion3").Header.Caption = "Actualiz. 3"
            .Columns("Actualizacion3").Format = "dd/MM/yyyy"
            .Columns("Actualizacion3").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion3").Header.VisiblePosition = 7

            .Columns("Importe3").Hidden = False
            .Columns("Importe3").Width = 75
            .Columns("Importe3").Header.Caption = "Importe 3"
            .Columns("Importe3").Format = "N2"
            .Columns("Importe3").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe3").Header.VisiblePosition = 8

            .Columns("Actualizacion4").Hidden = False
            .Columns("Actualizacion4").Width = 80
            .Columns("Actualizacion4").Header.Caption = "Actualiz. 4"
            .Columns("Actualizacion4").Format = "dd/MM/yyyy"
            .Columns("Actualizacion4").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion4").Header.VisiblePosition = 9

            .Columns("Importe4").Hidden = False
            .Columns("Importe4").Width = 75
            .Columns("Importe4").Header.Caption = "Importe 4"
            .Columns("Importe4").Format = "N2"
            .Columns("Importe4").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe4").Header.VisiblePosition = 10

            .Columns("Actualizacion5").Hidden = False
            .Columns("Actualizacion5").Width = 80
            .Columns("Actualizacion5").Header.Caption = "Actualiz. 5"
            .Columns("Actualizacion5").Format = "dd/MM/yyyy"
            .Columns("Actualizacion5").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion5").Header.VisiblePosition = 11

            .Columns("Importe5").Hidden = False
            .Columns("Importe5").Width = 75
            .Columns("Importe5").Header.Caption = "Importe 5"
            .Columns("Importe5").Format = "N2"
            .Columns("Importe5").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe5").Header.VisiblePosition = 12

            .Columns("Actualizacion6").Hidden = False
            .Columns("Actualizacion6").Width = 80
            .Columns("Actualizacion6").Header.Caption = "Actualiz. 6"
            .Columns("Actualizacion6").Format = "dd/MM/yyyy"
            .Columns("Actualizacion6").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion6").Header.VisiblePosition = 13

            .Columns("Importe6").Hidden = False
            .Columns("Importe6").Width = 75
            .Columns("Importe6").Header.Caption = "Importe 6"
            .Columns("Importe6").Format = "N2"
            .Columns("Importe6").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe6").Header.VisiblePosition = 14

            .Columns("Actualizacion7").Hidden = False
            .Columns("Actualizacion7").Width = 80
            .Columns("Actualizacion7").Header.Caption = "Actualiz. 7"
            .Columns("Actualizacion7").Format = "dd/MM/yyyy"
            .Columns("Actualizacion7").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion7").Header.VisiblePosition = 15

            .Columns("Importe7").Hidden = False
            .Columns("Importe7").Width = 75
            .Columns("Importe7").Header.Caption = "Importe 7"
            .Columns("Importe7").Format = "N2"
            .Columns("Importe7").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe7").Header.VisiblePosition = 16

            .Columns("Actualizacion8").Hidden = False
            .Columns("Actualizacion8").Width = 80
            .Columns("Actualizacion8").Header.Caption = "Actualiz. 8"
            .Columns("Actualizacion8").Format = "dd/MM/yyyy"
            .Columns("Actualizacion8").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion8").Header.VisiblePosition = 17

            .Columns("Importe8").Hidden = False
            .Columns("Importe8").Width = 75
            .Columns("Importe8").Header.Caption = "Importe 8"
            .Columns("Importe8").Format = "N2"
            .Columns("Importe8").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe8").Header.VisiblePosition = 18

            .Columns("Actualizacion9").Hidden = False
            .Columns("Actualizacion9").Width = 80
            .Columns("Actualizacion9").Header.Caption = "Actualiz. 9"
            .Columns("Actualizacion9").Format = "dd/MM/yyyy"
            .Columns("Actualizacion9").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion9").Header.VisiblePosition = 19

            .Columns("Importe9").Hidden = False
            .Columns("Importe9").Width = 75
            .Columns("Importe9").Header.Caption = "Importe 9"
            .Columns("Importe9").Format = "N2"
            .Columns("Importe9").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe9").Header.VisiblePosition = 20

            .Columns("Actualizacion10").Hidden = False
            .Columns("Actualizacion10").Width = 85
            .Columns("Actualizacion10").Header.Caption = "Actualiz. 10"
            .Columns("Actualizacion10").Format = "dd/MM/yyyy"
            .Columns("Actualizacion10").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion10").Header.VisiblePosition = 21

            .Columns("Importe10").Hidden = False
            .Columns("Importe10").Width = 80
            .Columns("Importe10").Header.Caption = "Importe 10"
            .Columns("Importe10").Format = "N2"
            .Columns("Importe10").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe10").Header.VisiblePosition = 22

            .Columns("Actualizacion11").Hidden = False
            .Columns("Actualizacion11").Width = 85
            .Columns("Actualizacion11").Header.Caption = "Actualiz. 11"
            .Columns("Actualizacion11").Format = "dd/MM/yyyy"
            .Columns("Actualizacion11").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion11").Header.VisiblePosition = 23

            .Columns("Importe11").Hidden = False
            .Columns("Importe11").Width = 80
            .Columns("Importe11").Header.Caption = "Importe 11"
            .Columns("Importe11").Format = "N2"
            .Columns("Importe11").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe11").Header.VisiblePosition = 24

            .Columns("Actualizacion12").Hidden = False
            .Columns("Actualizacion12").Width = 85
            .Columns("Actualizacion12").Header.Caption = "Actualiz. 12"
            .Columns("Actualizacion12").Format = "dd/MM/yyyy"
            .Columns("Actualizacion12").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Actualizacion12").Header.VisiblePosition = 25

            .Columns("Importe12").Hidden = False
            .Columns("Importe12").Width = 80
            .Columns("Importe12").Header.Caption = "Importe 12"
            .Columns("Importe12").Format = "N2"
            .Columns("Importe12").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Importe12").Header.VisiblePosition = 26
        End With

    End Sub

    ''' <summary>
    ''' Layout for the type 1 payment report. It shows no Accion column, so positions start at 1,
    ''' and the collected amount has no number format.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaInforme()

        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            columna.Hidden = True
        Next

        With ugDetalle.DisplayLayout.Bands(0)
            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 60
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("Periodo").Hidden = False
            .Columns("Periodo").Width = 90
            .Columns("Periodo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Periodo").Header.VisiblePosition = 2

            .Columns("FechaPago").Hidden = False
            .Columns("FechaPago").Header.Caption = "Fecha Pago"
            .Columns("FechaPago").Width = 90
            .Columns("FechaPago").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("FechaPago").Header.VisiblePosition = 3

            .Columns("ImporteCobrado").Hidden = False
            .Columns("ImporteCobrado").Header.Caption = "Importe Cobrado"
            .Columns("ImporteCobrado").Width = 110
            .Columns("ImporteCobrado").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("ImporteCobrado").Header.VisiblePosition = 4
        End With

    End Sub

    ''' <summary>
    ''' Aplica el formato de columnas de la grilla segun el tipo de cuenta y el archivo seleccionados.
    ''' </summary>
    Private Sub ConfigurarColumnasDeGrilla()

        ' Type 3 and types that are both generic and generic-letter are tested before EsGenerico,
        ' so they get the Cuentas and Periodos layouts, as they are read with the type 3 readers.
        ' Only other generic types get the generic ones. The column keys each layout uses must
        ' exist in the source bound by the matching reader.
        Dim tipo As TipoImpuesto = New TiposImpuestos().GetUno(Integer.Parse(cmbTipoCuenta.SelectedValue.ToString))

        If tipo.IdTipoImpuesto = 2 Then
            ArmaFormatoGrillaParaInmobiliario()
        ElseIf tipo.IdTipoImpuesto = 1 Then
            ' For type 1 the layout follows the same cmbArchivos index that chose the list bound
            ' in LeerArchivo.
            If cmbArchivos.SelectedIndex = 0 Then
                ArmaFormatoGrillaParaTitulares()
            ElseIf cmbArchivos.SelectedIndex = 1 Then
                ArmaFormatoGrillaParaDeudas()
            ElseIf cmbArchivos.SelectedIndex = 2 Then
                ArmaFormatoGrillaParaInforme()
            End If
        ElseIf tipo.IdTipoImpuesto = 3 Or (tipo.EsGenerico And tipo.CartaGenerica) Then
            ' Index 0 holds holder tables and every other index holds period tables, as in the
            ' reader selection in LeerArchivo.
            If cmbArchivos.SelectedIndex = 0 Then
                ArmaFormatoGrillaParaCuentas()
            Else
                ArmaFormatoGrillaParaPeriodos()
            End If
        ElseIf tipo.EsGenerico Then
            If cmbArchivos.SelectedIndex = 0 Then
                ArmaFormatoGrillaParaCuentasGenericas()
            Else
                ArmaFormatoGrillaParaPeriodosGenericos()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Carga una determinada cantidad de celdas para que se realice una sumatoria en el pie del grid
    ''' </summary>
    Private Sub CargarColumnasASumar()

        ' Totals depend on the tax type and file choice selected when the read ends.
        Dim tipo As TipoImpuesto = New TiposImpuestos().GetUno(Integer.Parse(cmbTipoCuenta.SelectedValue.ToString))

        ' Turns on the per-column filter row, which lets the user narrow the rows shown after the
        ' read.
        ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        ' Summaries are added only while band 0 has none. A call that finds totals already on the
        ' band adds no duplicate keys.
        If ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            ' Totals are shown in a footer fixed to the bottom of the grid.
            ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed

            ' Type 2 adds up the Deuda column of the Inmobiliario array.
            If Integer.Parse(cmbTipoCuenta.SelectedValue.ToString) = 2 Then
                Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("Deuda")
                Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Deuda", Infragistics.Win.UltraWinGrid.SummaryType.Sum, UltraGridColumn4)
                SummarySettings1.DisplayFormat = "{0:N2}"
                SummarySettings1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            ' Index 1 adds up Importe, so the bound source must have a column of that key.
            If cmbArchivos.SelectedIndex = 1 Then
                Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("Importe")
                Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Importe", Infragistics.Win.UltraWinGrid.SummaryType.Sum, UltraGridColumn3)
                SummarySettings2.DisplayFormat = "{0:N2}"
                SummarySettings2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

                ' Generic types also add up ImporteActual, which CrearDT2 provides.
                If tipo.EsGenerico Then
                    Dim UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteActual")
                    Dim SummarySettings As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteActual", Infragistics.Win.UltraWinGrid.SummaryType.Sum, UltraGridColumn)
                    SummarySettings.DisplayFormat = "{0:N2}"
                    SummarySettings.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                End If
            End If
            ' Label shown at the start of the totals footer.
            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If

    End Sub

    ''' <summary>
    ''' Abre el Archivo de Excel
    ''' </summary>
    ''' <param name="ArchivoXLS"></param>
    Public Sub AbrirExcel(ByVal ArchivoXLS As String)
        ' Leaves the connection open in ConexionExcel. Each Mostrar method closes it after its
        ' loop, and LeerArchivo closes it again when the read ends, on every path.
        Dim CadenaConexion As String
        'Aqui tenemos la ruta del archivo

        If ArchivoXLS.ToUpper.EndsWith(".XLSX") Then
            ' The extension check ignores case, so "Libro.XLSX" and "libro.xlsx" both take the ACE
            ' provider. HDR=YES makes the first row of the queried range supply the column names,
            ' so that row is never returned as data.
            CadenaConexion = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" & ArchivoXLS & ";Extended Properties=""Excel 12.0 Xml;HDR=YES"";"
        Else
            ' Any other extension, .xls included, takes the Jet provider. IMEX=1 reads columns of
            ' mixed content as text, so a column with both numbers and words returns all its cells
            ' as strings.
            CadenaConexion = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & ArchivoXLS & ";Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"";"
        End If

        'Creamos la conexion al libro
        ConexionExcel = New OleDbConnection(CadenaConexion)
        'Abrimos el libro
        ConexionExcel.Open()
    End Sub

    ''' <summary>
    ''' Reads the account holders range for type 3 and generic-letter types into a CrearDT table and
    ''' binds it. Errors are shown here and then rethrown, so the caller stops the read.
    ''' </summary>
    Private Sub Mostrar()
        ' Any failure during the read is reported in the Catch and then rethrown.
        Try
            Dim Resultado As Boolean
            Dim Recargos As New Brivitia.Reglas.Publicos
            Dim RegClie As New Cuentas
            Dim Tdv As Municipio
            Dim RegTdv As New Municipios
            Dim Dt As DataTable
            Dim Accion As String
            Dim RegLoc As New Brivitia.Reglas.Localidades
            Dim dt1 As New DataTable
            Dim Clientes As New Brivitia.Entidades.Localidad
            Dim dg As DataRow

            ' Importar and Salir are turned off while rows are read, because DoEvents below lets
            ' clicks through during the loop.
            tsbGrabarArchivo.Enabled = False
            tsbSalir.Enabled = False

            Me.ProductosConError = 0
            Dim Vueltas As Integer = 0

            ' The target table is built before the workbook is opened; its columns match the
            ' Cuentas layout and what ImportarDatos saves.
            Dt = CrearDT()
            ' Crear el dataset que montarán los adaptadores
            Dim dataSet As New DataSet()
            Dim dataAdapter As New OleDbDataAdapter()

            'Abrimos el archivo
            AbrirExcel(txtArchivo.Text)

            'Consulta en SQL con el nombre de la Hoja
            Dim consulta As New OleDbDataAdapter("Select * From " & RangoExcel, ConexionExcel)
            'Rellenamos el dataset mengun los resultados de la consulta
            consulta.Fill(dataSet)

            ' The progress bar runs from 0 to the number of rows returned, and each row advances
            ' it by one.
            prbImportando.Maximum = dataSet.Tables(0).Rows.Count
            prbImportando.Minimum = 0
            prbImportando.Value = 0

            For Each Dr As DataRow In dataSet.Tables(0).Rows
                Accion = "A"
                Vueltas += 1
                prbImportando.Value = Vueltas
                ' Lets the form repaint and show progress during long reads; it also processes
                ' user input, which is why the buttons were turned off.
                Application.DoEvents()

                dg = Dt.NewRow
                Resultado = True
                Dim txtmsj As String = ""

                ' A row whose account cell is not numeric, such as a blank or a text row, is
                ' skipped entirely: it is neither added nor counted as an error, though it still
                ' advances the progress bar.
                If IsNumeric(Dr(Me.ColumnaCuenta).ToString.Trim) Then


                    ' An empty shipping address or holder name marks the row invalid, but the row
                    ' is still built and may still be shown, depending on the Estado filter.
                    If Dr(Me.ColumnaCuenta).ToString.Trim = "" Or _
                       Dr(Me.ColumnaDomicilioEnvio).ToString.Trim = "" Or _
                       Dr(Me.ColumnaTitular).ToString.Trim = "" Then

                        Resultado = False
                        txtmsj = "Hay Campo(s) sin completar"

                    End If


                    ' The account text goes into an Int64 column, which converts it on assignment;
                    ' "00123" is stored as 123.
                    dg("Cuenta") = Dr(Me.ColumnaCuenta).ToString.Trim()
                    ' Existe decides M or A for each row by calling the rule class. Integer.Parse
                    ' throws for accounts above 2147483647 or with decimals, which ends the whole
                    ' read through the Catch.
                    Accion = IIf(RegClie.Existe(Integer.Parse(dg("Cuenta").ToString), Integer.Parse(cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(cmbLocalidades.SelectedValue.ToString)), "M", "A").ToString
                    ' DataTable column lookup falls back to a case-insensitive match, so
                    ' "IdtipoImpuesto" sets the IdTipoImpuesto column.
                    dg("IdtipoImpuesto") = Integer.Parse(cmbTipoCuenta.SelectedValue.ToString)
                    dg("IdMunicipio") = Integer.Parse(cmbLocalidades.SelectedValue.ToString)
                    ' Apostrophes become acute accents and commas are removed, so a cell "A'B, C"
                    ' is stored as "A´B C".
                    dg("Nombre") = Dr(Me.ColumnaTitular).ToString.Trim().Replace("'", "´").Replace(",", "")
                    dg("Calle") = Dr(Me.ColumnaDomicilioPropiedad).ToString.Trim().Replace("'", "´").Replace(",", "")
                    ' Postal code and locality for the property come from the selected
                    ' municipality, not from the sheet; the municipality is fetched again for
                    ' every row.
                    Tdv = RegTdv.GetUno(Integer.Parse(cmbLocalidades.SelectedValue.ToString))
                    dg("CP") = Tdv.Localidad.IdLocalidad
                    dg("Localidad") = Tdv.Localidad.NombreLocalidad
                    dg("NomCatastral") = Dr(Me.ColumnaNomCatastral).ToString.Trim().Replace("'", "´")
                    dg("Calle2") = Dr(Me.ColumnaDomicilioEnvio).ToString.Trim().Replace("'", "´").Replace(",", "")
                    ' The shipping postal code is the IdLocalidad of the first locality found with
                    ' that name, or 0 when none matches.
                    dt1 = RegLoc.GetPorNombre(Dr(Me.ColumnaLocalidadEnvio).ToString.Trim().Replace("'", "´"))
                    If dt1.Rows.Count <> 0 Then
                        dg("CP2") = dt1.Rows(0).Item("IdLocalidad").ToString()
                    Else
                        dg("CP2") = 0
                    End If
                    dg("Localidad2") = Dr(Me.ColumnaLocalidadEnvio).ToString.Trim().Replace("'", "´")

                    ' Importa records validity, and an invalid row is marked X so that the action
                    ' filters treat it apart from A and M.
                    dg("Importa") = Resultado
                    If Not Resultado Then
                        Me.ProductosConError += 1
                        dg("Mensaje") = txtmsj
                        Accion = "X"
                    End If
                    dg("Accion") = Accion


                    ' A row is added only when it passes both filters. With Estado "Validos" and
                    ' Accion "Altas", only valid new accounts reach the grid and therefore the
                    ' save.
                    If (cboEstado.Text = "Todos") Or (cboEstado.Text = "Validos" And Resultado) Or (cboEstado.Text = "Invalidos" And Not Resultado) Then    'Filtra por estado
                        If (cboAccion.Text = "Todas") Or (cboAccion.Text = "Altas" And Accion = "A") Or (cboAccion.Text = "Modificar" And Accion = "M") Then    'Filtra por Accion
                            Dt.Rows.Add(dg)
                        End If
                    End If


                End If
            Next
            ' The connection is closed once all rows are processed; LeerArchivo closes it again in
            ' its Finally.
            ConexionExcel.Close()

            ' The filtered table becomes the grid's source, and ImportarDatos later saves exactly
            ' this table.
            ugDetalle.DataSource = Dt
            tssRegistros.Text = ugDetalle.Rows.Count.ToString() & " Registros"
            If cboEstado.Text = "Validos" Or cboAccion.Text <> "Todas" Then Me.ProductosConError = 0


        Catch ex As Exception

            Me.Cursor = Cursors.Default
            prbImportando.Value = 0
            tssRegistros.Text = "0 Registros"

            ' An exception whose message contains FROM is reported as an invalid cell range and
            ' focus goes to the range box; any other shows its own message.
            If ex.Message.Contains("FROM") Then
                MessageBox.Show("Rango de Celdas Invalidos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtRangoCeldas.Focus()
            Else
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
            ' Rethrowing makes LeerArchivo's Catch reset its buttons and skip enabling Importar.
            Throw

        Finally
            Me.Cursor = Cursors.Default
            ' Importar is re-enabled here. After a failed read LeerArchivo disables it again.
            tsbGrabarArchivo.Enabled = True
            tsbSalir.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Reads the generic account layout into a CrearDTCuentas table and binds it. Errors are shown,
    ''' then rethrown to LeerArchivo, as in Mostrar.
    ''' </summary>
    Private Sub MostrarCuentas()
        Try
            Dim RegClie As New Cuentas
            Dim Tdv As New Municipio
            Dim RegTdv As New Municipios
            Dim Dt As DataTable
            Dim Accion As String
            Dim RegLoc As New Brivitia.Reglas.Localidades
            Dim dt1 As New DataTable
            Dim Clientes As New Brivitia.Entidades.Localidad
            Dim dg As DataRow
            Dim Resultado As Boolean
            Dim Recargos As New Brivitia.Reglas.Publicos

            tsbGrabarArchivo.Enabled = False
            tsbSalir.Enabled = False

            Me.ProductosConError = 0
            Dim Vueltas As Integer = 0

            Dt = CrearDTCuentas()
            ' Crear el dataset que montarán los adaptadores
            Dim dataSet As New DataSet()
            Dim dataAdapter As New OleDbDataAdapter()

            'Abrimos el archivo
            AbrirExcel(txtArchivo.Text)

            'Consulta en SQL con el nombre de la Hoja
            Dim consulta As New OleDbDataAdapter("Select * From " & RangoExcel, ConexionExcel)
            'Rellenamos el dataset mengun los resultados de la consulta
            consulta.Fill(dataSet)

            prbImportando.Maximum = dataSet.Tables(0).Rows.Count
            prbImportando.Minimum = 0
            prbImportando.Value = 0

            For Each Dr As DataRow In dataSet.Tables(0).Rows
                Accion = "A"
                Vueltas += 1
                prbImportando.Value = Vueltas
                Application.DoEvents()

                dg = Dt.NewRow
                Resultado = True
                Dim txtmsj As String = ""

                ' A non-numeric account cell skips the row without counting it as an error.
                If IsNumeric(Dr(Me.ColumnaCuenta).ToString.Trim) Then


                    ' An empty address or name marks the row invalid, while it is still built.
                    If Dr(Me.ColumnaCuenta).ToString.Trim = "" Or _
                       Dr(Me.columnaDomicilio).ToString.Trim = "" Or _
                        Dr(Me.columnaNombreyApellido).ToString.Trim = "" Then

                        Resultado = False
                        txtmsj = "Hay Campo(s) sin completar"

                    End If

                    dg("Cuenta") = Dr(Me.ColumnaCuenta).ToString.Trim()
                    ' Long.Parse accepts accounts past the Int32 range here, so an 11-digit
                    ' account does not end the read; decimal text still throws.
                    Accion = IIf(RegClie.Existe(Long.Parse(dg("Cuenta").ToString), Integer.Parse(cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(cmbLocalidades.SelectedValue.ToString)), "M", "A").ToString
                    dg("IdtipoImpuesto") = Integer.Parse(cmbTipoCuenta.SelectedValue.ToString)
                    dg("IdMunicipio") = Integer.Parse(cmbLocalidades.SelectedValue.ToString)
                    dg("NomCatastral") = Dr(Me.ColumnaNomenclaturaCatastral).ToString.Trim().Replace("'", "´")
                    dg("NroDoc") = Dr(Me.columnaDNI).ToString.Trim().Replace("'", "´").Replace(",", "")
                    dg("Nombre") = Dr(Me.columnaNombreyApellido).ToString.Trim().Replace("'", "´").Replace(",", "")
                    ' Every ".0" in the text is removed, not only a trailing one: "5000.0" becomes
                    ' "5000" and "10.05" becomes "105".
                    dg("Calle") = Dr(Me.columnaDomicilio).ToString.Trim().Replace("'", "´").Replace(",", "").Replace(".0", "")
                    dg("CP") = Dr(Me.columnaCP).ToString.Trim().Replace("'", "´").Replace(",", "").Replace(".0", "")
                    dg("Localidad") = Dr(Me.columnaLocalidadDomicilio).ToString.Trim().Replace("'", "´").Replace(",", "").Replace(".0", "")
                    dg("Calle2") = Dr(Me.columnaDomicEnvio).ToString.Trim().Replace("'", "´").Replace(",", "").Replace(".0", "")
                    dg("CP2") = Dr(Me.columnaCPEnvio).ToString.Trim().Replace("'", "´").Replace(",", "")
                    dg("Localidad2") = Dr(Me.columnaLocalidadEnv).ToString.Trim().Replace("'", "´")
                    ' The first phone cell is split on "/": "111/222" gives Telefono "111" and a
                    ' first Telefono2 of "222".
                    Dim array() As String = Dr(Me.columnaTelefono).ToString.Trim().Replace("'", "´").Split("/"c)
                    dg("Telefono") = array(0).Trim
                    If array.Length > 1 Then
                        dg("Telefono2") = array(1).Trim
                    End If
                    ' The second phone cell is appended to Telefono2 with no separator, so "222"
                    ' plus "333" gives "222333". Without a slash, Telefono2 starts as DBNull,
                    ' whose ToString is empty, and ends up holding only the second cell.
                    dg("Telefono2") = dg("Telefono2").ToString + Dr(Me.columnaTelefono2).ToString.Trim().Replace("'", "´")
                    dg("CorreoElectronico") = Dr(Me.columnaCorreoElectronico).ToString.Trim().Replace("'", "´")
                    dg("Tipo") = Dr(Me.columnaTipo).ToString.Trim().Replace("'", "´")
                    dg("Observacion1") = Dr(Me.columnaObservacion1).ToString.Trim().Replace("'", "´")
                    dg("Observacion2") = Dr(Me.columnaObservacion2).ToString.Trim().Replace("'", "´")

                    dg("Importa") = Resultado
                    If Not Resultado Then
                        Me.ProductosConError += 1
                        dg("Mensaje") = txtmsj
                        Accion = "X"
                    End If
                    dg("Accion") = Accion

                    If (cboEstado.Text = "Todos") Or (cboEstado.Text = "Validos" And Resultado) Or (cboEstado.Text = "Invalidos" And Not Resultado) Then    'Filtra por estado
                        If (cboAccion.Text = "Todas") Or (cboAccion.Text = "Altas" And Accion = "A") Or (cboAccion.Text = "Modificar" And Accion = "M") Then    'Filtra por Accion
                            Dt.Rows.Add(dg)
                        End If
                    End If


                End If

            Next
            ConexionExcel.Close()

            ugDetalle.DataSource = Dt
            tssRegistros.Text = ugDetalle.Rows.Count.ToString() & " Registros"
            If cboEstado.Text = "Validos" Or cboAccion.Text <> "Todas" Then Me.ProductosConError = 0

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            prbImportando.Value = 0
            tssRegistros.Text = "0 Registros"

            If ex.Message.Contains("FROM") Then
                MessageBox.Show("Rango de Celdas Invalidos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtRangoCeldas.Focus()
            Else
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
            Throw

        Finally
            Me.Cursor = Cursors.Default
            tsbGrabarArchivo.Enabled = True
            tsbSalir.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Reads a debt sheet where each account is a heading row followed by its period rows, into a
    ''' CrearDT2 table that it binds. Errors are shown, then rethrown.
    ''' </summary>
    Private Sub MostrarPeriodosR()
        Try
            Dim RegDeu As New Deudas
            Dim Dt As DataTable
            Dim Accion As String
            Dim dg As DataRow
            Dim Resultado As Boolean
            Dim Recargos As New Brivitia.Reglas.Publicos

            tsbGrabarArchivo.Enabled = False
            tsbSalir.Enabled = False

            Me.ProductosConError = 0
            Dim Vueltas As Integer = 0

            Dt = CrearDT2()
            ' Crear el dataset que montarán los adaptadores
            Dim dataSet As New DataSet()

            Dim dataAdapter As New OleDbDataAdapter()

            'Abrimos el archivo
            AbrirExcel(txtArchivo.Text)

            'Consulta en SQL con el nombre de la Hoja
            Dim consulta As New OleDbDataAdapter("Select * From " & RangoExcel, ConexionExcel)
            'Rellenamos el dataset mengun los resultados de la consulta
            consulta.Fill(dataSet)

            prbImportando.Maximum = dataSet.Tables(0).Rows.Count
            prbImportando.Minimum = 0
            prbImportando.Value = 0

            ' Holds the account from the most recent heading row. Period rows before the first
            ' heading are stored under account 0.
            Dim Cta As Integer = 0

            For Each Dr As DataRow In dataSet.Tables(0).Rows
                Accion = "A"
                Vueltas += 1
                prbImportando.Value = Vueltas
                Application.DoEvents()

                dg = Dt.NewRow
                Resultado = True

                Dim txtmsj As String = ""
                ' A cell of exactly 8 digits in column 0 starts a new account; 8 digits always fit
                ' Int32, as 99999999 is below 2147483647. Rows that are neither 8 digits nor a
                ' 7-character period are ignored.
                If Dr(Me.ColumnaCuenta).ToString.Trim.Length = 8 And IsNumeric(Dr(Me.ColumnaCuenta).ToString.Trim) Then
                    Cta = Integer.Parse(Dr(Me.ColumnaCuenta).ToString.Trim)

                ElseIf Dr(Me.ColumnaPeriodo).ToString.Trim.Length = 7 Then
                    ' A 7-character text in the same column 0 is a period of the current account,
                    ' and its amount is read from column 1.
                    dg("Cuenta") = Cta
                    dg("IdtipoImpuesto") = Integer.Parse(cmbTipoCuenta.SelectedValue.ToString)
                    dg("IdMunicipio") = Integer.Parse(cmbLocalidades.SelectedValue.ToString)

                    dg("Periodo") = Dr(Me.ColumnaPeriodo).ToString.Trim().Replace("'", "´").Replace(",", "")
                    ' ExistePeriodo checks the account and period against stored debts; a match
                    ' marks the row M, otherwise A.
                    Accion = IIf(RegDeu.ExistePeriodo(Integer.Parse(dg("Cuenta").ToString), Integer.Parse(cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(cmbLocalidades.SelectedValue.ToString), dg("Periodo").ToString), "M", "A").ToString

                    ' The amount text goes into a Decimal column; a cell that does not convert
                    ' makes the assignment throw and ends the read.
                    dg("Importe") = Dr(Me.ColumnaImporte).ToString.Trim().Replace("'", "´")

                    ' No validity check runs here, so every period row is valid and passes the
                    ' Estado filter unless "Invalidos" is chosen.
                    dg("Importa") = Resultado
                    If Not Resultado Then
                        Me.ProductosConError += 1
                        dg("Mensaje") = txtmsj
                        Accion = "X"
                    End If
                    dg("Accion") = Accion


                    If (cboEstado.Text = "Todos") Or (cboEstado.Text = "Validos" And Resultado) Or (cboEstado.Text = "Invalidos" And Not Resultado) Then    'Filtra por estado
                        If (cboAccion.Text = "Todas") Or (cboAccion.Text = "Altas" And Accion = "A") Or (cboAccion.Text = "Modificar" And Accion = "M") Then    'Filtra por Accion
                            Dt.Rows.Add(dg)
                        End If
                    End If


                End If
            Next
            ConexionExcel.Close()

            ugDetalle.DataSource = Dt   'Se la asigno al gDito
            tssRegistros.Text = ugDetalle.Rows.Count.ToString() & " Registros"
            If cboEstado.Text = "Validos" Or cboAccion.Text <> "Todas" Then Me.ProductosConError = 0

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            prbImportando.Value = 0
            tssRegistros.Text = "0 Registros"

            If ex.Message.Contains("FROM") Then
                MessageBox.Show("Rango de Celdas Invalidos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtRangoCeldas.Focus()
            Else
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
            Throw

        Finally
            Me.Cursor = Cursors.Default
            tsbGrabarArchivo.Enabled = True
            tsbSalir.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Reads one debt per row (account, period, amount) into a CrearDT2 table and binds it. Errors
    ''' are shown, then rethrown.
    ''' </summary>
    Private Sub MostrarPeriodos()
        Try
            Dim RegDeu As New Deudas
            Dim Dt As DataTable
            Dim Accion As String
            Dim dg As DataRow
            Dim Resultado As Boolean
            Dim Recargos As New Brivitia.Reglas.Publicos

            tsbGrabarArchivo.Enabled = False
            tsbSalir.Enabled = False

            Me.ProductosConError = 0
            Dim Vueltas As Integer = 0

            Dt = CrearDT2()
            ' Crear el dataset que montarán los adaptadores
            Dim dataSet As New DataSet()

            Dim dataAdapter As New OleDbDataAdapter()

            'Abrimos el archivo
            AbrirExcel(txtArchivo.Text)

            'Consulta en SQL con el nombre de la Hoja
            Dim consulta As New OleDbDataAdapter("Select * From " & RangoExcel, ConexionExcel)
            'Rellenamos el dataset mengun los resultados de la consulta
            consulta.Fill(dataSet)

            prbImportando.Maximum = dataSet.Tables(0).Rows.Count
            prbImportando.Minimum = 0
            prbImportando.Value = 0


            For Each Dr As DataRow In dataSet.Tables(0).Rows
                Accion = "A"
                Vueltas += 1
                prbImportando.Value = Vueltas
                Application.DoEvents()

                dg = Dt.NewRow
                Resultado = True
                Dim txtmsj As String = ""

                If IsNumeric(Dr(Me.ColumnaCuenta).ToString.Trim) Then


                    ' The account is parsed as Int32, so an account past 2147483647 ends the read.
                    dg("Cuenta") = Integer.Parse(Dr(Me.ColumnaCuenta).ToString.Trim())
                    dg("IdtipoImpuesto") = Integer.Parse(cmbTipoCuenta.SelectedValue.ToString)
                    dg("IdMunicipio") = Integer.Parse(cmbLocalidades.SelectedValue.ToString)

                    ' The period is kept as text with apostrophes swapped and commas removed, and
                    ' that same text is what ExistePeriodo is asked about.
                    dg("Periodo") = Dr(Me.ColumnaPeriodoE).ToString.Trim().Replace("'", "´").Replace(",", "")
                    Accion = IIf(RegDeu.ExistePeriodo(Integer.Parse(dg("Cuenta").ToString), _
                                                      Integer.Parse(cmbTipoCuenta.SelectedValue.ToString),
                                                      Integer.Parse(cmbLocalidades.SelectedValue.ToString), dg("Periodo").ToString), _
                                                      "M", "A").ToString

                    ' The amount must convert to Decimal; a blank or text cell makes the
                    ' assignment throw.
                    dg("Importe") = Dr(Me.ColumnaImporteE).ToString.Trim().Replace("'", "´")

                    dg("Importa") = Resultado
                    If Not Resultado Then
                        Me.ProductosConError += 1
                        dg("Mensaje") = txtmsj
                        Accion = "X"
                    End If
                    dg("Accion") = Accion


                    If (cboEstado.Text = "Todos") Or (cboEstado.Text = "Validos" And Resultado) Or (cboEstado.Text = "Invalidos" And Not Resultado) Then    'Filtra por estado
                        If (cboAccion.Text = "Todas") Or (cboAccion.Text = "Altas" And Accion = "A") Or (cboAccion.Text = "Modificar" And Accion = "M") Then    'Filtra por Accion
                            Dt.Rows.Add(dg)
                        End If
                    End If


                End If
            Next
            ConexionExcel.Close()

            ugDetalle.DataSource = Dt   'Se la asigno al gDito
            tssRegistros.Text = ugDetalle.Rows.Count.ToString() & " Registros"
            If cboEstado.Text = "Validos" Or cboAccion.Text <> "Todas" Then Me.ProductosConError = 0

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            prbImportando.Value = 0
            tssRegistros.Text = "0 Registros"

            If ex.Message.Contains("FROM") Then
                MessageBox.Show("Rango de Celdas Invalidos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtRangoCeldas.Focus()
            Else
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
            Throw

        Finally
            Me.Cursor = Cursors.Default
            tsbGrabarArchivo.Enabled = True
            tsbSalir.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Reads generic debts (account, period, amount, current amount, observations) into a CrearDT2
    ''' table and binds it. Errors are shown, then rethrown.
    ''' </summary>
    Private Sub MostrarPeriodosGenericos()
        Try
            Dim RegDeu As New Deudas
            Dim Dt As DataTable
            Dim Accion As String
            Dim dg As DataRow
            Dim Resultado As Boolean
            Dim Recargos As New Brivitia.Reglas.Publicos

            tsbGrabarArchivo.Enabled = False
            tsbSalir.Enabled = False

            Me.ProductosConError = 0
            Dim Vueltas As Integer = 0

            Dt = CrearDT2()
            ' Crear el dataset que montarán los adaptadores
            Dim dataSet As New DataSet()

            Dim dataAdapter As New OleDbDataAdapter()

            'Abrimos el archivo
            AbrirExcel(txtArchivo.Text)

            'Consulta en SQL con el nombre de la Hoja
            Dim consulta As New OleDbDataAdapter("Select * From " & RangoExcel, ConexionExcel)
            'Rellenamos el dataset mengun los resultados de la consulta
            consulta.Fill(dataSet)

            prbImportando.Maximum = dataSet.Tables(0).Rows.Count
            prbImportando.Minimum = 0
            prbImportando.Value = 0


            For Each Dr As DataRow In dataSet.Tables(0).Rows
                Accion = "A"
                Vueltas += 1
                prbImportando.Value = Vueltas
                Application.DoEvents()

                dg = Dt.NewRow
                Resultado = True
                Dim txtmsj As String = ""


                ' A non-numeric account cell skips the row; rows that pass are always valid.
                If IsNumeric(Dr(Me.ColumnaCuenta).ToString.Trim) Then

                    If Dr(Me.ColumnaCuenta).ToString.Trim = "" Then

                        Resultado = False
                        txtmsj = "Hay Campo(s) sin completar"

                    End If

                    dg("Cuenta") = Dr(Me.ColumnaCuenta).ToString.Trim()

                    dg("Cuenta") = Dr(Me.ColumnaCuenta).ToString.Trim()
                    dg("IdtipoImpuesto") = Integer.Parse(cmbTipoCuenta.SelectedValue.ToString)
                    dg("IdMunicipio") = Integer.Parse(cmbLocalidades.SelectedValue.ToString)

                    dg("Periodo") = Dr(Me.ColumnaPeriodoGenerico).ToString.Trim().Replace("'", "´").Replace(",", "")
                    ' The account is parsed as Int64 before the period check, so long account
                    ' numbers are accepted.
                    Accion = IIf(RegDeu.ExistePeriodo(Long.Parse(dg("Cuenta").ToString), Integer.Parse(cmbTipoCuenta.SelectedValue.ToString),
                                                      Integer.Parse(cmbLocalidades.SelectedValue.ToString), dg("Periodo").ToString), "M", "A").ToString

                    dg("Importe") = Dr(Me.ColumnaImporteGenerico).ToString.Trim().Replace("'", "´")
                    ' Both amounts go into Decimal columns, so each cell must convert or the read
                    ' ends.
                    dg("ImporteActual") = Dr(Me.ColumnaImporteActual).ToString.Trim().Replace("'", "´")
                    dg("Observaciones") = Dr(Me.ColumnaObservaciones).ToString.Trim().Replace("'", "´")


                    dg("Importa") = Resultado
                    If Not Resultado Then
                        Me.ProductosConError += 1
                        dg("Mensaje") = txtmsj
                        Accion = "X"
                    End If
                    dg("Accion") = Accion


                    If (cboEstado.Text = "Todos") Or (cboEstado.Text = "Validos" And Resultado) Or (cboEstado.Text = "Invalidos" And Not Resultado) Then    'Filtra por estado
                        If (cboAccion.Text = "Todas") Or (cboAccion.Text = "Altas" And Accion = "A") Or (cboAccion.Text = "Modificar" And Accion = "M") Then    'Filtra por Accion
                            Dt.Rows.Add(dg)
                        End If
                    End If


                End If
            Next
            ConexionExcel.Close()

            ugDetalle.DataSource = Dt   'Se la asigno al gDito
            tssRegistros.Text = ugDetalle.Rows.Count.ToString() & " Registros"
            If cboEstado.Text = "Validos" Or cboAccion.Text <> "Todas" Then Me.ProductosConError = 0

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            prbImportando.Value = 0
            tssRegistros.Text = "0 Registros"

            If ex.Message.Contains("FROM") Then
                MessageBox.Show("Rango de Celdas Invalidos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtRangoCeldas.Focus()
            Else
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
            Throw

        Finally
            Me.Cursor = Cursors.Default
            tsbGrabarArchivo.Enabled = True
            tsbSalir.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Holder table for Mostrar. The account is Int64 and the postal codes are strings; these
    ''' column keys are what the Cuentas layout and ImportarDatos rely on.
    ''' </summary>
    Private Function CrearDT() As DataTable
        ' Defino la tabla
        Dim Dt As New DataTable

        'Agrego Columnas
        Dt.Columns.Add("Importa", Type.GetType("System.Boolean"))
        Dt.Columns.Add("Accion", Type.GetType("System.String"))
        Dt.Columns.Add("Cuenta", Type.GetType("System.Int64"))
        Dt.Columns.Add("IdTipoImpuesto", Type.GetType("System.Int32"))
        Dt.Columns.Add("IdMunicipio", Type.GetType("System.Int32"))
        Dt.Columns.Add("Nombre", Type.GetType("System.String"))
        Dt.Columns.Add("Calle", Type.GetType("System.String"))
        Dt.Columns.Add("CP", Type.GetType("System.String"))
        Dt.Columns.Add("Localidad", Type.GetType("System.String"))
        Dt.Columns.Add("NomCatastral", Type.GetType("System.String"))
        Dt.Columns.Add("Calle2", Type.GetType("System.String"))
        Dt.Columns.Add("CP2", Type.GetType("System.String"))
        Dt.Columns.Add("Localidad2", Type.GetType("System.String"))
        Dt.Columns.Add("Mensaje", Type.GetType("System.String"))

        Return Dt 'Retorno la Tabla

    End Function
    ''' <summary>
    ''' Period table shared by MostrarPeriodos, MostrarPeriodosR and MostrarPeriodosGenericos. The
    ''' amounts are Decimal, so sheet text is converted when a row is filled.
    ''' </summary>
    Private Function CrearDT2() As DataTable
        ' Defino la tabla
        Dim Dt As New DataTable

        'Agrego Columnas
        Dt.Columns.Add("Importa", Type.GetType("System.Boolean"))
        Dt.Columns.Add("Accion", Type.GetType("System.String"))

        Dt.Columns.Add("Cuenta", Type.GetType("System.Int64"))
        Dt.Columns.Add("IdTipoImpuesto", Type.GetType("System.Int32"))
        Dt.Columns.Add("IdMunicipio", Type.GetType("System.Int32"))
        Dt.Columns.Add("Periodo", Type.GetType("System.String"))
        Dt.Columns.Add("Importe", Type.GetType("System.Decimal"))

        Dt.Columns.Add("ImporteActual", Type.GetType("System.Decimal"))
        Dt.Columns.Add("Observaciones", Type.GetType("System.String"))


        Dt.Columns.Add("Mensaje", Type.GetType("System.String"))

        Return Dt 'Retorno la Tabla

    End Function
    ''' <summary>
    ''' Generic account table for MostrarCuentas, with one string column for each sheet column past
    ''' the ids.
    ''' </summary>
    Private Function CrearDTCuentas() As DataTable
        ' Defino la tabla
        Dim Dt As New DataTable

        'Agrego Columnas
        Dt.Columns.Add("Importa", Type.GetType("System.Boolean"))
        Dt.Columns.Add("Accion", Type.GetType("System.String"))
        Dt.Columns.Add("Cuenta", Type.GetType("System.Int64"))
        Dt.Columns.Add("IdTipoImpuesto", Type.GetType("System.Int32"))
        Dt.Columns.Add("IdMunicipio", Type.GetType("System.Int32"))
        Dt.Columns.Add("NomCatastral", Type.GetType("System.String"))
        Dt.Columns.Add("NroDoc", Type.GetType("System.String"))
        Dt.Columns.Add("Nombre", Type.GetType("System.String"))
        Dt.Columns.Add("Calle", Type.GetType("System.String"))
        Dt.Columns.Add("CP", Type.GetType("System.String"))
        Dt.Columns.Add("Localidad", Type.GetType("System.String"))
        Dt.Columns.Add("Calle2", Type.GetType("System.String"))
        Dt.Columns.Add("CP2", Type.GetType("System.String"))
        Dt.Columns.Add("Localidad2", Type.GetType("System.String"))
        Dt.Columns.Add("Telefono", Type.GetType("System.String"))
        Dt.Columns.Add("Telefono2", Type.GetType("System.String"))
        Dt.Columns.Add("CorreoElectronico", Type.GetType("System.String"))
        Dt.Columns.Add("Tipo", Type.GetType("System.String"))
        Dt.Columns.Add("Observacion1", Type.GetType("System.String"))
        Dt.Columns.Add("Observacion2", Type.GetType("System.String"))

        Dt.Columns.Add("Mensaje", Type.GetType("System.String"))

        Return Dt 'Retorno la Tabla

    End Function
    Private Function CrearDTPeriodos() As DataTable
        ' Defino la tabla
        Dim Dt As New DataTable

        'Agrego Columnas
        Dt.Columns.Add("Importa", Type.GetType("System.Boolean"))
        Dt.Columns.Add("Accion", Type.GetType("System.String"))

        Dt.Columns.Add("Cuenta", Type.GetType("System.Int64"))
        Dt.Columns.Add("IdTipoImpuesto", Type.GetType("System.Int32"))
        Dt.Columns.Add("IdMunicipio", Type.GetType("System.Int32"))
        Dt.Columns.Add("Periodo", Type.GetType("System.String"))
        Dt.Columns.Add("Importe", Type.GetType("System.Decimal"))

        Dt.Columns.Add("ImporteActual", Type.GetType("System.Decimal"))
        Dt.Columns.Add("Observacion", Type.GetType("System.Decimal"))

        Dt.Columns.Add("Mensaje", Type.GetType("System.String"))

        Return Dt 'Retorno la Tabla

    End Function

    ''' <summary>
    ''' The save routines from here on take the table currently bound to the grid, which holds only
    ''' the rows the filters kept at read time. DirectCast throws if the source is not a DataTable,
    ''' as with the entity arrays bound for types 1 and 2.
    ''' </summary>
    Private Sub ImportarDatos()
        Dim _DatosImportados As DataTable = DirectCast(ugDetalle.DataSource, DataTable)
        Dim _cuenta As New Cuentas
        _cuenta.GrabarCuentasTasa(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, _DatosImportados, Brivitia.Entidades.Usuario.Actual.Nombre, prbImportando)
    End Sub
    ''' <summary>
    ''' Saves the MostrarCuentas table with the current user's branch id and name, and reports
    ''' progress on prbImportando.
    ''' </summary>
    Private Sub ImportarCuentas()
        Dim _DatosImportados As DataTable = DirectCast(ugDetalle.DataSource, DataTable)
        Dim _cuenta As New Cuentas
        _cuenta.GrabarCuentasGenericas(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, _DatosImportados, Brivitia.Entidades.Usuario.Actual.Nombre, prbImportando)
    End Sub

    ''' <summary>
    ''' Saves period tables of type 3 or generic-letter types with the current user's branch and
    ''' name.
    ''' </summary>
    Private Sub ImportarPeriodos()
        Dim _DatosImportados As DataTable = DirectCast(ugDetalle.DataSource, DataTable)
        Dim _deudas As New Deudas
        _deudas.GrabarPeriodosTasa(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, _DatosImportados, Brivitia.Entidades.Usuario.Actual.Nombre, prbImportando)
    End Sub
    ''' <summary>
    ''' Generic-letter periods also pass the tax type and municipality ids, which the table rows
    ''' carry as well.
    ''' </summary>
    Private Sub ImportarPeriodosCartaGenerica(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer)
        Dim _DatosImportados As DataTable = DirectCast(ugDetalle.DataSource, DataTable)
        Dim _deudas As New Deudas
        _deudas.GrabarPeriodosCartaGenerica(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, IdTipoImpuesto, IdMunicipio, _DatosImportados, Brivitia.Entidades.Usuario.Actual.Nombre, prbImportando)
    End Sub

    ''' <summary>
    ''' Saves the MostrarPeriodosGenericos table through DeudasGenericas with the current user's
    ''' branch and name.
    ''' </summary>
    Private Sub ImportarPeriodosGenericos()
        Dim _DatosImportados As DataTable = DirectCast(ugDetalle.DataSource, DataTable)
        Dim _deudasGenericas As New DeudasGenericas
        _deudasGenericas.GrabarPeriodos(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, _DatosImportados, Brivitia.Entidades.Usuario.Actual.Nombre, prbImportando)
    End Sub
#End Region
End Class
End Namespace
