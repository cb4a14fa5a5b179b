' Reads a range of cells from an Excel workbook, checks each row as a boat record and hands the
' accepted rows to the rules layer for import. btnExaminar picks the file and btnMostrar checks
' the file and range before calling Mostrar. Mostrar opens the workbook through AbrirExcel, fills
' a DataSet and builds one grid row per sheet row in the table from CrearDT. Each row gets an
' action, an Importa flag and its error messages, and the result is bound to dgvDetalle.
' tsbImportar then passes that bound table to ImportarDatos, and EmbarcacionesConError carries the
' count of rejected rows from Mostrar to the import confirmation.
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports System.IO
Imports System.Data.OleDb
Imports Brivitia.Win.Extensiones
Imports Brivitia.Controles
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente

Public Class ImportarEmbarcacionesExcel

    Inherits BaseForm

    ''' <summary>
    ''' Placeholder shown in the range box. btnMostrar treats it, unchanged, the same as an empty
    ''' box, so the user must type a real range before anything is read.
    ''' </summary>
    Const RangoCeldasDefault As String = "An : Xn"

    Dim _publicos As Publicos

    Dim ConexionExcel As OleDbConnection

    ''' <summary>
    ''' Range already wrapped in brackets by btnMostrar, such as "[A2:X50]". Mostrar uses it
    ''' directly as the table name in its SELECT.
    ''' </summary>
    Dim RangoExcel As String
    ''' <summary>
    ''' Zero-based positions of each field inside the selected range. The 24 indexes, 0 to 23, cover
    ''' columns A to X, which matches the width of the default range text. Changing the sheet layout
    ''' means changing these numbers, not the grid columns from CrearDT.
    ''' </summary>
    Dim ColumnaCodigoEmbarcacion As Integer = 0
    Dim ColumnaNombreEmbarcacion As Integer = 1
    Dim ColumnaNombreCategoriaEmbarcacion As Integer = 2
    Dim ColumnaFechaAlta As Integer = 3
    Dim ColumnaTipoMatricula As Integer = 4
    Dim ColumnaNumeroMatricula As Integer = 5
    Dim ColumnaCodigoCama As Integer = 6
    Dim ColumnaNombreMarcaEmbarcacion As Integer = 7
    Dim ColumnaNombreModeloEmbarcacion As Integer = 8
    Dim ColumnaEslora As Integer = 9
    Dim ColumnaManga As Integer = 10
    Dim ColumnaPuntal As Integer = 11
    Dim ColumnaAlturaTotal As Integer = 12
    Dim ColumnaColor As Integer = 13
    Dim ColumnaAnio As Integer = 14
    Dim ColumnaNumeroSerieCasco As Integer = 15
    Dim ColumnaObservacion As Integer = 16
    Dim ColumnaNombreMarcaMotor As Integer = 17
    Dim ColumnaPotenciaMotor As Integer = 18
    Dim ColumnaNumeroSerieMotor As Integer = 19
    Dim ColumnaModeloMotor As Integer = 20
    Dim ColumnaTipoCombustible As Integer = 21
    Dim ColumnaCodigoCliente As Integer = 22
    Dim ColumnaTipoCliente As Integer = 23

    ''' <summary>
    ''' Count of rows that failed validation in the last Mostrar. It is reset at the start of each
    ''' run and may be zeroed again when the filters keep every invalid row out of the grid.
    ''' tsbImportar uses it for its warning and to work out how many rows were imported.
    ''' </summary>
    Dim EmbarcacionesConError As Integer
    ''' <summary>
    ''' Evita verificar el estado del producto durante la carga
    ''' del formulario o de los valores predeterminados
    ''' </summary>
    ''' <remarks></remarks>
    Dim _estaCargando As Boolean = True

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)

        TryCatched(Me,
            Sub()
                _publicos = New Publicos

                'Accion
                cboAccion.Items.Insert(0, "Todas")
                cboAccion.Items.Insert(1, "Altas")
                cboAccion.Items.Insert(2, "Modificar")

                'Estado
                cboEstado.Items.Insert(0, "Todos")
                cboEstado.Items.Insert(1, "Validos")
                cboEstado.Items.Insert(2, "Invalidos")

                'Descripcion Corte
                cmbDescripcionCorte.Items.Insert(0, "No Cortar")
                cmbDescripcionCorte.Items.Insert(1, "Cortar")
                cmbDescripcionCorte.Items.Insert(2, "Avisar y Cortar")

                CargarValoresIniciales()

                _estaCargando = False
            End Sub)
    End Sub

    ''' <summary>
    ''' F5 triggers the same path as the Refresh button. Returning True marks the key as handled so
    ''' it goes no further, and every other key goes to the base form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.F5 Then
            tsbRefrescar.PerformClick()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Return True
    End Function

    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        TryCatched(Me, Sub()
                           CargarValoresIniciales()
                       End Sub)
    End Sub

    Private Sub tsbImportar_Click(sender As Object, e As EventArgs) Handles tsbImportar.Click
        TryCatched(Me, Sub()
                           ' Nothing has been loaded yet, so there is nothing to import.
                           If dgvDetalle.RowCount = 0 Then Exit Sub
                           ' Rows whose Importa flag is False stay in the table but are not
                           ' imported, so the user must confirm before a partial import goes
                           ' ahead.
                           If EmbarcacionesConError > 0 Then
                               If MessageBox.Show("ATENCION: Existen " + EmbarcacionesConError.ToString + " Embarcaciones que NO se Importarán. ¿ Confirma el proceso ?", Me.Text,
                                                  MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
                           End If
                           Me.ImportarDatos()
                           ' The reported number is the grid row count minus the invalid count.
                           ' For example, 40 shown rows with 3 invalid gives 37.
                           Me.ShowMessage(String.Format("Se importaron {0} Embarcaciones EXITOSAMENTE !!!",
                                                        (dgvDetalle.RowCount - EmbarcacionesConError)))
                           Me.prbImportando.Value = 0
                       End Sub)
    End Sub

    Private Sub tsbSalir_Click(sender As Object, e As EventArgs) Handles tsbSalir.Click
        TryCatched(Me, Sub()
                           Me.Close()
                       End Sub)
    End Sub

    ''' <summary>
    ''' The chosen file is opened only to confirm it can be read, then closed again in Finally. Only
    ''' its path is kept in txtArchivoOrigen, and the real read happens later in Mostrar.
    ''' </summary>
    Private Sub btnExaminar_Click(sender As Object, e As EventArgs) Handles btnExaminar.Click
        TryCatched(Me, Sub()
                           Dim myStream As Stream = Nothing
                           Dim openFileDialog0 As New OpenFileDialog()
                           openFileDialog0.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                           openFileDialog0.Filter = "Libro de Excel 97-2003 (*.xls)|*.xls|Libro de Excel 2007-2010 (*.xlsx)|*.xlsx|Todos los Archivos (*.*)|*.*"
                           openFileDialog0.FilterIndex = 1
                           openFileDialog0.RestoreDirectory = True
                           If openFileDialog0.ShowDialog() = Windows.Forms.DialogResult.OK Then
                               Try
                                   myStream = openFileDialog0.OpenFile()
                                   If (myStream IsNot Nothing) Then
                                       txtArchivoOrigen.Text = openFileDialog0.FileName
                                       txtRangoCeldas.Focus()
                                   End If
                               Catch ex As Exception
                                   MessageBox.Show("ATENCION: No se puede leer el archivo. Error: " & ex.Message)
                               Finally
                                   ' Check this again, since we need to make sure we didn't throw an exception on open.
                                   If (myStream IsNot Nothing) Then
                                       myStream.Close()
                                   End If
                               End Try
                           End If
                       End Sub)
    End Sub

    ''' <summary>
    ''' When the filter shows only invalid rows, every row in the grid would be rejected, so Import
    ''' is disabled. The check is skipped while the form is still loading.
    ''' </summary>
    Private Sub cboEstado_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEstado.SelectedIndexChanged
        TryCatched(Me, Sub()
                           If _estaCargando = False Then
                               tsbImportar.Enabled = cboEstado.Text <> "Invalidos"
                           End If
                       End Sub)
    End Sub

    ''' <summary>
    ''' An empty path does nothing at all. A missing file or an unchanged placeholder range stops
    ''' before any Excel connection is opened.
    ''' </summary>
    Private Sub btnMostrar_Click(sender As Object, e As EventArgs) Handles btnMostrar.Click
        TryCatched(Me, Sub()
                           If txtArchivoOrigen.Text.Trim <> "" Then
                               If Not My.Computer.FileSystem.FileExists(Me.txtArchivoOrigen.Text) Then
                                   MessageBox.Show("ATENCION: El archivo a Importar NO Existe", Me.Text,
                                                   MessageBoxButtons.OK, MessageBoxIcon.Error)
                                   Exit Sub
                               End If
                               ' Spaces and any closing bracket the user typed are removed, and
                               ' the result is wrapped in brackets. For example, "A2 : X50"
                               ' becomes "[A2:X50]".
                               RangoExcel = "[" + txtRangoCeldas.Text.Trim.Replace(" ", "").Replace("]", "") + "]"
                               If txtRangoCeldas.Text.Trim = "" Or txtRangoCeldas.Text.Trim = RangoCeldasDefault Then
                                   MsgBox("Debe indicar el rango de celdas a leer del archivo Excel")
                                   txtRangoCeldas.Focus()
                                   Exit Sub
                               End If
                               Me.Mostrar()
                           End If
                       End Sub)
    End Sub

    ''' <summary>
    ''' Resets the inputs and filters. If the grid is already bound to a DataTable, only its rows
    ''' are cleared, which keeps the binding and columns for the next Mostrar.
    ''' </summary>
    Private Sub CargarValoresIniciales()
        txtArchivoOrigen.Text = ""
        txtRangoCeldas.Text = RangoCeldasDefault
        cboAccion.SelectedIndex = 0
        cboEstado.SelectedIndex = 0
        cmbDescripcionCorte.SelectedIndex = 0
        If (TypeOf (dgvDetalle.DataSource) Is DataTable) Then
            CType(dgvDetalle.DataSource, DataTable).Rows.Clear()
        End If
        prbImportando.Value = 0
        tssRegistros.Text = dgvDetalle.Rows.Count.ToString + " Registros"
    End Sub

    ''' <summary>
    ''' Defines the grid and import table. The data columns are typed (Long, Date, Decimal,
    ''' Integer), and each value stored into a row is converted to that type. Importa holds the
    ''' row's validity, Accion holds "A", "M" or "X", and Mensaje holds the joined error text.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dt As New DataTable
        With dt
            With .Columns
                .Add("Importa", GetType(Boolean))
                .Add("Accion", GetType(String))
                .Add("CodigoEmbarcacion", GetType(Long))
                .Add("NombreEmbarcacion", GetType(String))
                .Add("NombreCategoriaEmbarcacion", GetType(String))
                .Add("FechaAlta", GetType(Date))
                .Add("TipoMatricula", GetType(String))
                .Add("NumeroMatricula", GetType(String))
                .Add("CodigoCama", GetType(String))
                .Add("NombreMarcaEmbarcacion", GetType(String))
                .Add("NombreModeloEmbarcacion", GetType(String))
                .Add("Eslora", GetType(Decimal))
                .Add("Manga", GetType(Decimal))
                .Add("Puntal", GetType(Decimal))
                .Add("AlturaTotal", GetType(Decimal))
                .Add("Color", GetType(String))
                .Add("Anio", GetType(Integer))
                .Add("NumeroSerieCasco", GetType(String))
                .Add("NombreMarcaMotor", GetType(String))
                .Add("PotenciaMotor", GetType(Integer))
                .Add("NumeroSerieMotor", GetType(String))
                .Add("NombreModeloMotor", GetType(String))
                .Add("DescripcionTipoCombustible", GetType(String))
                .Add("CodigoCliente", GetType(Long))
                .Add("TipoCliente", GetType(String))
                .Add("Observacion", GetType(String))
                .Add("Mensaje", GetType(String))
            End With
        End With
        Return dt
    End Function

    ''' <summary>
    ''' Picks the OLE DB provider from the file extension: ACE with "Excel 12.0 Xml" for .xlsx, and
    ''' Jet 4.0 with "Excel 8.0" and IMEX=1 for everything else. HDR=Yes makes the first row of the
    ''' range column headers, so data starts on the second row. The open connection is stored in
    ''' ConexionExcel for Mostrar to use and dispose.
    ''' </summary>
    Public Sub AbrirExcel(ByVal ArchivoXLS As String)
        Dim cadenaConexionExcel As String
        If ArchivoXLS.ToUpper.EndsWith(".XLSX") Then
            cadenaConexionExcel = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & ArchivoXLS & ";Extended Properties=""Excel 12.0 Xml;HDR=YES"";"
        Else
            cadenaConexionExcel = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ArchivoXLS + ";Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"";"
        End If
        ConexionExcel = New OleDbConnection(cadenaConexionExcel)
        ConexionExcel.Open()
    End Sub

    ''' <summary>
    ''' Reads a cell by position as trimmed text. A DBNull cell turns into an empty string through
    ''' ToString, so every emptiness check below works on strings. Straight apostrophes are replaced
    ''' by the acute accent character.
    ''' </summary>
    Private Function ValorExcel(drXls As DataRow, columna As Integer) As String
        Return drXls.Item(columna).ToString.Trim().Replace("'", "´")
    End Function

    ''' <summary>
    ''' Runs through every sheet row, adds error messages to a per-row list and clears
    ''' ValidaProducto on each failed check. The row keeps being filled after an error, so all
    ''' problems are reported together. Only rows that pass both filter combos are added to the
    ''' table that is then bound to the grid.
    ''' </summary>
    Private Sub Mostrar()
        Dim UltimaLinea As Integer = 0
        Dim Valor As Decimal = 0.0
        Dim ValorEntero As Integer = 0
        Try
            Dim mPubli As New Brivitia.Reglas.Publicos
            ' Import and Exit stay disabled while the workbook is read. Finally turns them back
            ' on, even when reading fails.
            tsbImportar.Enabled = False
            tsbSalir.Enabled = False
            'Limpiar Variables
            EmbarcacionesConError = 0
            '  Abrir el archivo Excel
            Dim tabla As DataTable = CrearDT()
            Dim ds As New DataSet()
            Dim ad As OleDbDataAdapter = Nothing
            ' Crear una nueva conexión

            Me.AbrirExcel(Me.txtArchivoOrigen.Text)

            ' The adapter and connection are disposed as soon as the DataSet is filled. Everything
            ' after this works on the in-memory copy only.
            Try
                ' Crear el data adapter
                ad = New OleDbDataAdapter("Select * From " & Me.RangoExcel, Me.ConexionExcel)
                ' Rellenar el DataSet
                ad.Fill(ds)
            Finally
                ' Cerrar el data adapter, si fuera necesario
                If ad IsNot Nothing Then
                    ad.Dispose()
                End If
                ' Cerrar la conexión, si fuera necesario
                If ConexionExcel IsNot Nothing Then
                    ConexionExcel.Dispose()
                End If
            End Try

            ' The progress bar maximum is the number of rows read, so UltimaLinea can step through
            ' it one row at a time up to the end.
            Me.prbImportando.Maximum = ds.Tables(0).Rows.Count
            Me.prbImportando.Minimum = 0
            Me.prbImportando.Value = 0

            For Each drXLS As DataRow In ds.Tables(0).Rows
                Dim ListaMensajes As New List(Of String)
                UltimaLinea = UltimaLinea + 1
                Me.prbImportando.Value = UltimaLinea
                ' Defaults to a new record ("A"). It becomes "M" when the code already exists and
                ' "X" when the row fails validation.
                Dim Accion As String = "A"
                ' Lets the form repaint the progress bar and stay responsive during the long loop
                ' on the UI thread.
                Application.DoEvents()
                Dim dr As DataRow = tabla.NewRow
                Dim ValidaProducto As Boolean = True
                Dim MensajeError As String = ""

                'Codigo Emb - OBLIGATORIO
                If String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaCodigoEmbarcacion)) Then
                    ValidaProducto = False
                    ListaMensajes.Add("Falta el Codigo de Embarcacion.")
                Else
                    If Not IsNumeric(ValorExcel(drXLS, ColumnaCodigoEmbarcacion)) Then
                        ValidaProducto = False
                        ListaMensajes.Add("Codigo de Embarcacion debe ser numérico.")
                    Else
                        ' The parsed code is stored first, and then the same stored value is used
                        ' to check whether the boat already exists. That check decides between
                        ' insert and update.
                        dr("CodigoEmbarcacion") = Long.Parse(ValorExcel(drXLS, ColumnaCodigoEmbarcacion))
                        Accion = IIf((New Reglas.Embarcaciones().ExistePorCodigo(Long.Parse(dr("CodigoEmbarcacion").ToString))),
                                     "M", "A").ToString
                    End If
                End If

                'Nombre Embarcacion - OBLIGATORIO
                If ValorExcel(drXLS, ColumnaNombreEmbarcacion) = "" Then
                    ValidaProducto = False
                    ListaMensajes.Add("Falta el Nombre de Embarcacion.")
                Else
                    dr("NombreEmbarcacion") = ValorExcel(drXLS, ColumnaNombreEmbarcacion)
                End If

                'Nombre Categoria Embarcacion 
                dr("NombreCategoriaEmbarcacion") = ValorExcel(drXLS, ColumnaNombreCategoriaEmbarcacion)
                If Not (New Brivitia.Reglas.CategoriasEmbarcaciones).ExistePorNombreExacto(dr("NombreCategoriaEmbarcacion").ToString) Then
                    ValidaProducto = False
                    ListaMensajes.Add("NO Existe la Categoria de embarcación")
                End If

                'Fecha Alta 
                If Not String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaFechaAlta)) Then
                    If IsDate(ValorExcel(drXLS, ColumnaFechaAlta)) Then
                        ' Date.Parse runs only after IsDate accepts the text. A missing date and a
                        ' bad date give separate messages.
                        dr("FechaAlta") = Date.Parse(ValorExcel(drXLS, ColumnaFechaAlta))
                    Else
                        ValidaProducto = False
                        ListaMensajes.Add("Fecha Alta Incorrecta")
                    End If
                Else
                    ValidaProducto = False
                    ListaMensajes.Add("Falta fecha de alta")
                End If

                If String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaTipoMatricula)) Then
                    ValidaProducto = False
                    ListaMensajes.Add("Falta el Tipo de Matrícula.")
                Else
                    dr("TipoMatricula") = ValorExcel(drXLS, ColumnaTipoMatricula)
                    If Not (New Brivitia.Reglas.TiposMatriculas).ExistePorNombreExacto(ValorExcel(drXLS, ColumnaTipoMatricula)) Then
                        ValidaProducto = False
                        ListaMensajes.Add("NO Existe el Tipo de Matrícula")
                    End If
                End If

                If String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaNumeroMatricula)) Then
                    ValidaProducto = False
                    ListaMensajes.Add("Falta el Número de Matrícula.")
                Else
                    dr("NumeroMatricula") = ValorExcel(drXLS, ColumnaNumeroMatricula)
                End If

                If String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaCodigoCama)) Then
                    ValidaProducto = False
                    ListaMensajes.Add("Falta la cama.")
                Else
                    dr("CodigoCama") = ValorExcel(drXLS, ColumnaCodigoCama)
                    If Not (New Reglas.Camas).ExistePorCodigoCama(ValorExcel(drXLS, ColumnaCodigoCama)) Then
                        ValidaProducto = False
                        ListaMensajes.Add("NO Existe la Cama")
                    End If
                End If

                If String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaNombreMarcaEmbarcacion)) Then
                    ValidaProducto = False
                    ListaMensajes.Add("Falta la marca de la embarcacion.")
                Else
                    dr("NombreMarcaEmbarcacion") = ValorExcel(drXLS, ColumnaNombreMarcaEmbarcacion)
                    If Not (New Brivitia.Reglas.MarcasEmbarcaciones()).ExistePorNombreMarca(ValorExcel(drXLS, ColumnaNombreMarcaEmbarcacion)) Then
                        ValidaProducto = False
                        ListaMensajes.Add("NO Existe la marca de la embarcacion")
                    End If
                End If

                If String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaNombreModeloEmbarcacion)) Then
                    ValidaProducto = False
                    ListaMensajes.Add("Falta el modelo de la embarcacion.")
                Else
                    dr("NombreModeloEmbarcacion") = ValorExcel(drXLS, ColumnaNombreModeloEmbarcacion)
                    ' The model is checked together with the brand from the same row, so a model
                    ' name that exists under a different brand is rejected.
                    If Not (New Brivitia.Reglas.ModelosEmbarcaciones()).ExistePorNombreModelo(ValorExcel(drXLS, ColumnaNombreMarcaEmbarcacion), ValorExcel(drXLS, ColumnaNombreModeloEmbarcacion)) Then
                        ValidaProducto = False
                        ListaMensajes.Add("NO Existe la combinación de marca y modelo de embarcación")
                    End If
                End If

                If String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaColor)) Then
                    ValidaProducto = False
                    ListaMensajes.Add("Falta el color de la embarcacion.")
                Else
                    dr("Color") = ValorExcel(drXLS, ColumnaColor)
                End If

                If String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaModeloMotor)) Then
                    ValidaProducto = False
                    ListaMensajes.Add("Falta el Modelo del Motor.")
                Else
                    dr("NombreModeloMotor") = ValorExcel(drXLS, ColumnaModeloMotor)

                End If

                If String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaTipoCombustible)) Then
                    ValidaProducto = False
                    ListaMensajes.Add("Falta el Tipo de Combustible.")
                Else
                    dr("DescripcionTipoCombustible") = ValorExcel(drXLS, ColumnaTipoCombustible)
                End If

                ' Each measurement defaults to 0 when its cell is empty or not a number. TryParse
                ' also leaves Valor at 0 on failure, so the default stays either way.
                Valor = 0.0
                dr("Eslora") = Valor
                If Decimal.TryParse(ValorExcel(drXLS, ColumnaEslora), Valor) Then
                    dr("Eslora") = Valor
                End If

                Valor = 0.0
                dr("Manga") = Valor
                If Decimal.TryParse(ValorExcel(drXLS, ColumnaManga), Valor) Then
                    dr("Manga") = Valor
                End If

                Valor = 0.0
                dr("Puntal") = Valor
                If Decimal.TryParse(ValorExcel(drXLS, ColumnaPuntal), Valor) Then
                    dr("Puntal") = Valor
                End If

                Valor = 0.0
                dr("AlturaTotal") = Valor
                If Decimal.TryParse(ValorExcel(drXLS, ColumnaAlturaTotal), Valor) Then
                    dr("AlturaTotal") = Valor
                End If

                ' Year and, further down, motor power follow the same rule: they default to 0 when
                ' the cell does not parse as an integer.
                ValorEntero = 0
                dr("Anio") = ValorEntero
                If Integer.TryParse(ValorExcel(drXLS, ColumnaAnio), ValorEntero) Then
                    dr("Anio") = ValorEntero
                End If

                dr("NumeroSerieCasco") = ValorExcel(drXLS, ColumnaNumeroSerieCasco)
                dr("Observacion") = ValorExcel(drXLS, ColumnaObservacion)

                ' The motor brand is optional. It is checked against existing motor brands only
                ' when a value is present.
                If Not String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaNombreMarcaMotor)) Then
                    dr("NombreMarcaMotor") = ValorExcel(drXLS, ColumnaNombreMarcaMotor)
                    If Not (New Brivitia.Reglas.MarcasMotores()).ExistePorNombreMarca(ValorExcel(drXLS, ColumnaNombreMarcaMotor)) Then
                        ValidaProducto = False
                        ListaMensajes.Add("NO Existe la marca del motor")
                    End If
                End If

                ValorEntero = 0
                dr("PotenciaMotor") = ValorEntero
                If Integer.TryParse(ValorExcel(drXLS, ColumnaPotenciaMotor), ValorEntero) Then
                    dr("PotenciaMotor") = ValorEntero
                End If

                dr("NumeroSerieMotor") = ValorExcel(drXLS, ColumnaNumeroSerieMotor)

                If Not IsDBNull(dr("NombreMarcaMotor")) And IsDBNull(dr("PotenciaMotor")) Then
                    ValidaProducto = False
                    ListaMensajes.Add("La potencia del motor es requerida")
                End If

                If Not IsDBNull(dr("NombreMarcaMotor")) And IsDBNull(dr("NumeroSerieMotor")) Then
                    ValidaProducto = False
                    ListaMensajes.Add("El número de serie del motor es requerido")
                End If

                dr("NombreModeloMotor") = ValorExcel(drXLS, ColumnaModeloMotor)
                If IsDBNull(dr("NombreModeloMotor")) Then
                    ValidaProducto = False
                    ListaMensajes.Add("El Modelo del motor es requerido")
                End If

                dr("DescripcionTipoCombustible") = ValorExcel(drXLS, ColumnaTipoCombustible)
                If IsDBNull(dr("DescripcionTipoCombustible")) Then
                    ValidaProducto = False
                    ListaMensajes.Add("El Tipo de combustible es requerido")
                End If

                ' The client is optional. When a code is given, it must exist among the clients.
                If Not String.IsNullOrWhiteSpace(ValorExcel(drXLS, ColumnaCodigoCliente)) Then
                    dr("CodigoCliente") = ValorExcel(drXLS, ColumnaCodigoCliente)
                    If Not (New Brivitia.Reglas.Clientes()).ExisteCodigo(CLng(ValorExcel(drXLS, ColumnaCodigoCliente))) Then
                        ValidaProducto = False
                        ListaMensajes.Add("NO Existe el cliente")
                    End If
                End If

                dr("TipoCliente") = ValorExcel(drXLS, ColumnaTipoCliente)
                ' The client type is checked only when a client code was stored. It accepts A, T,
                ' AUTORIZADO or TITULAR in any letter case.
                If Not IsDBNull(dr("CodigoCliente")) Then
                    If ValorExcel(drXLS, ColumnaTipoCliente).ToUpper() <> "A" And
                        ValorExcel(drXLS, ColumnaTipoCliente).ToUpper() <> "T" And
                        ValorExcel(drXLS, ColumnaTipoCliente).ToUpper() <> "AUTORIZADO" And
                            ValorExcel(drXLS, ColumnaTipoCliente).ToUpper() <> "TITULAR" Then
                        ValidaProducto = False
                        ListaMensajes.Add("Tipo de cliente no válido. Los valores pueden ser AUTORIZADO y TITULAR o A y T.")
                    End If
                End If
                ' This flag is what the import step uses to tell accepted rows from rejected ones.
                dr("Importa") = ValidaProducto

                Dim s As String = ""

                ' Messages are joined with " - " separators. For example, two messages A and B
                ' build "A - B - ". The trims on Mensaje then remove the trailing separator,
                ' leaving "A - B".
                For Each l As String In ListaMensajes
                    s = s + l + " - "
                Next

                If Not ValidaProducto Then
                    EmbarcacionesConError += 1
                    dr("Mensaje") = s.Trim.Trim(New Char() {"-"c}).Trim
                    Accion = "X"
                Else
                    ' Index 2 is "Avisar y Cortar". With that option the joined text is also
                    ' copied to valid rows; with any other option their message is left empty.
                    If cmbDescripcionCorte.SelectedIndex = 2 Then
                        dr("Mensaje") = s.Trim.Trim(New Char() {"-"c}).Trim
                    Else
                        dr("Mensaje") = ""
                    End If

                End If

                dr("Accion") = Accion
                ' A row is kept only when it passes both the state filter and the action filter.
                ' Invalid rows carry Accion "X", so they never match "Altas" or "Modificar".
                If (cboEstado.Text = "Todos") Or (cboEstado.Text = "Validos" And ValidaProducto) Or (cboEstado.Text = "Invalidos" And Not ValidaProducto) Then
                    If (cboAccion.Text = "Todas") Or (cboAccion.Text = "Altas" And Accion = "A") Or (cboAccion.Text = "Modificar" And Accion = "M") Then
                        tabla.Rows.Add(dr)
                    End If
                End If

            Next
            ConexionExcel.Close()
            dgvDetalle.DataSource = tabla
            tssRegistros.Text = dgvDetalle.RowCount.ToString + " Registros"

            ' With "Validos", or with any action filter other than "Todas", no invalid row can
            ' reach the grid. The error count is zeroed so tsbImportar neither warns nor subtracts
            ' rows that are not there.
            If cboEstado.Text = "Validos" Or cboAccion.Text <> "Todas" Then
                EmbarcacionesConError = 0
            End If

            ' ******************************************************************
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            prbImportando.Value = 0
            tssRegistros.Text = "0 Registros"
            Dim Mensaje As String
            ' An error whose message contains the query's FROM keyword is reported as a bad cell
            ' range, and focus goes back to the range box. Any other error shows the data-row
            ' number where it happened. That number counts from 1 and excludes the header row, so
            ' for a range starting at row 1, UltimaLinea 3 is sheet row 4.
            If ex.Message.Contains("FROM") Then
                Mensaje = "Rango de Celdas Invalidos."
                MessageBox.Show(Mensaje, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtRangoCeldas.Focus()
            Else
                Mensaje = "Linea: " & CStr(UltimaLinea) & " - " & ex.Message
                MessageBox.Show(Mensaje, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Finally
            Me.Cursor = Cursors.Default
            tsbImportar.Enabled = True
            tsbSalir.Enabled = True
        End Try
        ' ***********************************************************************
    End Sub

    ''' <summary>
    ''' Sends the whole bound table, with its Importa and Accion columns, to the rules layer. The
    ''' current user's branch id and name go with it, and the progress bar is passed along so the
    ''' import can report its progress.
    ''' </summary>
    Private Sub ImportarDatos()
        Dim dt As DataTable = DirectCast(dgvDetalle.DataSource, DataTable)
        'Importar
        Call New Reglas.Embarcaciones().ImportarEmbarcaciones(Usuario.Actual.Sucursal.Id, dt, Usuario.Actual.Nombre, Me.prbImportando)
    End Sub

End Class
