' Turns one fixed-width detail line of the collections file into a record. GetDato slices fields
' at fixed positions, then resolves the client through the Clientes rules class, trying the
' reference first as a DNI number and then as a CUIT. If neither lookup finds a client it throws,
' which stops the whole import in ArchivoCobranzasPMC.GetInfo. The string properties keep whatever
' is set but return it cut to its field width.
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Entidades

Public Class ArchivoCobranzasPMCDatos

#Region " Propiedades "

	Private _nroReferencia As String = String.Empty
	Public Property NroReferencia As String
		Get
			' A value longer than 19 chars is stored whole but read back as its first 19, e.g. 25
			' chars set, 19 returned.
			If _nroReferencia.Length > 19 Then
				Return _nroReferencia.Substring(0, 19)
			Else
				Return _nroReferencia
			End If
		End Get
		Set(value As String)
			_nroReferencia = value
		End Set
	End Property

	Private _nombreCliente As String = String.Empty
	Public Property NombreCliente As String
		Get
			Return _nombreCliente
		End Get
		Set(value As String)
			' Nothing is stored as an empty string.
			If value Is Nothing Then value = String.Empty
			_nombreCliente = value
		End Set
	End Property

	Private _idFactura As String = String.Empty
	Public Property IdFactura As String
		Get
			If _idFactura.Length > 20 Then
				Return _idFactura.Substring(0, 20)
			Else
				Return _idFactura
			End If
		End Get
		Set(value As String)
			_idFactura = value
		End Set
	End Property

	Public Property FechaDeVencimiento As Date

	Public Property FechaAplicacion As Date

	Public Property Importe As Decimal

	Public Property CodigoMovimiento As Short

	Public Property FechaAcreditacion As Date

	Private _canalPago As String = String.Empty
	Public Property CanalPago() As String
		Get
			If _canalPago.Length > 2 Then
				Return _canalPago.Substring(0, 2)
			Else
				Return _canalPago
			End If
		End Get
		Set(value As String)
			_canalPago = value
		End Set
	End Property

	Private _nroControl As String = String.Empty
	Public Property NroControl() As String
		Get
			If _nroControl.Length > 4 Then
				Return _nroControl.Substring(0, 4)
			Else
				Return _nroControl
			End If
		End Get
		Set(value As String)
			_nroControl = value
		End Set
	End Property

	Private _codigoProvincia As String = String.Empty
	Public Property CodigoProvincia() As String
		Get
			If _codigoProvincia.Length > 3 Then
				Return _codigoProvincia.Substring(0, 3)
			Else
				Return _codigoProvincia
			End If
		End Get
		Set(value As String)
			_codigoProvincia = value
		End Set
	End Property

#End Region

#Region " Metodos "

	Public Function GetDato(ByVal linea As String) As ArchivoCobranzasPMCDatos
		Dim retorno As New ArchivoCobranzasPMCDatos

		' Position 0 holds the record type, so the reference starts at 1.
		retorno.NroReferencia = linea.Substring(1, 19)
		' CLng throws on a non-numeric reference, so that case fails here before the CUIT lookup
		' is tried.
		Dim Cliente As Entidades.Cliente = (New Clientes).GetUnoPorTipoYNroDocumento("DNI", CLng(retorno.NroReferencia.ToString))
		If Cliente Is Nothing Then Cliente = (New Clientes).GetUnoPorCuit(retorno.NroReferencia.ToString)
		If Cliente Is Nothing Then Throw New Exception("Una linea contiene el DNI " & retorno.NroReferencia.ToString.Trim & " que NO Existe en el sistema. NO podra continuar. Detalle: " & linea)
		retorno.NombreCliente = Cliente.NombreCliente

		retorno.IdFactura = linea.Substring(20, 20)
		' An all-zero due date leaves the property at the Date default value instead of failing
		' the parse.
		If linea.Substring(40, 8) <> "00000000" Then retorno.FechaDeVencimiento = New Date(Integer.Parse(linea.Substring(40, 4)), Integer.Parse(linea.Substring(44, 2)), Integer.Parse(linea.Substring(46, 2)))
		' Char 48 is skipped; the application date starts at 49.
		retorno.FechaAplicacion = New Date(Integer.Parse(linea.Substring(49, 4)), Integer.Parse(linea.Substring(53, 2)), Integer.Parse(linea.Substring(55, 2)))
		' Eleven digits with two implied decimals: "00000012345" becomes 123.45.
		retorno.Importe = Decimal.Parse(linea.Substring(57, 11)) / 100
		retorno.CodigoMovimiento = Short.Parse(linea.Substring(68, 1))
		retorno.FechaAcreditacion = New Date(Integer.Parse(linea.Substring(69, 4)), Integer.Parse(linea.Substring(73, 2)), Integer.Parse(linea.Substring(75, 2)))
		retorno.CanalPago = linea.Substring(77, 2)
		retorno.NroControl = linea.Substring(79, 4)
		retorno.CodigoProvincia = linea.Substring(83, 3)


		Return retorno
	End Function

#End Region

End Class
