' A Windows form that copies a semicolon-delimited text file line by line into a new file after
' checking it. Choosing the source in a file dialog also proposes the destination name. The start
' button first validates the locality named in the first record against the rules layer, then
' counts the lines in one pass and copies them in a second. Any line that does not split into
' exactly 183 fields is shown in an editing dialog, and cancelling that dialog deletes the partial
' output and stops the process.
Imports Brivitia.Reglas
Namespace Brivitia.Dominios.Win
Public Class ValidarPadron

    Private Sub tsbIniciar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbIniciar.Click

        ' Both paths are required; if either is blank the click does nothing and no message is
        ' shown.
        If txtArchivoOrigen.Text.Trim = "" Or txtArchivoDestino.Text.Trim = "" Then Exit Sub

        ' The source must exist and the destination must not, so an earlier output is never
        ' overwritten.
        If Not My.Computer.FileSystem.FileExists(txtArchivoOrigen.Text) Then
            Windows.Forms.MessageBox.Show("ATENCION: El archivo a Validar NO Existe.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtArchivoOrigen.Focus()
            Exit Sub
        Else
            If My.Computer.FileSystem.FileExists(txtArchivoDestino.Text) Then
                Windows.Forms.MessageBox.Show("ATENCION: El archivo Destino ya Existe.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtArchivoDestino.Focus()
                Exit Sub
            End If
        End If

        ' Both buttons are disabled before the long work because the DoEvents calls below let
        ' clicks through while the loops run. Every exit after this point turns them back on.
        Me.tsbIniciar.Enabled = False
        Me.tsbSalir.Enabled = False
        ' Declared outside the Try so the Catch block can close a writer that is still open.
        Dim pArchivoEscritura As System.IO.StreamWriter = Nothing

        Try

            'limpiar controles
            Me.prgRegistros.Value = 0

            Dim lngRegistroActual As Integer
            Dim lngTotalRegistros As Integer
            Dim pstrLinea As String
            Dim pVectorDatos As Array

            lngTotalRegistros = 0
            ' The first pass reads the first record for the initial checks and counts every line
            ' for the progress bar. It can return before the destination file has been created.
            Using oArchivoLecturaPrevia As New System.IO.StreamReader(txtArchivoOrigen.Text)

                System.Windows.Forms.Application.DoEvents()
                pstrLinea = oArchivoLecturaPrevia.ReadLine()
                ' Only the first record is checked here. ValidacionesIniciales reads index 18, so
                ' this line needs at least 19 fields.
                pVectorDatos = pstrLinea.Split(";"c)
                'validar datos iniciales
                If Not ValidacionesIniciales(pVectorDatos) Then
                    Me.tsbIniciar.Enabled = True
                    Me.tsbSalir.Enabled = True
                    Exit Sub
                End If
                '
                If MessageBox.Show("¿ Desea comenzar el proceso de validación ?", Me.Text, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    Me.tsbIniciar.Enabled = True
                    Me.tsbSalir.Enabled = True
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor
                ' pstrLinea still holds the first line, so the count includes it. A 200-line file
                ' gives a total of 200.
                Do While Not pstrLinea Is Nothing
                    lngTotalRegistros = lngTotalRegistros + 1
                    pstrLinea = oArchivoLecturaPrevia.ReadLine()
                Loop

            End Using

            lngRegistroActual = 0
            ' The destination file is created only after the checks and the user's confirmation.
            pArchivoEscritura = New System.IO.StreamWriter(txtArchivoDestino.Text)

            Using oArchivoLectura As New System.IO.StreamReader(txtArchivoOrigen.Text)

                pstrLinea = oArchivoLectura.ReadLine()
                Do While Not pstrLinea Is Nothing

                    lngRegistroActual = lngRegistroActual + 1
                    'actualizacion de la barra
                    Me.prgRegistros.Value = CInt((lngRegistroActual / lngTotalRegistros) * 100)
                    Me.lblAvanceRegistros.Text = lngRegistroActual.ToString() + " / " & lngTotalRegistros
                    System.Windows.Forms.Application.DoEvents()

                    pVectorDatos = pstrLinea.Split(";"c)

                    Me.txtRegistroActual.Text = pstrLinea
                    ' 183 fields means 182 separators. Edited text replaces the line as it is,
                    ' without being split or checked again.
                    If pVectorDatos.Length <> 183 Then
                        Dim pEditarRegistro As New EditarRegistro
                        pEditarRegistro.Text = "Error en el Registro Nro. " + lngRegistroActual.ToString
                        pEditarRegistro.txtRegistroActual.Text = pstrLinea
                        If pEditarRegistro.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            pstrLinea = pEditarRegistro.txtRegistroActual.Text
                        Else
                            ' The writer is closed before DeleteFile because it holds the file
                            ' open. The thrown exception then goes through the Catch block, which
                            ' reports it and closes the form.
                            pArchivoEscritura.Close()
                            pArchivoEscritura = Nothing
                            My.Computer.FileSystem.DeleteFile(txtArchivoDestino.Text)
                            Throw New Exception("Proceso Cancelado Manualmente")
                        End If

                    End If
                    ' Empty lines are left out, including a record cleared in the editor, so the
                    ' output can have fewer lines than the source.
                    If Not String.IsNullOrEmpty(pstrLinea) Then
                        pArchivoEscritura.WriteLine(pstrLinea)
                    End If
                    pstrLinea = oArchivoLectura.ReadLine()
                Loop

            End Using

            pArchivoEscritura.Close()
            pArchivoEscritura = Nothing

            Me.Cursor = Cursors.Arrow
            MessageBox.Show("!!! Proceso Finalizado EXITOSAMENTE !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.tsbIniciar.Enabled = True
            Me.tsbSalir.Enabled = True
            Close()

        Catch myException As Exception
            ' The writer is Nothing here if a cancelled edit already closed it.
            If pArchivoEscritura IsNot Nothing Then
                pArchivoEscritura.Close()
                pArchivoEscritura = Nothing
            End If
            System.Windows.Forms.Application.DoEvents()
            Me.Cursor = Cursors.Arrow
            Windows.Forms.MessageBox.Show("Problemas: " + myException.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.tsbIniciar.Enabled = True
            Me.tsbSalir.Enabled = True
            Close()
        End Try

    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

    Private Sub cmdArchivo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnArchivoOrigen.Click

        Dim myStream As System.IO.Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()

        ' The label is cleared so a locality from an earlier file does not stay on screen.
        lblNombreLocalidad.Text = ""

        openFileDialog1.InitialDirectory = "C:\Temp"
        openFileDialog1.Filter = "Archivos de Texto (*.txt)|*.txt| Todos los Archivos (*.*)|*.*"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        If (openFileDialog1.ShowDialog() = DialogResult.OK) Then
            Try
                ' The stream is opened only to show the file can be read. It is closed in Finally
                ' and not used for anything else.
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    txtArchivoOrigen.Text = openFileDialog1.FileName
                    ' The last four characters are dropped before the suffix is added, so
                    ' C:\Temp\padron.txt becomes C:\Temp\padron_Validado.TXT.
                    txtArchivoDestino.Text = openFileDialog1.FileName.ToString.Substring(0, openFileDialog1.FileName.ToString.Length - 4) + "_Validado.TXT"
                End If
            Catch Ex As Exception
                MessageBox.Show("ATENCION: No se puede leer el archivo. Error: " & Ex.Message)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If

    End Sub

#Region "Metodos Locales"

    ''' <summary>
    ''' Takes the locality name from field 18 and requires exactly one matching locality and exactly
    ''' one municipality for that locality's id. If either count is zero or more than one, it shows
    ''' a message and returns False. On success it puts "id - name" in the label and returns True.
    ''' The array is passed ByRef but never changed.
    ''' </summary>
    Private Function ValidacionesIniciales(ByRef pVectorDatos As Array) As Boolean

        Dim pLocalidad As New Brivitia.Reglas.Localidades
        Dim pMunicipios As New Brivitia.Dominios.Reglas.Municipios
        Dim lngIdLocalidad As Integer = 0
        Dim pDatosL As DataTable = Nothing

        lblNombreLocalidad.Text = ""
        '-------------------------------------------------------------------
        '--- Buscando Localidad por Nombre
        pDatosL = pLocalidad.GetPorNombre(pVectorDatos(18).ToString().Trim)
        '-------------------------------------------------------------------
        If pDatosL.Rows.Count = 0 Then
            MessageBox.Show("ATENCION: La Localidad '" + pVectorDatos(18).ToString().Trim + "' NO Existe o tiene CP en Cero", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf pDatosL.Rows.Count > 1 Then
            MessageBox.Show("ATENCION: La Localidad '" + pVectorDatos(18).ToString().Trim + "' tiene " + pDatosL.Rows.Count.ToString() + " registros en el sistema, solo debe existir 1", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else

            ' The id from the single locality row is what the municipality lookup uses, so the
            ' second check depends on the first having found exactly one row.
            lngIdLocalidad = CInt(pDatosL.Rows(0)("IdLocalidad"))
            Dim NLocalidad As String = CStr((lngIdLocalidad.ToString + " - ") & pDatosL.Rows(0)("NombreLocalidad"))

            '-------------------------------------------------------------------
            '--- Buscando Municipio en la Localidad
            pDatosL = pMunicipios.GetPorLocalidad(lngIdLocalidad)
            '-------------------------------------------------------------------
            If pDatosL.Rows.Count = 0 Then
                MessageBox.Show("ATENCION: El Municipio de la Localidad '" + pVectorDatos(18).ToString().Trim + "' NO Existe", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            ElseIf pDatosL.Rows.Count > 1 Then
                MessageBox.Show("ATENCION: El Municipio de la Localidad '" + pVectorDatos(18).ToString().Trim + "' tiene " + pDatosL.Rows.Count.ToString() + " registros en el sistema, solo debe existir 1", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            lblNombreLocalidad.Text = NLocalidad

        End If

        Return True

    End Function

#End Region

End Class
End Namespace
