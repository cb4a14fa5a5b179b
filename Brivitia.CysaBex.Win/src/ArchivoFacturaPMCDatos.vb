''' <summary>
''' One invoice line (record type 5) of the Pago Mis Cuentas invoice file: 280 characters like its
''' header and trailer, dates as yyyyMMdd and amounts as 11 digits with two implied decimals.
''' </summary>
Public Class ArchivoFacturaPMCDatos

#Region " Propiedades "

	Public Property NroReferencia As String = String.Empty
	Public Property IdFactura As String = String.Empty
	Public Property Fecha1erVencimiento As Date
	Public Property Importe1erVencimiento As Decimal
	Public Property Fecha2doVencimiento As Date
	Public Property Importe2doVencimiento As Decimal
	Public Property Fecha3erVencimiento As Date
	Public Property Importe3erVencimiento As Decimal
	Public Property MensajeTicket As String = String.Empty
	Public Property CodigoBarras As String = String.Empty

#End Region

#Region " Metodos "

	Public Function GetLinea() As String
		Dim linea As New Text.StringBuilder
		linea.Append("5")												' Tipo
		linea.Append(Campo(NroReferencia, 19))
		linea.Append(Campo(IdFactura, 20))
		linea.Append("0")												' Moneda
		linea.Append(Vencimiento(Fecha1erVencimiento, Importe1erVencimiento))
		linea.Append(Vencimiento(Fecha2doVencimiento, Importe2doVencimiento))
		linea.Append(Vencimiento(Fecha3erVencimiento, Importe3erVencimiento))
		linea.Append(New String("0"c, 19))
		linea.Append(Campo(NroReferencia, 19))
		linea.Append(Campo(MensajeTicket, 40))
		linea.Append(Campo(MensajeTicket, 15))							' Mensaje en pantalla
		linea.Append(Campo(CodigoBarras, 60))
		linea.Append(New String("0"c, 29))
		Return linea.ToString
	End Function

	''' <summary>The text cut or padded with spaces to its width.</summary>
	Private Shared Function Campo(ByVal valor As String, ByVal ancho As Integer) As String
		If valor Is Nothing Then valor = String.Empty
		Return valor.PadRight(ancho).Substring(0, ancho)
	End Function

	Private Shared Function Vencimiento(ByVal fecha As Date, ByVal importe As Decimal) As String
		Return fecha.ToString("yyyyMMdd") & Math.Round(importe * 100D).ToString("00000000000")
	End Function

#End Region

End Class
