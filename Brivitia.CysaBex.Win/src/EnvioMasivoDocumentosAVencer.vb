Imports Brivitia.CysaBex.Reglas

''' <summary>
''' Mails each client who receives notices the documents of their boats that are about to fall due
''' ("A VENCER": from the chosen day up to its alert days) or overdue ("VENCIDOS"), one mail per client
''' built by EnvioMasivoDeDocumentacion. Desatendido (the menu command's unattended run) shows no messages.
''' </summary>
Public Class EnvioMasivoDocumentosAVencer

    ''' <summary>
    ''' When True, EnviaMails skips its closing count message. The click handlers still show their
    ''' error boxes either way.
    ''' </summary>
    Private ReadOnly _desatendido As Boolean
    ''' <summary>
    ''' Filled by CargaGrillaDetalle and read by MarcarDesmarcarTodos and EnviaMails, which return
    ''' early while it is still Nothing. PreparaFiltros unbinds the grid but keeps this table.
    ''' </summary>
    Private _detalle As DataTable

    Public Sub New()
        Me.New(False)
    End Sub

    Public Sub New(ByVal desatendido As Boolean)
        InitializeComponent()
        _desatendido = desatendido
        ' Every new instance starts in the due-soon modality with today's date.
        PreparaFiltros(EnvioMasivoDeDocumentacion.ModalidadPorVencer)
    End Sub

#Region " Metodos Publicos "

    Public Sub PreparaFiltros(ByVal modalidad As String)
        ' Setting chbTodos to False here fires its handler when it was checked, which clears Envio
        ' on the rows of any table already loaded.
        cmbModalidad.SelectedItem = modalidad
        dtpVto.Value = Date.Today
        chbTodos.Checked = False
        ugDetalle.DataSource = Nothing
        tssRegistros.Text = ""
    End Sub

    Public Sub CargaGrillaDetalle()
        Dim fecha As Date = dtpVto.Value.Date
        ' The same day fills all five date arguments. The Boolean is True only in the overdue
        ' modality.
        _detalle = New Cliente.Embarcaciones().GetInformeEnvioMasivoDeVencimientos(0, 0, fecha, fecha, fecha, fecha, fecha, Brivitia.Win.Publicos.ConfiguraciónMail,
                                                                                 Modalidad = EnvioMasivoDeDocumentacion.ModalidadVencidas, "SI")
        ' Flags are recomputed after each load against the picker's date. Both registration
        ' columns use the same alert-days setting.
        For Each dr As DataRow In _detalle.Rows
            MarcarVencimiento(dr, "FechaVtoMatricTramite", "MET", Publicos.DiasAlertaVencimientoMatriculaTramite)
            MarcarVencimiento(dr, "FechaVtoCarnet", "C", Publicos.DiasAlertaVencimientoCarnetTimonel)
            MarcarVencimiento(dr, "FechaVtoElemSeguridad", "ES", Publicos.DiasAlertaVencimientoElementosSeguridad)
            MarcarVencimiento(dr, "FechaVtoPoliza", "P", Publicos.DiasAlertaVencimientoPolizaTramite)
            MarcarVencimiento(dr, "FechaVencimientoMatricula", "M", Publicos.DiasAlertaVencimientoMatriculaTramite)
        Next
        ugDetalle.DataSource = _detalle
        tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
    End Sub

    Public Sub MarcarDesmarcarTodos(ByVal marcar As Boolean)
        If _detalle Is Nothing Then Return
        For Each dr As DataRow In _detalle.Rows
            ' Changes only the table. The grid shows it because the table is bound to it.
            dr("Envio") = marcar
        Next
    End Sub

    Public Sub EnviaMails()
        If _detalle Is Nothing Then Return
        Dim cantidadCorreos As Integer = 0
        ' The count shown at the end is whatever ArmaClientesEnvio leaves in cantidadCorreos,
        ' which starts at 0.
        Dim clientes = New EnvioMasivoDeDocumentacion().ArmaClientesEnvio(_detalle, cantidadCorreos, String.Empty, Modalidad)
        Dim asunto As String = String.Format("{0}: Documentación {1}", Brivitia.Win.Publicos.NombreEmpresa,
                                             If(Modalidad = EnvioMasivoDeDocumentacion.ModalidadPorVencer, "por Vencer", "Vencida"))
        For Each c As EnvioMasivoDeDocumentacion.ClienteEnvioMail In clientes
            ' Each client gets a new mail object with a single recipient. An exception from
            ' EnviarMail ends the loop with the earlier mails already sent and the status text
            ' unchanged.
            Dim mail As New Brivitia.Win.MailSSS
            mail.CrearMail({c.CorreElectronico}, asunto, "Estimado/a " & c.NombreCliente & ":<BR>" & c.CuerpoCorreo, Nothing, Nothing)
            mail.EnviarMail()
        Next
        tssRegistros.Text = cantidadCorreos.ToString & " Correos enviados"
        If Not _desatendido Then
            MessageBox.Show("Se enviaron " & cantidadCorreos.ToString & " correos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

#Region " Metodos Privados "

    Private ReadOnly Property Modalidad As String
        Get
            ' Throws if no modality is selected in the combo.
            Return cmbModalidad.SelectedItem.ToString
        End Get
    End Property

    ''' <summary>
    ''' Sets the row's Vencido/AVencer flag of one document: overdue before the chosen day, about to fall due from it
    ''' up to (not including) the day plus its alert days, as the expiry report colours them.
    ''' </summary>
    Private Sub MarcarVencimiento(ByVal dr As DataRow, ByVal columnaFecha As String, ByVal sufijo As String, ByVal diasAlerta As Integer)
        ' A null date leaves both flags as the query returned them.
        If IsDBNull(dr(columnaFecha)) Then Return
        Dim fecha As Date = CDate(dr(columnaFecha)).Date
        ' With the chosen day on the 10th and 15 alert days, a date on the 9th is overdue. Dates
        ' from the 10th through the 24th are due soon, and the 25th is neither.
        dr("Vencido" & sufijo) = fecha < dtpVto.Value.Date
        dr("AVencer" & sufijo) = fecha >= dtpVto.Value.Date AndAlso fecha < dtpVto.Value.Date.AddDays(diasAlerta)
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbRefrescar.Click
        Try
            CargaGrillaDetalle()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbEnviar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEnviar.Click
        Try
            ' Commits a pending grid edit, such as a just-ticked Envio box, into _detalle before
            ' the mails are built from it.
            ugDetalle.UpdateData()
            EnviaMails()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbTodos_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbTodos.CheckedChanged
        ' Marks or unmarks every loaded row, whatever the grid's filter or sort shows.
        MarcarDesmarcarTodos(chbTodos.Checked)
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

#End Region

End Class
