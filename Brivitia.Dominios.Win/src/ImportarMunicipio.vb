Imports System.Data.SqlClient
Imports System.IO
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Dominios.Entidades


Namespace Brivitia.Dominios.Win
''' <summary>
''' Form that loads a semicolon-separated text file for a single locality into the Datos and Pagos
''' tables, then reconciles that locality's payments, debt totals and alerts. tsbIniciar_Click
''' drives the process. It validates the first line and counts the lines, resets the locality's
''' modification marks, and calls CopiaDatos once per line. CopiaDatos builds each statement through
''' ArmaRegistro. Many fields below act as shared state between those methods, so the order in which
''' they are called matters.
''' </summary>
Public Class ImportarMunicipio



    ' Grupo de Variables Globales 
    '-----------------------------------------------------------------------
    Private _estacargando As Boolean = True
    Private BaseSQL As New SqlConnection
    Private CommaSQL As New SqlCommand
    Private ReaderSQL As SqlDataReader
    ''' <summary>
    ''' Every INSERT and UPDATE in this form runs through this object's SetRegistro, including
    ''' statements on Pagos and Alertas; it also supplies the Datos lookup by plate and locality.
    ''' </summary>
    Private oDatos As New Brivitia.Dominios.Reglas.Datos
    ''' <summary>
    ''' CopiaDatos uses this instance to check whether a payment already exists for a person and
    ''' period.
    ''' </summary>
    Private oPagos As New Brivitia.Dominios.Reglas.Pagos

    ''' <summary>
    ''' Number of statements for the current table pass: 1 for the Datos pass, then the period count
    ''' read from field 21 for the Pagos pass.
    ''' </summary>
    Private lngPeriodos As Long
    ''' <summary>
    ''' Seeded from GetMaximo before the import and incremented once per Datos statement
    ''' ArmaRegistro builds, so consecutive lines get consecutive IdDato values.
    ''' </summary>
    Private lngUltDatos As Long
    ''' <summary>
    ''' Same scheme as lngUltDatos but for IdPago, incremented once per period statement.
    ''' </summary>
    Private lngUltPagos As Long
    ''' <summary>
    ''' Lines processed so far in the second read; together with intRegistros it feeds the record
    ''' progress bar.
    ''' </summary>
    Private intRegActual As Integer
    Private intRegistros As Integer
    ''' <summary>
    ''' IdDato that ArmaRegistro assigned to the current line's new Datos row; the Pagos pass falls
    ''' back to it when no existing row was found.
    ''' </summary>
    Private lngIdPatente As Long

    ''' <summary>
    ''' Year and month of the period being built, taken from the period block of the current line.
    ''' </summary>
    Private strIdPeriodoAnio As String
    Private strIdPeriodoMes As String

    ''' <summary>
    ''' Both amounts arrive in cents and are divided by 100 before being added.
    ''' </summary>
    Private decImpCuota As Decimal
    Private decImpInteres As Decimal

    ''' <summary>
    ''' Stays 0 until ValidacionesIniciales finds exactly one matching locality; every WHERE
    ''' IdLocalidad and every inserted locality column uses this value.
    ''' </summary>
    Private intLocalidad As Integer = 0

    ''' <summary>
    ''' Written by the Datos pass of ArmaRegistro and read right after by CopiaDatos to look up an
    ''' existing Datos row.
    ''' </summary>
    Private PatenteVehiculo As String
    ''' <summary>
    ''' Built alongside each INSERT; CopiaDatos uses the Pagos version, with a WHERE IdPago
    ''' appended, when the period already exists.
    ''' </summary>
    Private SqlUpdate As String
    ''' <summary>
    ''' Result of the plate lookup in the Datos pass; it stays set through the Pagos pass of the
    ''' same line and links its payments.
    ''' </summary>
    Private lngIdDato As Long
    Private lngIdPago As Long

    ''' <summary>
    ''' Also shown in the error message when a statement fails, so the user can see the exact SQL.
    ''' </summary>
    Private SQLRegistro As String
    '-----------------------------------------------------------------------

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The base load runs first so the controls exist before they are filled.
        MyBase.OnLoad(e)

        Try
            ' Fills the number of years from Publicos before the date range is computed, because
            ' CalcularRangoDeAnios parses this text box.
            txtCantAños.Text = Publicos.CantidadAñosEliminar

            Call CalcularRangoDeAnios()

            ' From here on, changes to dtpFechaHasta recompute the range; until then they are
            ' ignored.
            _estacargando = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the whole import in a fixed order: validation, line count, reset of modification marks,
    ''' per-line copy, and then four reconciliation UPDATEs. Those last steps rely on the NULL marks
    ''' set by the reset.
    ''' </summary>
    Private Sub tsbIniciar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbIniciar.Click
        ' This local instance is used only for GetMaximo here; CopiaDatos uses the form-level
        ' oPagos.
        Dim oPagos As New Brivitia.Dominios.Reglas.Pagos

        Dim Linea As String
        Dim Datos As Array
        Dim Pasos As Short

        prgPeriodos.Value = 0

        ' Nothing happens when no file is chosen, and the buttons stay enabled.
        If txtArchivoOrigen.Text.Trim = "" Then Exit Sub

        If Not My.Computer.FileSystem.FileExists(txtArchivoOrigen.Text) Then
            MessageBox.Show("ATENCION: El archivo a Importar NO Existe", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Both buttons stay disabled during the run and are re-enabled on every exit path below.
        tsbIniciar.Enabled = False
        tsbSalir.Enabled = False

        Try
            ' IDs for new rows continue from the current maximum of each table.
            lngUltDatos = oDatos.GetMaximo
            lngUltPagos = oPagos.GetMaximo

            prgTablas.Value = 0
            prgRegistros.Value = 0
            prgPeriodos.Value = 0

            'VALIDACIONES INICIALES: CANTIDAD DE COLUMNAS ES VALIDA?
            intRegistros = 0

            Using SR As New StreamReader(txtArchivoOrigen.Text)
                Application.DoEvents()
                Linea = SR.ReadLine
                ' Splits the first line only. Field 18 must name the locality, and every later
                ' line is imported under that same locality.
                Datos = Linea.Split(";")

                ' On failure ValidacionesIniciales has already shown the reason, so only the
                ' buttons are restored here.
                If Not ValidacionesIniciales(Datos) Then
                    tsbIniciar.Enabled = True
                    tsbSalir.Enabled = True
                    Exit Sub
                End If

                'VERIFICACION PARA SABER SI ESTA SEGURO CONTINUAR CON EL PROCESO
                If MessageBox.Show("¿ Desea comenzar el proceso de Importación ?", Me.Text, MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                    tsbIniciar.Enabled = True
                    tsbSalir.Enabled = True
                    Exit Sub
                End If

                Me.Cursor = Cursors.WaitCursor

                ' The first line was read before the loop, so it is counted too; a file of 3 lines
                ' gives intRegistros = 3.
                Do While Linea IsNot Nothing
                    intRegistros += 1

                    Linea = SR.ReadLine()
                Loop

            End Using

            '------------------------------------------------------
            'Actualizo la BD para dejar todo en condiciones
            '------------------------------------------------------
            SQLRegistro = "UPDATE Datos SET FechaUltimaModificacion = NULL"
            SQLRegistro += " , TotalDeuda = 0"
            SQLRegistro += " WHERE IdLocalidad = " & intLocalidad.ToString
            ' Clearing FechaUltimaModificacion marks every Datos row of the locality as unseen.
            ' Rows matched by the file get getdate() again, and later steps treat rows still NULL
            ' as absent from the file.
            oDatos.SetRegistro(SQLRegistro)

            SQLRegistro = "UPDATE Pagos SET FechaUltimaModificacion = NULL"
            SQLRegistro += " WHERE IdLocalidad = " & intLocalidad.ToString
            SQLRegistro += " AND FechaCobro IS NULL"
            ' Only uncollected payments are reset. Collected ones keep their date, so the step at
            ' the end that marks unseen payments as collected leaves them alone.
            oDatos.SetRegistro(SQLRegistro)

            intRegActual = 0
            ' The second read processes every line, including the first one that was validated.
            Using SR As New StreamReader(txtArchivoOrigen.Text)
                Linea = SR.ReadLine
                Do While Linea IsNot Nothing
                    intRegActual += 1

                    prgRegistros.Value = (intRegActual / intRegistros) * 100
                    lblAvanceRegistros.Text = intRegActual.ToString & " / " & intRegistros
                    Application.DoEvents()

                    Datos = Linea.Split(";")

                    ' Each line yields one Datos statement plus one statement per period it lists.
                    CopiaDatos(Datos, Pasos)

                    Linea = SR.ReadLine()
                Loop
            End Using

            'Actualizo la BD para dejar todo en condiciones
            MsgBox("Se procederá a Marcar como Facturada los periodos ya cobrados...", MsgBoxStyle.Exclamation)
            SQLRegistro = "UPDATE Pagos SET DarDeBaja = 'True'"
            SQLRegistro += " WHERE IdLocalidad = " & intLocalidad.ToString
            SQLRegistro += "  AND FechaCobro IS NOT NULL  "
            ' Flags every already collected payment of the locality with DarDeBaja = True.
            oDatos.SetRegistro(SQLRegistro)

            MsgBox("Se procederá a Marcar como COBRADA la Deuda de lo NO importado...", MsgBoxStyle.Exclamation)
            SQLRegistro = "UPDATE Pagos SET "
            SQLRegistro += " DarDeBaja = 'False', "
            SQLRegistro += " ImporteCobrado = ImporteAproximado, "
            SQLRegistro += " FechaCobro = GETDATE() "
            SQLRegistro += " WHERE IdLocalidad = " & intLocalidad.ToString
            SQLRegistro += "   AND FechaUltimaModificacion IS NULL AND FechaCobro IS NULL"
            ' Uncollected payments that the file did not touch still have a NULL mark; they are
            ' closed as collected for their approximate amount with today's date.
            oDatos.SetRegistro(SQLRegistro)

            MsgBox("Se procederá a Calcular la Deuda de lo importado...", MsgBoxStyle.Exclamation)
            SQLRegistro = "UPDATE Datos "
            SQLRegistro += "SET Datos.TotalDeuda = "
            SQLRegistro += "         (SELECT SUM(ImporteAproximado) FROM Pagos P"
            SQLRegistro += "         WHERE Datos.IdDato = P.IdDato"
            SQLRegistro += "           AND P.ImporteCobrado = 0)"
            SQLRegistro += "         WHERE IdLocalidad = " & intLocalidad.ToString
            SQLRegistro += "  AND EXISTS"
            SQLRegistro += "        (SELECT * FROM Pagos P"
            SQLRegistro += "          WHERE Datos.IdDato = P.IdDato"
            SQLRegistro += "            AND P.ImporteCobrado = 0)"
            ' Debt is the sum of approximate amounts with ImporteCobrado = 0, and only Datos rows
            ' that have such a payment are updated. All others keep the 0 set by the reset.
            oDatos.SetRegistro(SQLRegistro)

            MsgBox("Se procederá a Desactivar las Alertas de lo NO importado en el Rango de Años...", MsgBoxStyle.Exclamation)
            SQLRegistro = "UPDATE Alertas SET Desactivar = 'True'"
            SQLRegistro += " WHERE PrioridadAlta = 'False'"
            SQLRegistro += "   AND IdDato IN "
            SQLRegistro += " (SELECT P.IdDato FROM Pagos P "
            SQLRegistro += "  INNER JOIN Datos D ON D.Iddato = P.IdDato"
            SQLRegistro += "   WHERE P.IdLocalidad = " & intLocalidad.ToString
            SQLRegistro += "    AND P.FechaUltimaModificacion IS null"
            SQLRegistro += "    AND D.TotalDeuda = 0 )"
            ' Deactivates low-priority alerts for people who have some payment the file did not
            ' touch and whose recomputed debt is 0.
            oDatos.SetRegistro(SQLRegistro)

            Me.Cursor = Cursors.Arrow
            MessageBox.Show("!!! Proceso Finalizado EXITOSAMENTE !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            tsbIniciar.Enabled = True
            tsbSalir.Enabled = True

            ' The form closes after a successful run.
            Me.Close()


        Catch ex As Exception
            ' Errors rethrown from CopiaDatos, or from the reads and setup above, end here; the
            ' form closes in this case too.
            Application.DoEvents()
            Me.Cursor = Cursors.Arrow
            MessageBox.Show("Problemas: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

            tsbIniciar.Enabled = True
            tsbSalir.Enabled = True
            Me.Close()
        End Try

    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Lets the user pick the source file and clears the locality label, which is filled again by
    ''' validation.
    ''' </summary>
    Private Sub cmdArchivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdArchivo.Click
        Dim ArchivoDatos As System.IO.Stream = Nothing
        Dim DialogoArchivo As New OpenFileDialog

        ' Set standard file dialog properties
        lblNombreLocalidad.Text = ""
        With DialogoArchivo
            .InitialDirectory = "C:\Temp"
            .Filter = "Archivos de Texto (*.txt)|*.txt| Todos los Archivos (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
        End With

        If DialogoArchivo.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                ' The file is opened only to check that it can be read; only its path is kept, and
                ' the stream is closed in Finally.
                ArchivoDatos = DialogoArchivo.OpenFile()
                If (ArchivoDatos IsNot Nothing) Then
                    txtArchivoOrigen.Text = DialogoArchivo.FileName
                End If
            Catch Ex As System.Exception
                MessageBox.Show("ATENCION: No se puede leer el archivo. Error: " & Ex.Message)
            Finally
                ' Deshecha el flujo. 
                If ArchivoDatos IsNot Nothing Then
                    ArchivoDatos.Close()
                End If
            End Try
        End If
    End Sub

#Region "Mios"

    ''' <summary>
    ''' Keeps dtpFechaDesde in step with the end date once loading is over.
    ''' </summary>
    Private Sub dtpFechaHasta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaHasta.ValueChanged
        Try

            If Not _estacargando Then
                Call CalcularRangoDeAnios()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the locality named in field 18 of the first line. It must match exactly one locality
    ''' row and exactly one municipio row. On success it sets intLocalidad and shows "Id - Name" in
    ''' lblNombreLocalidad.
    ''' </summary>
    Private Function ValidacionesIniciales(ByRef pVectorDatos As Array) As Boolean

        Dim oLocalidades As New Brivitia.Reglas.Localidades
        Dim oMunicipios As New Brivitia.Dominios.Reglas.Municipios
        Dim Tabla As DataTable = Nothing
        Dim XTitulo As String

        lblNombreLocalidad.Text = ""

        ' Field 18 is trimmed before the lookup by name.
        Tabla = oLocalidades.GetPorNombre(pVectorDatos(18).ToString.Trim)

        If Tabla.Rows.Count = 0 Then
            MessageBox.Show("ATENCION: La Localidad '" & pVectorDatos(18).ToString.Trim & "' NO Existe o tiene CP en Cero", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If Tabla.Rows.Count > 1 Then
            MessageBox.Show("ATENCION: La Localidad '" & pVectorDatos(18).ToString.Trim & "' tiene " & Tabla.Rows.Count.ToString & " registros en el sistema, solo debe existir 1", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' Taken from the single matching row; every statement built later depends on this value.
        intLocalidad = Tabla.Rows(0).Item("IdLocalidad")
        XTitulo = intLocalidad.ToString & " - " & Tabla.Rows(0).Item("NombreLocalidad")

        ' The municipio lookup uses the locality ID, not the name.
        Tabla = oMunicipios.GetPorLocalidad(intLocalidad)

        If Tabla.Rows.Count = 0 Then
            MessageBox.Show("ATENCION: El Municipio de la Localidad '" & pVectorDatos(18).ToString.Trim & "' NO Existe", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If Tabla.Rows.Count > 1 Then
            MessageBox.Show("ATENCION: El Municipio de la Localidad '" & pVectorDatos(18).ToString.Trim & "' tiene " & Tabla.Rows.Count.ToString & " registros en el sistema, solo debe existir 1", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If


        lblNombreLocalidad.Text = XTitulo
        Return True
    End Function

    ''' <summary>
    ''' The returned name becomes lblTablaDestino.Text, and ArmaRegistro switches on that label, so
    ''' these strings must match its Case labels.
    ''' </summary>
    Private Function TablaGraba(ByRef pPasoTabla As Short) As String
        'pPasoTabla=1  -->> Datos
        'pPasoTabla=2  -->> Pagos
        'pPasoTabla= XXX -->> XXX

        Select Case pPasoTabla
            Case 1
                Return "Datos"
            Case 2
                Return "Pagos"
            Case Else
                Return "XXX"
        End Select

    End Function


    ''' <summary>
    ''' Writes one line in two passes. Pass 1 builds a single Datos statement, and pass 2 builds one
    ''' Pagos statement per period. For a line with 3 periods that means 4 calls to SetRegistro. The
    ''' pPasoTabla argument is not read.
    ''' </summary>
    Public Sub CopiaDatos(ByVal pDatos As Array, ByVal pPasoTabla As Short)

        Dim X As Short
        Dim IdPeriodo As Long
        Dim strPeriodo As String


        ' The Datos pass always runs exactly once.
        lngPeriodos = 1
        For X = 1 To 2

            lblTablaDestino.Text = TablaGraba(X)

            lblAvanceTablas.Text = X.ToString & " / 2"
            ' The table bar shows 50 for Datos and 100 for Pagos.
            prgTablas.Value = (X * 100) / 2
            Application.DoEvents()

            ' Field 21 holds the period count; a non-numeric value throws before any period is
            ' built.
            If X = 2 Then lngPeriodos = Long.Parse(pDatos(21).ToString)

            SQLRegistro = ""

            For IdPeriodo = 1 To lngPeriodos
                Try
                    lblAvancePeriodos.Text = IdPeriodo.ToString & " / " & lngPeriodos.ToString
                    ' For example, period 3 of 12 sets the bar to 25.
                    prgPeriodos.Value = ((IdPeriodo * 100) / lngPeriodos)
                    Application.DoEvents()

                    ' ArmaRegistro reads lblTablaDestino, set just above, to decide which table's
                    ' statement to build; it also updates PatenteVehiculo, SqlUpdate and the ID
                    ' counters.
                    SQLRegistro = ArmaRegistro(pDatos, IdPeriodo)

                    If X = 1 Then
                        ' The lookup runs after ArmaRegistro, which has already set
                        ' PatenteVehiculo from this line and consumed a new IdDato.
                        lngIdDato = oDatos.GetPorPatenteLocalidad(PatenteVehiculo, intLocalidad)
                        If lngIdDato > 0 Then
                            ' For an existing person, the INSERT is replaced by an update that
                            ' only refreshes the modification mark, so the row counts as seen.
                            SQLRegistro = "UPDATE Datos SET FechaUltimaModificacion = getdate()"
                            SQLRegistro += " WHERE IdDato = " & lngIdDato.ToString
                        End If
                    Else
                        ' The period key is "year-month" from the block at 18 + 4 * IdPeriodo;
                        ' period 1 reads fields 22 and 23.
                        strPeriodo = pDatos(18 + (4 * IdPeriodo)).ToString.Trim & "-" & pDatos(19 + (4 * IdPeriodo)).ToString.Trim

                        lngIdPago = oPagos.Existe(lngIdDato, strPeriodo)

                        ' For an existing period, the UPDATE touches it only if it is still
                        ' uncollected. A collected period is left unchanged, and no INSERT is
                        ' issued either.
                        If lngIdPago > 0 Then
                            SQLRegistro = SqlUpdate
                            SQLRegistro += " WHERE IdPago = " & lngIdPago.ToString
                            SQLRegistro += " AND FechaCobro IS NULL"
                        End If
                    End If
                    ' Runs whichever statement is left: the INSERT, or the UPDATE chosen above.
                    oDatos.SetRegistro(SQLRegistro)

                Catch ex As Exception
                    MsgBox("Problemas: " & ex.Message & vbCr & SQLRegistro)
                    ' If the user answers Yes, the import skips this statement and goes on; if No,
                    ' the rethrown exception aborts the whole import in tsbIniciar_Click.
                    If MessageBox.Show("¿ Continua con la importacion de Datos ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then
                        Throw New Exception(ex.Message)
                    End If
                End Try
            Next

        Next

    End Sub

    ''' <summary>
    ''' Returns an INSERT for the table named in lblTablaDestino and, as a side effect, builds the
    ''' matching UPDATE in SqlUpdate. With any other label text, both parts stay empty and the
    ''' result is just ")".
    ''' </summary>
    Private Function ArmaRegistro(ByRef pDatos As Array, _
                                  ByVal pPeriodo As Long) As String
        Dim Query1 As String
        Dim Query2 As String
        Dim xString As String = ""
        Dim strTitular As String

        Query1 = ""
        Query2 = ""
        Try
            Select Case Me.lblTablaDestino.Text

                Case "Datos"
                    Query1 = "INSERT INTO Datos (IdDato, Titular, Domicilio, IdLocalidad, Telefono, MarcaVehiculo, AnioVehiculo, "
                    Query1 += "PatenteVehiculo, MotorVehiculo, ChasisVehiculo, IdEstadoRegistro, FechaUltimaModificacion, "
                    Query1 += "Documento, Titular2, Domicilio2, IdLocalidad2, Telefono2, IdTipoVehiculo, TotalDeuda)"
                    Query1 += " VALUES ("

                    SqlUpdate = "UPDATE Datos SET "

                    ' The ID is consumed even if CopiaDatos later replaces the INSERT with an
                    ' update.
                    lngUltDatos = lngUltDatos + 1
                    lngIdPatente = lngUltDatos
                    Query2 = lngUltDatos.ToString & ", "

                    '-->> TITULAR
                    strTitular = (pDatos(7).ToString.Replace("'", "´")).ToString.Trim
                    ' Quotes in text fields become ´ so they do not end the SQL literal, and text
                    ' is cut to 50 characters.
                    Query2 += "'" & Microsoft.VisualBasic.Left(strTitular.Trim, 50) & "', "
                    SqlUpdate += " Titular = '" & Microsoft.VisualBasic.Left(strTitular.Trim, 50) & "', "

                    '-->> DOMICILIO
                    strTitular = (pDatos(13).ToString.Replace("'", "´")).ToString.Trim
                    Query2 += "'" & Microsoft.VisualBasic.Left(strTitular.Trim, 50) & "', "
                    SqlUpdate += " Domicilio = '" & Microsoft.VisualBasic.Left(strTitular.Trim, 50) & "', "

                    '-->> LOCALIDAD
                    Query2 += intLocalidad.ToString & ", "

                    '-->> TELEFONO
                    Query2 += "null, "
                    SqlUpdate += " Telefono = NULL, "

                    '-->> MARCA
                    strTitular = (pDatos(14).ToString.Replace("'", "´")).ToString.Trim
                    Query2 += "'" & Microsoft.VisualBasic.Left(strTitular.Trim, 50) & "', "
                    SqlUpdate += " MarcaVehiculo = '" & Microsoft.VisualBasic.Left(strTitular.Trim, 50) & "', "

                    '-->> AÑO
                    Query2 += Long.Parse(pDatos(3).ToString.Trim).ToString & ", "
                    SqlUpdate += " AnioVehiculo = " & Long.Parse(pDatos(3).ToString.Trim).ToString & ", "

                    '-->> PATENTE
                    PatenteVehiculo = pDatos(1).ToString.Trim.Substring(0, pDatos(1).ToString.Trim.Length - 2)
                    ' The plate is field 1 minus its last two characters; for example, "ABC12345"
                    ' becomes "ABC123". A value shorter than 2 characters throws.
                    Query2 += "'" & PatenteVehiculo.Replace("'", "''") & "', "

                    '-->> MOTOR
                    Query2 += " null, "
                    SqlUpdate += " MotorVehiculo = NULL, "

                    '-->> CHASIS
                    Query2 += " null, "
                    SqlUpdate += " ChasisVehiculo = NULL, "

                    '-->> ESTADO
                    Query2 += "1, "
                    SqlUpdate += " IdEstadoRegistro = 1, "

                    '-->>FECHA
                    Query2 += "getdate(), "
                    SqlUpdate += " FechaUltimaModificacion = getdate(), "

                    '-->>DOCUMENTO
                    Query2 += "'" & pDatos(9).ToString.Trim.Substring(1).Replace("'", "''") & "', "
                    ' Field 9 loses its first character before it is stored as Documento; an empty
                    ' field throws.
                    SqlUpdate += " Documento = '" & pDatos(9).ToString.Trim.Substring(1).Replace("'", "''") & "', "

                    '-->> TITULAR 2
                    strTitular = (pDatos(7).ToString.Replace("'", "´")).ToString.Trim
                    Query2 += "'" & Microsoft.VisualBasic.Left(strTitular.Trim, 50) & "', "
                    SqlUpdate += " Titular2 = '" & Microsoft.VisualBasic.Left(strTitular.Trim, 50) & "', "

                    '-->> DOMICILIO2
                    strTitular = (pDatos(13).ToString.Replace("'", "´")).ToString.Trim
                    Query2 += "'" & Microsoft.VisualBasic.Left(strTitular.Trim, 50) & "', "
                    SqlUpdate += " Domicilio2 = '" & Microsoft.VisualBasic.Left(strTitular.Trim, 50) & "', "

                    '-->> LOCALIDAD2
                    Query2 += intLocalidad.ToString & ", "
                    SqlUpdate += " IdLocalidad2 = " & intLocalidad.ToString & ", "

                    '-->> TELEFONO2
                    Query2 += "null, "
                    SqlUpdate += " Telefono2 = NULL "

                    '-->> TIPO de VEHICULO
                    strTitular = TipoVehiculo(pDatos(1).ToString.Trim.Substring(0, pDatos(1).ToString.Trim.Length - 2))
                    ' The type code is placed in the statement unquoted, because TipoVehiculo
                    ' returns a digit.
                    Query2 += strTitular & ", "

                    '-->> DEUDA
                    Query2 += "0"
                    SqlUpdate += " TotalDeuda = 0 "
                    ' The update matches by plate and locality, not by IdDato.
                    SqlUpdate += " WHERE PatenteVehiculo = '" & PatenteVehiculo.Replace("'", "''") & "' "
                    SqlUpdate += "   AND IdLocalidad = " & intLocalidad.ToString
                    'Fin Tabla de Datos

                Case "Pagos"
                    Query1 = "INSERT INTO Pagos (IdPago, IdDato, Periodo, FechaCobro, FechaPago, ImporteAproximado, "
                    Query1 += "ImporteCobrado, DarDeBaja, FechaActualizadoAl, FechaUltimaModificacion, Documento, FechaVencimiento, "
                    Query1 += "FechaCarta1, FechaCarta2, FechaCarta3, IdLocalidad, IdLocalidad2, FechaLiquidacion)"
                    Query1 += " VALUES ("

                    SqlUpdate = "UPDATE Pagos SET "

                    lngUltPagos = lngUltPagos + 1
                    ' Consumed even when the period already exists and an UPDATE is run instead.
                    Query2 = lngUltPagos.ToString & ", "

                    ' Links the payment to the existing person when the Datos lookup found one;
                    ' otherwise it uses the ID just given to the new Datos row.
                    If lngIdDato > 0 Then
                        Query2 += lngIdDato.ToString & ", "
                    Else
                        Query2 += lngIdPatente.ToString & ", "
                    End If

                    'PERIODO ANO-MES
                    strIdPeriodoAnio = pDatos(18 + (4 * pPeriodo)).ToString.Trim
                    ' Period p uses fields 18+4p to 21+4p: year, month, instalment and interest.
                    strIdPeriodoMes = pDatos(19 + (4 * pPeriodo)).ToString.Trim
                    lblPeriodoActual.Text = strIdPeriodoAnio & "-" & strIdPeriodoMes
                    Query2 += "'" & (strIdPeriodoAnio & "-" & strIdPeriodoMes).Replace("'", "''") & "', "


                    'FECHA COBRO y FECHA PAGO quedan en vacio
                    Query2 += "null, "
                    Query2 += "null, "

                    'IMPORTE APROXIADO Y ACTUALIZACION DE DEUDA
                    decImpCuota = Decimal.Parse(pDatos(20 + (4 * pPeriodo)).ToString) / 100
                    decImpInteres = Decimal.Parse(pDatos(21 + (4 * pPeriodo)).ToString) / 100
                    ' For example, "12345" and "500" give 123.45 + 5.00 = 128.45.
                    Query2 += Decimal.Round(decImpCuota + decImpInteres, 2).ToString & ", "
                    SqlUpdate += " ImporteAproximado = " & Decimal.Round(decImpCuota + decImpInteres, 2).ToString & ", "

                    '0 (cero) a todos los PAGOS ingresados, para luego, sumarizar caulquier ingreso ya que algunos vienen con letras como saldos viejos o consolidados
                    Query2 += "0, "

                    'INDICA QUE NO VA A HACER DE BAJA 
                    Query2 += "0, "

                    '-->>FECHA esta es la actualizada o vencimiento 
                    Query2 += "'" & Date.Now.ToString("yyyyMMdd") & "', "
                    ' FechaActualizadoAl gets today as yyyyMMdd, and the modification mark gets
                    ' the server date.
                    Query2 += "getdate(), "
                    SqlUpdate += " FechaUltimaModificacion = getdate()"

                    '-->>DOCUMENTO
                    Query2 += "'" & pDatos(9).ToString.Trim.Substring(1).Replace("'", "''") & "', "

                    '=======================================================
                    Query2 += "null, "
                    Query2 += "null, "
                    Query2 += "null, "
                    Query2 += "null, "

                    '-->> LOCALIDAD
                    Query2 += intLocalidad.ToString & ", "

                    '-->> LOCALIDAD CALCULAR
                    Query2 += intLocalidad.ToString & ", "

                    '-->>FECHA LIQUIDACION
                    Query2 += "null"
                    'Fin Tabla de Pagos
            End Select


        Catch ex As Exception
            MsgBox("Problemas: " & ex.Message)
            Throw
        End Try

        ' Only the parenthesis that closes VALUES is added here; Query2 already ends with the last
        ' value.
        xString = Query1 & Query2 & ")"

        'Retorno el string armado para ser insertado
        Return xString

    End Function

    ''' <summary>
    ''' Classifies a plate by the pattern of letters and digits for lengths 6, 7 and 8, and returns
    ''' the code as a string. It returns "9" for any other length or pattern.
    ''' </summary>
    Private Function TipoVehiculo(ByVal patente As String) As String

        Dim k, xlargo As Int16
        Dim vLetras(10) As String
        Dim xTipo As String

        xlargo = patente.Length

        For k = 0 To xlargo - 1
            ' Anything that is not a digit, including a space, is marked "C".
            If InStr("0123456789", patente(k).ToString) = 0 Then
                vLetras(k) = "C"
            Else
                vLetras(k) = "N"
            End If
        Next

        ' The default, returned when no case below matches.
        xTipo = "9"
        'TIPOS 
        '<<UNO: PICKUP O CAMION >>
        '<<DOS: VEHICULO VIEJO O BICICLETA >>
        '<<TRES: BICICLETA O MOTO>>
        '<<CUATRO: CICLOMOTOR/MOTOCICLETA>>  
        Select Case xlargo
            ' For example, "ABC123" is CCCNNN and gives "1".
            Case 6  'PICKUPS Y CAMIONETAS
                If vLetras(0) = "C" And vLetras(1) = "C" And vLetras(2) = "C" And
                   vLetras(3) = "N" And vLetras(4) = "N" And vLetras(5) = "N" Then
                    xTipo = "1"
                End If
            ' For example, "A1234567" gives "2" and "A1234BCD" gives "3".
            Case 8 'bicicleta
                If vLetras(0) = "C" And vLetras(1) = "N" And vLetras(2) = "N" And
                   vLetras(3) = "N" And vLetras(4) = "N" And vLetras(5) = "N" And
                   vLetras(6) = "N" And vLetras(7) = "N" Then
                    xTipo = "2"
                ElseIf vLetras(0) = "C" And vLetras(1) = "N" And vLetras(2) = "N" And
                       vLetras(3) = "N" And vLetras(4) = "N" And vLetras(5) = "C" And
                       vLetras(6) = "C" And vLetras(7) = "C" Then
                    xTipo = "3"
                End If
            Case 7
                ' Position 2 must be an actual space, checked on the character itself, because
                ' vLetras marks a space as "C"; for example, "AB 1234" gives "4".
                If vLetras(0) = "C" And vLetras(1) = "C" And patente(2).ToString = " " And
                    vLetras(3) = "N" And vLetras(4) = "N" And vLetras(5) = "N" And
                   vLetras(6) = "N" Then
                    xTipo = "4"
                ElseIf vLetras(0) = "C" And vLetras(1) = "C" And
                       vLetras(2) = "N" And vLetras(3) = "N" And vLetras(4) = "N" And
                       vLetras(5) = "C" And vLetras(6) = "C" Then
                    ' For example, "AB123CD" gives "1", and "A123BCD" matches the next branch and
                    ' gives "3".
                    xTipo = "1"
                ElseIf vLetras(0) = "C" And vLetras(1) = "N" And
                       vLetras(2) = "N" And vLetras(3) = "N" And vLetras(4) = "C" And
                       vLetras(5) = "C" And vLetras(6) = "C" Then
                    xTipo = "3"
                End If
        End Select

        Return xTipo

    End Function

    ''' <summary>
    ''' Sets the start date so the range covers txtCantAños calendar years ending in the year of
    ''' dtpFechaHasta.
    ''' </summary>
    Private Sub CalcularRangoDeAnios()
        Dim cantidad As Integer = 0

        ' Text that is not a number throws here, and the callers report it in a message box.
        cantidad = Integer.Parse(txtCantAños.Text)

        ' With a value of 5 the start moves back 4 years, so the end year counts as the fifth
        ' year.
        dtpFechaDesde.Value = dtpFechaHasta.Value.AddYears(0 - cantidad + 1)

    End Sub

#End Region


End Class
End Namespace
