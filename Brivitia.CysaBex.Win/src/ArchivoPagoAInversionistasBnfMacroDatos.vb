''' <summary>
''' One beneficiary line of the Banco Macro payments file: the investor's identification, address,
''' tax conditions and CBU, each field cut or padded to its width (texts with spaces on the right,
''' numbers with zeros on the left), 222 characters in all.
''' </summary>
Public Class ArchivoPagoAInversionistasBnfMacroDatos

#Region " Propiedades "

	Public Property TipoDocumento As String = String.Empty
	Public Property NroDocumento As Long
	Public Property Nombre As String = String.Empty
	Public Property Domicilio As String = String.Empty
	Public Property CodigoPostal As Integer
	Public Property Localidad As String = String.Empty
	Public Property CondicionIVA As Integer
	Public Property CondicionGanancias As Integer
	Public Property CondicionIngresosBrutos As Integer
	Public Property NroIngresosBrutos As String = String.Empty
	Public Property CBU As String = String.Empty

#End Region

#Region " Metodos "

	Public Function GetLinea() As String
		Dim linea As New Text.StringBuilder
		linea.Append(Texto(TipoDocumento, 4))
		linea.Append(NroDocumento.ToString("00000000000"))
		linea.Append(Texto(Nombre, 60))
		linea.Append(Texto(Domicilio, 60))
		linea.Append(CodigoPostal.ToString("00000000"))
		linea.Append(Texto(Localidad, 40))
		linea.Append(CondicionIVA.ToString("00"))
		linea.Append(CondicionGanancias.ToString("00"))
		linea.Append(CondicionIngresosBrutos.ToString("00"))
		linea.Append(Texto(NroIngresosBrutos, 11))
		linea.Append(Texto(CBU, 22))
		Return linea.ToString
	End Function

	''' <summary>The text cut or padded with spaces to its width.</summary>
	Friend Shared Function Texto(ByVal valor As String, ByVal ancho As Integer) As String
		If valor Is Nothing Then valor = String.Empty
		Return valor.PadRight(ancho).Substring(0, ancho)
	End Function

#End Region

End Class
