''' <summary>
''' One payment-order line of the Banco Macro payments file: the debit branch and account, the
''' beneficiary, the order's own code (the charge it pays, which the bank's reply returns as "Cod.
''' OPG cliente"), the credit date, the amount (15 digits with two implied decimals), the CBU and
''' the signer, 141 characters in all.
''' </summary>
Public Class ArchivoPagoAInversionistasOrdPagoMacroDatos

#Region " Propiedades "

	Public Property SucursalDebito As Integer
	Public Property CuentaDebito As Double
	Public Property TipoDocumento As String = String.Empty
	Public Property NroDocumento As Long
	Public Property CodigoOrden As String = String.Empty
	Public Property FechaAcreditacion As Date
	Public Property Importe As Decimal
	Public Property CBU As String = String.Empty
	Public Property Firmante As String = String.Empty

#End Region

#Region " Metodos "

	Public Function GetLinea() As String
		Dim linea As New Text.StringBuilder
		linea.Append(SucursalDebito.ToString("0000"))
		linea.Append(CuentaDebito.ToString("000000000000000"))
		linea.Append(ArchivoPagoAInversionistasBnfMacroDatos.Texto(TipoDocumento, 4))
		linea.Append(NroDocumento.ToString("00000000000"))
		linea.Append(ArchivoPagoAInversionistasBnfMacroDatos.Texto(CodigoOrden, 30))
		linea.Append(FechaAcreditacion.ToString("yyyyMMdd"))
		linea.Append(Math.Round(Importe * 100D).ToString("000000000000000"))
		linea.Append(ArchivoPagoAInversionistasBnfMacroDatos.Texto(CBU, 22))
		linea.Append(ArchivoPagoAInversionistasBnfMacroDatos.Texto(Firmante, 32))
		Return linea.ToString
	End Function

#End Region

End Class
