' Produces a payment-order file without header or trailer: GetLinea of each record in Datos
' becomes one line, and the joined text is written to destino in ASCII, overwriting whatever was
' there.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class ArchivoPagoAInversionistasOrdPagoMacro

#Region " Propiedades "

	''' <summary>
	''' Este archivo no tiene ni Header ni Trailer
	''' </summary>
	Private _datos As List(Of ArchivoPagoAInversionistasOrdPagoMacroDatos)
	Public Property Datos() As List(Of ArchivoPagoAInversionistasOrdPagoMacroDatos)
		Get
			If _datos Is Nothing Then _datos = New List(Of ArchivoPagoAInversionistasOrdPagoMacroDatos)
			Return _datos
		End Get
		Set(value As List(Of ArchivoPagoAInversionistasOrdPagoMacroDatos))
			_datos = value
		End Set
	End Property

#End Region

#Region " Metodos "

	Public Sub GrabarArchivo(destino As String)
		Try

			Dim Contenido As New Text.StringBuilder

			For Each dato As ArchivoPagoAInversionistasOrdPagoMacroDatos In Datos
				Contenido.Append(dato.GetLinea()).AppendLine()
			Next

			My.Computer.FileSystem.WriteAllText(destino, Contenido.ToString, False, System.Text.Encoding.ASCII)

		Catch ex As Exception
			' Rethrows with the original stack trace, so errors from GetLinea or the write reach
			' the caller unchanged.
			Throw
		End Try
	End Sub

#End Region

End Class
