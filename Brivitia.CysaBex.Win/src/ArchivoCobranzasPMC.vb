''' <summary>
''' Reads a collections file from a StreamReader into the current instance and returns Me. The first
''' line is a header: chars 4–7 give the company code, which must equal
''' Publicos.NumeroEmpresaBanelco or an exception is thrown, and chars 8–15 give the file date as
''' yyyyMMdd. Each later line whose first char is "5" is parsed by ArchivoCobranzasPMCDatos.GetDato
''' and appended to Datos. Any other line must carry at chars 16–22 a count equal to the records
''' collected so far.
''' </summary>
Public Class ArchivoCobranzasPMC

#Region " Propiedades "

	Public Property CodigoEmpresa As Integer
	Public Property FecharArchivo As Date

	Private _datos As List(Of ArchivoCobranzasPMCDatos)
	Public Property Datos() As List(Of ArchivoCobranzasPMCDatos)
		Get
			If _datos Is Nothing Then _datos = New List(Of ArchivoCobranzasPMCDatos)
			Return _datos
		End Get
		Set(value As List(Of ArchivoCobranzasPMCDatos))
			_datos = value
		End Set
	End Property

	''' <summary>
	''' Recomputed from Datos on every read, so it reflects the details only after GetInfo has run,
	''' and it is zero for an empty list.
	''' </summary>
	Public ReadOnly Property TotalImporte As Decimal
		Get
			Dim retorno As Decimal = 0D
			For Each dato As ArchivoCobranzasPMCDatos In Datos
				retorno += dato.Importe
			Next
			Return retorno
		End Get
	End Property

#End Region

#Region " Metodos "

	Public Function GetInfo(archivoFisico As IO.StreamReader) As ArchivoCobranzasPMC
		Dim retorno As New ArchivoCobranzasPMC

		Dim Linea As String = archivoFisico.ReadLine   ' primer linea

		CodigoEmpresa = Integer.Parse(Linea.Substring(4, 4))
		If CodigoEmpresa <> Publicos.NumeroEmpresaBanelco Then
			Throw New Exception($"El archivo que está importando pertenece a otra empresa.{Environment.NewLine}{Environment.NewLine}Su codigo empresa: {Publicos.NumeroEmpresaBanelco}{Environment.NewLine}Empresa del archivo: {CodigoEmpresa}")
		End If
		FecharArchivo = New Date(Integer.Parse(Linea.Substring(8, 4)), Integer.Parse(Linea.Substring(12, 2)), Integer.Parse(Linea.Substring(14, 2)))

		Linea = archivoFisico.ReadLine
		Do While Linea IsNot Nothing
			Dim tipoReg As String = Linea.Substring(0, 1)

			If tipoReg = "5" Then
				Datos.Add((New ArchivoCobranzasPMCDatos).GetDato(Linea))
			Else
				' Compared with Datos.Count at the moment this line is read, e.g. "0000003" passes
				' only after three detail lines.
				If Integer.Parse(Linea.Substring(16, 7)) <> Datos.Count Then
					Throw New Exception("La cantidad de registros del archivo es incorrecta.")
				End If
			End If

			Linea = archivoFisico.ReadLine
		Loop

		Return Me
	End Function

#End Region

End Class
