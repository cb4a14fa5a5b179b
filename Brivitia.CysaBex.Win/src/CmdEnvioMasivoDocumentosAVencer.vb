''' <summary>
''' Menu command that runs, with no user interaction, a two-pass bulk mail run on a single
''' EnvioMasivoDocumentosAVencer form, first with the "A VENCER" mode and then with "VENCIDOS". Each
''' pass follows the same order: set the filters, reload the detail grid, mark every row, then send
''' the mails. The form is shown without blocking, reused for both passes, and closed and disposed
''' at the end.
''' </summary>
Public Class CmdEnvioMasivoDocumentosAVencer
    Implements Brivitia.Win.IComandoMenu

#Region "IComandoMenu Métodos"
    ''' <summary>
    ''' Ejecuta el comando
    ''' </summary>
    ''' <param name="owner">Ventana propietaria</param>
    ''' <param name="idFuncion">Identificador de la funcion</param>
    Public Sub Ejecutar(owner As System.Windows.Forms.IWin32Window, idFuncion As String) Implements Brivitia.Win.IComandoMenu.Ejecutar
        My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Inicia"), TraceEventType.Information)

        Using frm As New EnvioMasivoDocumentosAVencer(True)
            ' Show is non-modal, so execution continues straight into the automated passes.
            frm.Show()

            ' This fixed identifier is assigned regardless of the idFuncion argument passed in.
            frm.IdFuncion = "EnvioMasivoDocumentosAVencer"

            My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Antes de frm.PreparaFiltros(ModalidadPorVencer)"), TraceEventType.Verbose)
            ' Filters must be set before the grid reload so the loaded rows match this mode.
            frm.PreparaFiltros("A VENCER")
            My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Antes de frm.CargaGrillaDetalle"), TraceEventType.Verbose)
            frm.CargaGrillaDetalle()
            My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Antes de frm.MarcarDesmarcarTodos"), TraceEventType.Verbose)
            ' Marking all rows means the send covers everything the reload returned, not just a
            ' user's selection.
            frm.MarcarDesmarcarTodos(True)
            My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Antes de frm.EnviaMails"), TraceEventType.Verbose)
            frm.EnviaMails()

            My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Antes de frm.PreparaFiltros(ModalidadVencidas)"), TraceEventType.Verbose)
            ' The second pass reuses the same form, so the reload replaces the rows from the first
            ' pass.
            frm.PreparaFiltros("VENCIDOS")
            My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Antes de frm.CargaGrillaDetalle"), TraceEventType.Verbose)
            frm.CargaGrillaDetalle()
            My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Antes de frm.MarcarDesmarcarTodos"), TraceEventType.Verbose)
            frm.MarcarDesmarcarTodos(True)
            My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Antes de frm.EnviaMails"), TraceEventType.Verbose)
            frm.EnviaMails()

            My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Antes de frm.Close"), TraceEventType.Verbose)
            ' Close runs before the Using block disposes the form.
            frm.Close()
        End Using

        My.Application.Log.WriteEntry(String.Format("CmdEnvioMasivoDocumentosAVencer.Ejecutar - Finaliza"), TraceEventType.Information)
    End Sub
#End Region

End Class
