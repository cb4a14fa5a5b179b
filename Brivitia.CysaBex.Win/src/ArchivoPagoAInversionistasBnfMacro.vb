' Writes a payment file with no header or trailer: every record in Datos contributes one line
' built by its GetLinea, and the text is saved as ASCII to destino, replacing any existing file.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class ArchivoPagoAInversionistasBnfMacro

#Region " Propiedades "

	''' <summary>
	''' Este archivo no tiene ni Header ni Trailer
	''' </summary>
	Private _datos As List(Of ArchivoPagoAInversionistasBnfMacroDatos)
	Public Property Datos() As List(Of ArchivoPagoAInversionistasBnfMacroDatos)
		Get
			' Created on first read so Datos is never Nothing; an empty list yields an empty file.
			If _datos Is Nothing Then _datos = New List(Of ArchivoPagoAInversionistasBnfMacroDatos)
			Return _datos
		End Get
		Set(value As List(Of ArchivoPagoAInversionistasBnfMacroDatos))
			_datos = value
		End Set
	End Property

#End Region

#Region " Metodos "

	Public Sub GrabarArchivo(destino As String)
		Try

			Dim Contenido As New Text.StringBuilder

			For Each dato As ArchivoPagoAInversionistasBnfMacroDatos In Datos
				Contenido.Append(dato.GetLinea()).AppendLine()
			Next

			My.Computer.FileSystem.WriteAllText(destino, Contenido.ToString, False, System.Text.Encoding.ASCII)

		Catch ex As Exception
			Throw
		End Try
	End Sub

#End Region

End Class
