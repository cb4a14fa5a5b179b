' Loads golfer records from the FEDERACION sheet of an Excel workbook into a read-only grid, then
' replaces the stored golfer table with the grid's rows. Import opens an OleDb connection through
' AbrirConexionExcel, fills a DataTable with the adapter and binds it to the grid. The connection
' is disposed in the import's Finally block. The table update reads whatever the grid holds at
' that moment, so the sheet should be imported first. The query button rebinds the grid to stored
' golfers, and a separate button asks the rules layer to update member data.
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Imports System.Data.OleDb
Imports System.Collections.Generic
Public Class SociosActualizarInfoFederacion

    ''' <summary>
    ''' Set by AbrirConexionExcel and used by the adapter; it is disposed at the end of every import
    ''' attempt, so it is only open during a single import.
    ''' </summary>
    Private _cnExcel As OleDbConnection
    Private _da As OleDbDataAdapter

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub tsbImportar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImportar.Click

        Try
            If MessageBox.Show("Esta seguro de que quiere importar datos?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ofdImportar.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            ofdImportar.Filter = "Libro de Excel 97-2003 (*.xls)|*.xls|Libro de Excel 2007-2010 (*.xlsx)|*.xlsx|Todos los Archivos (*.*)|*.*"
            ofdImportar.FilterIndex = 1
            ofdImportar.RestoreDirectory = True
            If ofdImportar.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' The stream is closed straight away because the workbook is read by OleDb through
                ' its file name; closing it releases the file before the provider opens it.
                Dim fsImportar As IO.Stream = ofdImportar.OpenFile
                If fsImportar IsNot Nothing Then
                    fsImportar.Close()

                    Me.Cursor = Cursors.WaitCursor

                    AbrirConexionExcel(ofdImportar.FileName)
                    ' The sheet must be named FEDERACION. With HDR=YES, its first row supplies the
                    ' column names that the table update looks up.
                    _da = New OleDbDataAdapter("Select * From [FEDERACION$]", _cnExcel)
                    Dim dt As New DataTable
                    _da.Fill(dt)

                    ugvGolfistas.DataSource = dt

                    tssRegistros.Text = dt.Rows.Count.ToString + " Registros"

                    ' ActivateOnly lets cells be selected but not edited, so the imported data
                    ' reaches the update unchanged.
                    For Each col In ugvGolfistas.DisplayLayout.Bands(0).Columns
                        col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
                    Next

                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' This runs on success and on failure, so a failed Fill does not leave the workbook
            ' connection open.
            If _cnExcel IsNot Nothing Then
                _cnExcel.Dispose()
            End If
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub AbrirConexionExcel(ByVal archivoXLS As String)

        Dim Connection As String

        ' The check is case-insensitive, so "Padron.XLSX" uses the ACE provider. Anything else,
        ' including files picked under "all files", goes to the Jet provider.
        If archivoXLS.ToUpper.EndsWith(".XLSX") Then

            ' Para archivos de Excel 2007 en adelante
            Connection = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & archivoXLS & ";Extended Properties=""Excel 12.0 Xml;HDR=YES"";"

        Else

            ' Para archivos de Excel 2003
            Connection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & archivoXLS & ";Extended Properties=""Excel 8.0;HDR=Yes;IMEX=1"";"

        End If

        _cnExcel = New OleDbConnection(Connection)
        _cnExcel.Open()

    End Sub

    Private Sub tsbActualizarTablas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbActualizarTablas.Click

        Try

            If MessageBox.Show("Esta seguro de actualizar las tablas?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim rglGolfistas As New Golfistas

            tspBarra.Visible = True
            ' The maximum is the row count. The wrap at the top of the loop keeps Value from going
            ' past it if more rows are enumerated than counted.
            tspBarra.Maximum = ugvGolfistas.Rows.Count
            tspBarra.Value = 0

            Dim golfista As Golfista
            Dim golfistasImportados As New List(Of Golfista)

            ' Each row is parsed into a Golfista before anything is written, so the stored table
            ' is only touched once the whole grid has converted.
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ugvGolfistas.Rows.GetAllNonGroupByRows()

                ' A blank or null MATRICULA cell converts to an empty string, so that row is
                ' skipped but still advances the progress bar.
                If Not String.IsNullOrEmpty(row.Cells("MATRICULA").Value.ToString) Then

                    golfista = New Golfista

                    ' Integer.Parse and Date.Parse use the current culture and throw on text they
                    ' cannot read, which sends control to the Catch with one message for the whole
                    ' run.
                    golfista.Matricula = Integer.Parse(row.Cells("MATRICULA").Value.ToString)
                    ' Single quotes in names are replaced with an acute accent, so no stored name
                    ' contains an apostrophe.
                    golfista.Nombre = row.Cells("APELLIDO_NOMBRES").Value.ToString.Replace("'", "´")
                    golfista.IdClub = Integer.Parse(row.Cells("CLUB").Value.ToString)
                    golfista.Handicap = Integer.Parse(row.Cells("HCP").Value.ToString)
                    golfista.FechaNacimiento = Date.Parse(row.Cells("FECHA_NACIMIENTO").Value.ToString)
                    golfista.Sexo = row.Cells("SEXO").Value.ToString
                    golfista.IdCategoria = Integer.Parse(row.Cells("CATEGORIA").Value.ToString)

                    golfistasImportados.Add(golfista)

                End If

                ' With three rows and a maximum of 3, Value goes 1, 2, 3. A fourth row would reset
                ' it to 0 and then set it to 1.
                If tspBarra.Value = tspBarra.Maximum Then
                    tspBarra.Value = 0
                End If

                tspBarra.Value += 1
                tssInfo.Text = tspBarra.Value.ToString

                ' DoEvents lets the bar and counter repaint during the loop, and also lets other
                ' queued UI events run before it finishes.
                Application.DoEvents()

            Next

            If ugvGolfistas.Rows.Count > 0 Then
                ' Stored golfers are deleted only when the grid has rows, so an empty grid leaves
                ' the table untouched. Every row is parsed before the delete, so a parse failure
                ' leaves the table as it was.
                rglGolfistas.BorrarTodos()
            End If

            ' If an insert throws, the loop stops after the delete has already run. Only the
            ' golfers inserted before the failure remain.
            For Each golfistaImportado As Golfista In golfistasImportados
                rglGolfistas.Insertar(golfistaImportado)
            Next

            MessageBox.Show("Información actualizada en Tablas del Sistema.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            tssInfo.Text = ""
            Me.Cursor = Cursors.Default
            tspBarra.Visible = False
        End Try

    End Sub

    Private Sub tsbConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbConsultar.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim rglGolfistas As New Golfistas

            ' Whitespace-only text counts as empty and lists every golfer. Otherwise the trimmed
            ' text is passed as the name filter.
            If ttbInfo.Text.Trim.Length = 0 Then
                ugvGolfistas.DataSource = rglGolfistas.GetAll
            Else
                ugvGolfistas.DataSource = rglGolfistas.GetPorNombre(ttbInfo.Text.Trim)
            End If

            For Each col In ugvGolfistas.DisplayLayout.Bands(0).Columns
                col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            Next

            ' The count is taken after rebinding, so it reflects the query result rather than the
            ' previously imported sheet.
            tssRegistros.Text = ugvGolfistas.Rows.Count.ToString + " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub tsbActualizarInfoSocios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbActualizarInfoSocios.Click

        Try
            If MessageBox.Show("Esta seguro que quiere actualizar la info de Socios?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            Dim rgl As New Golfistas
            rgl.ActualizarInfoSocios()

            MessageBox.Show("Se actualizaron satisfactoriamente el Handicap de los socios.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub ttbInfo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ttbInfo.KeyUp

        ' Enter in the search box runs the same query path as the button.
        If e.KeyCode = Keys.Enter Then
            Me.tsbConsultar.PerformClick()
        End If

    End Sub
End Class
