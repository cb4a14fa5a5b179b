''' <summary>
''' Builds the Banco Macro payment-orders file, with one line per selected voucher of the table: the
''' amount typed or chosen in ImporteAPagar, else the voucher's balance (or the current account's
''' balance when usaSaldoCtaCte); the credit date is the Macro one for a CBU of Banco Macro (bank code
''' 285), else the other banks' one.
''' </summary>
Public Class PagoAInversionistasOrdPagoMacro

    Private _add As ArchivoPagoAInversionistasOrdPagoMacro

    Public Sub CrearDD(ByVal dt As DataTable, ByVal nombreArchivo As String, ByVal fechaAcreditacionMacro As Date, ByVal fechaAcreditacionOtros As Date,
                       ByVal firmante As String, ByVal usaSaldoCtaCte As Boolean)
        Dim i As Integer = 0
        Try
            _add = New ArchivoPagoAInversionistasOrdPagoMacro
            For Each dr As DataRow In dt.Select("Selec = True")
                i += 1
                Dim importe As Object = dr("ImporteAPagar")
                If IsDBNull(importe) Then importe = If(usaSaldoCtaCte, dr("SaldoCtaCte"), dr("Saldo"))
                Dim cbu As String = dr("CBU").ToString
                _add.Datos.Add(New ArchivoPagoAInversionistasOrdPagoMacroDatos With {
                    .SucursalDebito = Publicos.SucursalBancoPagoAInversionistas,
                    .CuentaDebito = Publicos.CuentaPagoAInversionistas,
                    .TipoDocumento = dr("TipoDocCliente").ToString,
                    .NroDocumento = PagoAInversionistasBnfMacro.Numero(dr("NroDocCliente")),
                    .CodigoOrden = "Cargo " & dr("IdCargo").ToString,
                    .FechaAcreditacion = If(cbu.StartsWith("285"), fechaAcreditacionMacro, fechaAcreditacionOtros),
                    .Importe = CDec(importe),
                    .CBU = cbu,
                    .Firmante = firmante})
            Next
            _add.GrabarArchivo(nombreArchivo)
        Catch ex As Exception
            Throw New Exception(ex.Message & " Linea " & i.ToString)
        End Try
    End Sub

    Public ReadOnly Property NumeroDeRegistros() As Integer
        Get
            Return _add.Datos.Count
        End Get
    End Property

End Class
