' Business rules for fine-origin records (MultaOrigen), backed by the SqlServer MultasOrigenes
' procedures through the shared DataAccess held in da. Insertar, Actualizar and Borrar each open a
' connection and transaction, send the entity to the private dispatcher EjecutaSP, and commit or
' roll back. Inserta calls EjecutaSP directly and leaves the connection and transaction to whoever
' owns da. Buscar checks the search column against the table schema before building a LIKE query.
' GetTodos and GetUno turn result rows into MultaOrigen objects through CargarUno.
Imports Brivitia.Reglas
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Entidades
Imports System.Text
Imports Brivitia.Datos

Public Class MultasOrigenes
	Inherits Base

#Region "Metodos Generador"

	Sub New()
		MyBase.NombreEntidad = "MultasOrigenes"
		da = New DataAccess
	End Sub


	''' <summary>
	''' Shares the caller's DataAccess, so work runs on that caller's connection and on any
	''' transaction it has begun.
	''' </summary>
	Friend Sub New(ByVal accesoDatos As DataAccess)
		MyBase.NombreEntidad = "MultasOrigenes"
		da = accesoDatos
	End Sub


	Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
		Try
			da.OpenConection()
			da.BeginTransaction()

			EjecutaSP(entidad, TipoSP.Insert)

			da.CommitTransaction()
		Catch ex As Exception
			da.RollbakTransaction()
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Sub

	''' <summary>
	''' Unlike Insertar, this opens no connection and no transaction, so da must already be open.
	''' </summary>
	Public Sub Inserta(ByVal entidad As Brivitia.Entidades.Entidad)
		Try

			EjecutaSP(entidad, TipoSP.Insert)

		Catch ex As Exception
			Throw ex
		End Try
	End Sub

	Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
		Try
			da.OpenConection()
			da.BeginTransaction()

			EjecutaSP(entidad, TipoSP.Delete)

			da.CommitTransaction()
		Catch ex As Exception
			da.RollbakTransaction()
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
		Try
			da.OpenConection()
			da.BeginTransaction()

			EjecutaSP(entidad, TipoSP.Update)

			da.CommitTransaction()
		Catch ex As Exception
			da.RollbakTransaction()
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Sub

	Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
		' WHERE 1 = 0 returns no rows, only the table's columns, which are used to validate the
		' requested column name.
		Dim columnas As DataTable = da.GetDataTable("SELECT * FROM " & NombreEntidad & " WHERE 1 = 0")
		Dim nombreColumna As String = If(entidad.Columna Is Nothing, String.Empty, entidad.Columna.ToString())
		If Not columnas.Columns.Contains(nombreColumna) Then
			Throw New ArgumentException("La columna de busqueda no existe.")
		End If
		' Takes the name from the schema, wraps it in brackets and doubles any ], so only an
		' existing column name reaches the SQL.
		Dim columna As String = "[" & columnas.Columns(nombreColumna).ColumnName.Replace("]", "]]") & "]"
		Dim sQuery As New StringBuilder("")
		With sQuery
			.Append(" SELECT ")
			.Append(" * ")
			.Append("FROM  ")
			.Append(NombreEntidad)
			.Append("  WHERE ")
			.Append(columna)
			.Append(" LIKE '%")
			' Single quotes are doubled, so the value O'Neil becomes LIKE '%O''Neil%'. A % or _ in
			' the value still acts as a wildcard.
			.Append(entidad.Valor.ToString.Replace("'", "''"))
			.Append("%'")
		End With
		Return da.GetDataTable(sQuery.ToString)
	End Function

	Public Overrides Function GetAll() As DataTable
		Return (New Brivitia.Dominios.SqlServer.MultasOrigenes(da)).MultasOrigenes_GA()
	End Function

	Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
		Dim miEntidad As MultaOrigen
		' Throws InvalidCastException if entidad is not a MultaOrigen. Inside Insertar, Actualizar
		' and Borrar, that exception is caught, the transaction is rolled back, and the exception
		' is rethrown.
		miEntidad = CType(entidad, MultaOrigen)
		Dim _MultasOrigenes As New Brivitia.Dominios.SqlServer.MultasOrigenes(da)
		Select Case tipo
			Case TipoSP.Insert
				_MultasOrigenes.MultasOrigenes_I(miEntidad.IdOrigen, miEntidad.DescripcionOrigen)
			Case TipoSP.Update
				_MultasOrigenes.MultasOrigenes_U(miEntidad.IdOrigen, miEntidad.DescripcionOrigen)
			Case TipoSP.Delete
				_MultasOrigenes.MultasOrigenes_D(miEntidad.IdOrigen)
		End Select

	End Sub

	Private Sub CargarUno(ByVal o As MultaOrigen, ByVal dr As DataRow)
		With o
			' Both fields are read with ToString, so a DBNull column becomes an empty string.
			.IdOrigen = dr(MultaOrigen.Columnas.IdOrigen.ToString).ToString()
			.DescripcionOrigen = dr(MultaOrigen.Columnas.DescripcionOrigen.ToString).ToString()
		End With
	End Sub


	Public Function GetTodos() As List(Of MultaOrigen)
		Dim dt As DataTable = Me.GetAll()
		Dim MultasOriigenes As New List(Of MultaOrigen)
		Dim o As MultaOrigen


		For Each dr As DataRow In dt.Rows
			o = New MultaOrigen
			CargarUno(o, dr)
			MultasOriigenes.Add(o)
		Next

		Return MultasOriigenes

	End Function

	Public Function GetUno(ByVal idOrigen As String) As MultaOrigen
		Dim dt As DataTable = (New Brivitia.Dominios.SqlServer.MultasOrigenes(da)).MultasOrigenes_G1(idOrigen)
		Dim o As New MultaOrigen
		If dt.Rows.Count > 0 Then
			CargarUno(o, dt.Rows(0))
		Else
			' A missing id raises an exception instead of returning an empty MultaOrigen.
			Throw New Exception("No existe el Origen.")
		End If
		Return o
	End Function

#End Region

End Class
