''' <summary>
''' Builds a fixed-width billing file and writes it to destino as ASCII, overwriting any existing
''' file. The header carries type 0, service 400, the company code and FechaArchivo, padded with
''' zeros. Each record in Datos adds one line from its GetLinea. The trailer repeats those fields
''' with type 9 and adds the record count, a zero field and TotalImporte.
''' </summary>
Public Class ArchivoFacturaPMC

#Region " Propiedades "

	Public Property CodigoEmpresa As Integer
	Public Property FechaArchivo As Date

	Private _datos As List(Of ArchivoFacturaPMCDatos)
	Public Property Datos() As List(Of ArchivoFacturaPMCDatos)
		Get
			If _datos Is Nothing Then _datos = New List(Of ArchivoFacturaPMCDatos)
			Return _datos
		End Get
		Set(value As List(Of ArchivoFacturaPMCDatos))
			_datos = value
		End Set
	End Property

	''' <summary>
	''' Only first-due amounts are summed.
	''' </summary>
	Public ReadOnly Property TotalImporte As Decimal
		Get
			Dim retorno As Decimal = 0D
			For Each dato As ArchivoFacturaPMCDatos In Datos
				retorno += dato.Importe1erVencimiento
			Next
			Return retorno
		End Get
	End Property

#End Region

#Region " Metodos "

	Public Sub GrabarArchivo(destino As String)
		Try

			Dim Contenido As New Text.StringBuilder

			' Header
			Contenido.Append("0")		' Tipo
			Contenido.Append("400")	' Servicio
			Contenido.Append(CodigoEmpresa.ToString("0000"))
			Contenido.Append(FechaArchivo.ToString("yyyyMMdd"))
			Contenido.Append(New String("0"c, 264))	' 273 - 9
			Contenido.AppendLine()

			' Items
			For Each dato As ArchivoFacturaPMCDatos In Datos
				Contenido.Append(dato.GetLinea).AppendLine
			Next

			' Trailer
			Contenido.Append("9")		' Tipo
			Contenido.Append("400")	' Servicio
			Contenido.Append(CodigoEmpresa.ToString("0000"))
			Contenido.Append(FechaArchivo.ToString("yyyyMMdd"))
			Contenido.Append(Datos.Count.ToString("0000000"))
			Contenido.Append("0000000")
			' Both separators are stripped so two implied decimals remain whatever the culture,
			' e.g. 1234.5 gives "0000000000123450".
			Contenido.Append(TotalImporte.ToString("00000000000000.00").Replace(",", "").Replace(".", ""))
			Contenido.Append(New String("0"c, 234))	' 273 - 39

			My.Computer.FileSystem.WriteAllText(destino, Contenido.ToString, False, System.Text.Encoding.ASCII)

		Catch ex As Exception
			Throw
		End Try
	End Sub

#End Region

End Class
