Namespace Brivitia.Dominios.Win
    ''' <summary>
    ''' The dates of a batch of letters, asked before they are sent: the liquidation date, whether
    ''' the next letter is linked (then its alert falls the given days after today) and the date of
    ''' the follow-up call. Confirming answers Yes.
    ''' </summary>
    Public Class CartasFechas

        Public Sub New(ByVal idCarta As Integer, ByVal idCartaSiguiente As Integer, ByVal dias As Integer)
            MyBase.New()
            Me.InitializeComponent()
            Me.Text = "Fechas de la carta " & idCarta.ToString
            Me.dtpFechaLiquidacion.Value = Date.Today
            Me.dtpFechaAlertaLlamado.Value = Date.Today.AddDays(dias)
            Me.dtpFechaAlertaProxCarta.Value = Date.Today.AddDays(dias)
            Me.chbEnlazaProxCarta.Checked = idCartaSiguiente > 0
            Me.dtpFechaAlertaProxCarta.Enabled = Me.chbEnlazaProxCarta.Checked
        End Sub

        Private Sub chbEnlazaProxCarta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbEnlazaProxCarta.CheckedChanged
            Me.dtpFechaAlertaProxCarta.Enabled = Me.chbEnlazaProxCarta.Checked
        End Sub

    End Class
End Namespace
