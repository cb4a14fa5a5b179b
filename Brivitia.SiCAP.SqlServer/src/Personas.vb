' Data access for the Personas table: insert, update, delete and photo storage, plus several
' searches that share one SELECT built by SelectTexto, to which each caller appends its own WHERE
' and ORDER BY. Text values pass through SqlTexto, which doubles single quotes, and dates go
' through the inherited ObtenerFecha. Statements run through the inherited Execute, GetDataTable,
' ExecuteReadear and ExecuteScalar, except the photo update, which binds the image bytes as a
' parameter on the DataAccess command. Personas_CC moves a person to a new document key across
' several tables by copying or rekeying rows.
Imports System.IO
Imports Brivitia.Datos
Imports Brivitia.SqlServer
Imports System.IO.Directory
Imports System.IO.Path
Imports Brivitia.Entidades
Imports System.Text.RegularExpressions
Imports Brivitia.Entidades.Visitas
Imports Image = System.Drawing.Image
Imports Brivitia.SqlServer.Imagenes


Public Class Personas
	Inherits Comunes

	Public Sub New(ByVal da As DataAccess)
		MyBase.New(da)
	End Sub

	''' <summary>
	''' Writes all eighteen columns in one INSERT, with values in the same order as the column list;
	''' optional values are mapped to NULL or a fixed value as noted below.
	''' </summary>
	Public Sub Personas_I(ByVal tipoDocPersona As String, _
						  ByVal nroDocPersona As Int64, _
						  ByVal nombrePersona As String, _
						  ByVal direccion As String, _
						  ByVal idLocalidad As Integer, _
						  ByVal telefono As String, _
						  ByVal celular As String, _
						  ByVal correoElectronico As String, _
						  ByVal fechaNacimiento As Date, _
						  ByVal fechaAlta As Date, _
						  ByVal observacion As String, _
						  ByVal activo As Boolean, _
						  ByVal idTipoAcceso As String, _
						  ByVal TipoDocProveedor As String, _
						  ByVal NroDocProveedor As Int64, _
						  ByVal IdAreaComun As String, _
						  ByVal FechaVtoInduccSeguridad As Date, _
						  ByVal IdProvedor As Int64)

		Dim strSQL As New Text.StringBuilder("")
		Dim stb As Text.StringBuilder = strSQL
		stb.AppendLine("INSERT INTO Personas")
		stb.AppendLine("   (TipoDocPersona")
		stb.AppendLine("   ,NroDocPersona")
		stb.AppendLine("   ,NombrePersona")
		stb.AppendLine("   ,Direccion")
		stb.AppendLine("   ,IdLocalidad")
		stb.AppendLine("   ,Telefono")
		stb.AppendLine("   ,Celular")
		stb.AppendLine("   ,CorreoElectronico")
		stb.AppendLine("   ,FechaNacimiento")
		stb.AppendLine("   ,FechaAlta")
		stb.AppendLine("   ,Observacion")
		stb.AppendLine("   ,Activo")
		stb.AppendLine("   ,idTipoAcceso")
		stb.AppendLine("   ,TipoDocProveedor")
		stb.AppendLine("   ,NroDocProveedor")
		stb.AppendLine("   ,IdAreaComun")
		stb.AppendLine("   ,FechaVtoInduccSeguridad")
		stb.AppendLine("   ,IdProveedor")
		stb.AppendLine("    ")
		stb.AppendLine(" ) VALUES ( ")
		stb.AppendLine("   '" & SqlTexto(tipoDocPersona) & "'")
		stb.AppendLine("   ," & nroDocPersona.ToString)
		stb.AppendLine("   ,'" & SqlTexto(nombrePersona) & "'")
		stb.AppendLine("   ,'" & SqlTexto(direccion) & "'")
		' A zero locality id is stored as 2000 rather than 0, and Personas_U applies the same
		' substitution.
		If idLocalidad = 0 Then
			stb.AppendLine("   ,2000")
		Else
			stb.AppendLine("   ," & idLocalidad.ToString)
		End If
		stb.AppendLine("   ,'" & SqlTexto(telefono) & "'")
		stb.AppendLine("   ,'" & SqlTexto(celular) & "'")
		stb.AppendLine("   ,'" & SqlTexto(correoElectronico) & "'")
		stb.AppendLine("   ,'" & ObtenerFecha(fechaNacimiento) & "'")
		' fechaAlta goes through ObtenerFecha with its second argument set to True, while
		' fechaNacimiento uses the one-argument form.
		stb.AppendLine("   ,'" & ObtenerFecha(fechaAlta, True) & "'")
		' An observation that is Nothing or empty is stored as NULL.
		If String.IsNullOrEmpty(observacion) Then
			stb.AppendLine("   ,null")
		Else
			stb.AppendLine("   ,'" & SqlTexto(observacion) & "'")
		End If
		' Boolean.ToString yields "True" or "False", written as a quoted literal; the searches
		' below compare P.Activo with 'True' in the same form.
		stb.Append(" ,'" & activo.ToString & "'")
		stb.Append(" ,'" & SqlTexto(idTipoAcceso.ToString) & "'")
		' The provider document is written as a pair: when its type is Nothing or empty, both type
		' and number are stored as NULL, whatever NroDocProveedor holds.
		If String.IsNullOrEmpty(TipoDocProveedor) Then
			stb.AppendLine(" ,NULL")
			stb.AppendLine(" ,NULL")
		Else
			stb.AppendLine(" ,'" & SqlTexto(TipoDocProveedor) & "'")
			stb.AppendLine(" , " & NroDocProveedor)
		End If
		stb.Append(" ,'" & SqlTexto(IdAreaComun.ToString) & "'")
		' A Date left at its default value (Nothing for a Date is DateTime.MinValue) is stored as
		' NULL.
		If FechaVtoInduccSeguridad <> Nothing Then
			stb.AppendLine("   ,'" & ObtenerFecha(FechaVtoInduccSeguridad) & "'")
		Else
			stb.AppendLine(" ,NULL")
		End If

		' A provider id of 0 is stored as NULL instead of 0.
		If IdProvedor <> 0 Then
			stb.AppendLine(" , " & IdProvedor)
		Else
			stb.AppendLine(" ,NULL")
		End If


		stb.AppendLine(")")
		stb = Nothing
		Execute(strSQL.ToString)
	End Sub
	''' <summary>
	''' Overwrites every non-key column of the person identified by tipoDocPersona and
	''' nroDocPersona, using the same substitutions as Personas_I: locality 0 becomes 2000, an empty
	''' observation and a default Date become NULL, an empty provider type clears both provider
	''' document columns, and provider id 0 becomes NULL. The key columns are never changed here;
	''' Personas_CC rekeys them.
	''' </summary>
	Public Sub Personas_U(ByVal tipoDocPersona As String, _
						  ByVal nroDocPersona As Int64, _
						  ByVal nombrePersona As String, _
						  ByVal direccion As String, _
						  ByVal idLocalidad As Integer, _
						  ByVal telefono As String, _
						  ByVal celular As String, _
						  ByVal correoElectronico As String, _
						  ByVal fechaNacimiento As Date, _
						  ByVal fechaAlta As Date, _
						  ByVal observacion As String, _
						  ByVal activo As Boolean, _
						  ByVal idTipoAcceso As String, _
						  ByVal TipoDocProveedor As String, _
						  ByVal NroDocProveedor As Int64, _
						  ByVal IdAreaComun As String, _
						  ByVal FechaVtoInduccSeguridad As Date, _
						  ByVal IdProvedor As Int64)

		Dim strSQL As New System.Text.StringBuilder("")
		Dim stb As System.Text.StringBuilder = strSQL
		stb.Length = 0
		stb.AppendLine("UPDATE Personas SET ")
		stb.AppendLine("   NombrePersona = '" & SqlTexto(nombrePersona) & "'")
		stb.AppendLine("   ,Direccion = '" & SqlTexto(direccion) & "'")
		If idLocalidad = 0 Then
			stb.AppendLine("   ,IdLocalidad = 2000")
		Else
			stb.AppendLine("   ,IdLocalidad = " & idLocalidad.ToString)
		End If
		stb.AppendLine("   ,Telefono = '" & SqlTexto(telefono) & "'")
		stb.AppendLine("   ,Celular = '" & SqlTexto(celular) & "'")
		stb.AppendLine("   ,CorreoElectronico = '" & SqlTexto(correoElectronico) & "'")
		stb.AppendLine("   ,FechaNacimiento = '" & ObtenerFecha(fechaNacimiento) & "'")
		stb.AppendLine("   ,FechaAlta = '" & ObtenerFecha(fechaAlta, True) & "'")
		If String.IsNullOrEmpty(observacion) Then
			stb.AppendLine("   ,Observacion = null")
		Else
			stb.AppendLine("   ,Observacion = '" & SqlTexto(observacion) & "'")
		End If
		stb.AppendLine("   ,Activo = '" & activo.ToString & "'")
		stb.AppendLine("   ,idTipoAcceso = '" & SqlTexto(idTipoAcceso.ToString) & "'")
		If String.IsNullOrEmpty(TipoDocProveedor) Then
			stb.AppendLine("   ,TipoDocProveedor = null")
			stb.AppendLine("   ,NroDocProveedor = null")
		Else
			stb.AppendLine("   ,TipoDocProveedor = '" & SqlTexto(TipoDocProveedor.ToString) & "'")
			stb.AppendLine("   ,NroDocProveedor = " & NroDocProveedor.ToString)
		End If
		stb.AppendLine("   ,IdAreaComun = '" & SqlTexto(IdAreaComun.ToString) & "'")

		If FechaVtoInduccSeguridad <> Nothing Then
			stb.AppendLine("   ,FechaVtoInduccSeguridad = '" & ObtenerFecha(FechaVtoInduccSeguridad) & "'")
		Else
			stb.AppendLine("   ,FechaVtoInduccSeguridad = null")
		End If

		If IdProvedor <> 0 Then
			stb.AppendLine("   ,IdProveedor = " & IdProvedor)
		Else
			stb.AppendLine("   ,IdProveedor = null")
		End If
		stb.AppendLine(" WHERE TipoDocPersona = '" & SqlTexto(tipoDocPersona) & "'")
		stb.AppendLine("   AND NroDocPersona = " & nroDocPersona.ToString)
		stb = Nothing
		Execute(strSQL.ToString)
	End Sub
	Public Sub Personas_D(ByVal tipoDocPersona As String, _
						  ByVal nroDocPersona As Int64)

		Dim strSQL As New System.Text.StringBuilder("")
		strSQL.Length = 0
		Dim stb As System.Text.StringBuilder = strSQL
		stb.AppendLine("DELETE FROM Personas")
		stb.AppendLine(" WHERE TipoDocPersona = '" & SqlTexto(tipoDocPersona) & "'")
		stb.AppendLine("   AND NroDocPersona = " & nroDocPersona.ToString)
		Execute(strSQL.ToString)

	End Sub

	''' <summary>
	''' Stores the image bytes in the format the image was loaded in (RawFormat), or as PNG when the
	''' image was created in memory. A Nothing image clears Foto instead.
	''' </summary>
	Public Sub GrabarFoto(ByVal imagen As Image, _
						 ByVal tipoDocPersona As String, _
						 ByVal nroDocPersona As Int64)

		Dim strSQL As New System.Text.StringBuilder

		If Not imagen Is Nothing Then
			Dim bytes() As Byte
			Using ms As New MemoryStream()
				Dim formato As System.Drawing.Imaging.ImageFormat = imagen.RawFormat
				' An image built in memory reports MemoryBmp as its RawFormat, and GDI+ has no
				' encoder for MemoryBmp, so Save needs the switch to PNG.
				If formato.Equals(System.Drawing.Imaging.ImageFormat.MemoryBmp) Then
					formato = System.Drawing.Imaging.ImageFormat.Png
				End If
				imagen.Save(ms, formato)
				bytes = ms.ToArray()
			End Using

			Dim stb As Text.StringBuilder = strSQL
			stb.AppendLine("UPDATE Personas ")
			stb.AppendLine(" SET Foto = @Foto ")
			stb.AppendLine(" WHERE TipoDocPersona = '" & SqlTexto(tipoDocPersona) & "'")
			stb.AppendLine("   AND NroDocPersona = " & nroDocPersona.ToString)

			' The bytes are bound as a binary @Foto parameter on the DataAccess command, not
			' written into the SQL text like the key values. Size is set to the exact byte count,
			' and the command is attached to the DataAccess connection before ExecuteNonQuery.
			_da.Command.CommandText = strSQL.ToString
			_da.Command.CommandType = CommandType.Text
			Dim paramPDF = _da.Command.CreateParameter()
			paramPDF.ParameterName = "@Foto"
			paramPDF.DbType = DbType.Binary
			paramPDF.Size = bytes.Length
			paramPDF.Value = bytes
			_da.Command.Parameters.Add(paramPDF)
			_da.Command.Connection = _da.Connection

			_da.ExecuteNonQuery(_da.Command)

		Else
			strSQL.Length = 0
			Dim stb As Text.StringBuilder = strSQL
			stb.AppendLine("UPDATE Personas ")
			stb.AppendLine(" SET Foto = null ")
			stb.AppendLine(" WHERE TipoDocPersona = '" & SqlTexto(tipoDocPersona) & "'")
			stb.AppendLine("   AND NroDocPersona = " & nroDocPersona.ToString)
			Execute(strSQL.ToString)
		End If
	End Sub

	''' <summary>
	''' Clears the builder and writes the shared SELECT ... FROM with joins, leaving WHERE and ORDER
	''' BY to the caller. Foto is added only when Imagen is True: the list queries and Buscar pass
	''' False, and the single-person and name searches pass True. The INNER JOINs drop any person
	''' whose access type or common area has no matching row. The LEFT JOINs keep persons with no
	''' locality or provider and return those joined columns as NULL.
	''' </summary>
	Private Sub SelectTexto(ByVal stb As Text.StringBuilder, ByVal Imagen As Boolean)
		stb.Length = 0
		stb.AppendLine("SELECT P.TipoDocPersona")
		stb.AppendLine("      ,P.NroDocPersona")
		stb.AppendLine("      ,P.NombrePersona")
		stb.AppendLine("       ,TA.NombreTipoAcceso")
		stb.AppendLine("      ,P.Direccion")
		stb.AppendLine("      ,P.IdLocalidad")
		stb.AppendLine("      ,L.NombreLocalidad")
		stb.AppendLine("      ,P.Telefono")
		stb.AppendLine("      ,P.Celular")
		stb.AppendLine("      ,P.CorreoElectronico")
		stb.AppendLine("      ,P.FechaNacimiento")
		stb.AppendLine("      ,P.FechaAlta")
		stb.AppendLine("      ,P.Observacion")
		If Imagen Then
			stb.AppendLine("      ,P.Foto")
		End If
		stb.AppendLine("      ,P.Activo")
		stb.AppendLine("      ,P.idTipoAcceso")
		stb.AppendLine("      ,TA.NombreTipoAcceso")
		stb.AppendLine("      ,P.TipoDocProveedor")
		stb.AppendLine("      ,P.NroDocProveedor")
		stb.AppendLine("      ,PR.NombreProveedor")
		stb.AppendLine("      ,P.IdAreaComun")
		stb.AppendLine("      ,AC.NombreAreaComun")
		stb.AppendLine("      ,P.FechaVtoInduccSeguridad")
		stb.AppendLine("      ,PR.idProveedor")

		stb.AppendLine(" FROM Personas P")
		stb.AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = P.IdLocalidad ")
		stb.AppendLine("  INNER JOIN TiposAccesos TA ON TA.IdtipoAcceso = P.IdtipoAcceso")
		stb.AppendLine("  INNER JOIN AreasComunes AC ON AC.IdAreaComun = P.IdAreaComun")
		stb.AppendLine(" LEFT JOIN Proveedores PR ON PR.IdProveedor =  P.IdProveedor")


		stb = Nothing
	End Sub

	''' <summary>
	''' Doubles single quotes so the value can sit inside a quoted SQL literal, e.g. a'b becomes
	''' a''b. Nothing is returned unchanged, and the &amp; concatenations in callers then add
	''' nothing between the quotes.
	''' </summary>
	Private Function SqlTexto(ByVal valor As String) As String
		If valor Is Nothing Then Return Nothing
		Return valor.Replace("'", "''")
	End Function

	''' <summary>
	''' All persons, active or not, without photos, sorted by name.
	''' </summary>
	Public Function Personas_GA() As DataTable
		Dim strSQL As New Text.StringBuilder("")


		Dim Imagen As Boolean = False
		Dim stb As Text.StringBuilder = strSQL
		SelectTexto(strSQL, Imagen)

		stb.AppendLine(" ORDER BY P.NombrePersona")

		Return GetDataTable(strSQL.ToString)
	End Function
	''' <summary>
	''' The same list, limited to active persons.
	''' </summary>
	Public Function Personas_GA2() As DataTable
		Dim strSQL As New Text.StringBuilder("")
		Dim Imagen As Boolean = False
		Dim stb As Text.StringBuilder = strSQL
		SelectTexto(strSQL, Imagen)
		stb.AppendLine(" WHERE P.Activo = 'True' ")
		stb.AppendLine(" ORDER BY P.NombrePersona")
		Return GetDataTable(strSQL.ToString)
	End Function
	''' <summary>
	''' One person by document key, with Foto. The table comes back empty if the key is absent or if
	''' the INNER JOINs in SelectTexto exclude that person.
	''' </summary>
	Public Function Personas_G1(ByVal tipoDocPersona As String, _
								ByVal nroDocPersona As Int64) As DataTable
		Dim strSQL As New Text.StringBuilder("")
		Dim Imagen As Boolean = True
		Dim stb As Text.StringBuilder = strSQL
		SelectTexto(strSQL, Imagen)
		stb.AppendLine(" WHERE P.TipoDocPersona = '" & SqlTexto(tipoDocPersona) & "'")
		stb.AppendLine("   AND P.NroDocPersona = " & nroDocPersona.ToString)
		Return GetDataTable(strSQL.ToString)
	End Function

    ''' <summary>
    ''' Active persons who have either a stored fingerprint or an active card. Joining
    ''' PersonasHuellas can repeat a person once per fingerprint row, and GROUP BY folds those
    ''' repeats. The result has one row per person and active card, with IdTarjetaIdentificacion
    ''' NULL for persons who have only a fingerprint.
    ''' </summary>
    Public Function GetPersonasActivas() As DataTable
        Dim strSQL As New Text.StringBuilder
        With strSQL
            .AppendLine("SELECT P.TipoDocPersona")
            .AppendLine("     , P.NroDocPersona ")
            .AppendLine("     , P.NombrePersona")
            .AppendLine("     , PT.IdTarjetaIdentificacion")
            .AppendLine("  FROM Personas P")
            .AppendLine("  LEFT JOIN PersonasHuellas PH ON PH.TipoDocPersona = P.TipoDocPersona AND PH.NroDocPersona = P.NroDocPersona")
            .AppendLine("  LEFT JOIN PersonasTarjetas PT ON PT.TipoDocPersona = P.TipoDocPersona AND PT.NroDocPersona = P.NroDocPersona AND PT.Activa = 'True'")
            .AppendLine(" WHERE P.Activo = 'True' ")
            .AppendLine("   AND (PH.Huella IS NOT NULL OR PT.IdTarjetaIdentificacion IS NOT NULL)")
            .AppendLine(" GROUP BY P.TipoDocPersona, P.NroDocPersona, P.NombrePersona, PT.IdTarjetaIdentificacion")
        End With
        Return GetDataTable(strSQL.ToString)
    End Function

	''' <summary>
	''' Substring match on the name among active persons. SqlTexto escapes only quotes, so % and _
	''' in the input keep their LIKE meaning.
	''' </summary>
	Public Function GetPorNombre(ByVal nombrePersona As String) As DataTable
		Dim strSQL As New Text.StringBuilder("")
		Dim Imagen As Boolean = True
		Dim stb As Text.StringBuilder = strSQL
		SelectTexto(strSQL, Imagen)
		stb.AppendLine(" WHERE P.Activo = 'True' ")
		stb.AppendLine("   AND P.NombrePersona LIKE '%" & SqlTexto(nombrePersona) & "%'")
		stb.AppendLine(" ORDER BY P.NombrePersona")
		Return GetDataTable(strSQL.ToString)
	End Function

	''' <summary>
	''' Adds an exact match on the access type to the name search.
	''' </summary>
	Public Function GetPorNombreAcceso(ByVal nombrePersona As String, ByVal IdTipoAcceso As String) As DataTable
		Dim strSQL As New Text.StringBuilder("")
		Dim Imagen As Boolean = True
		Dim stb As Text.StringBuilder = strSQL
		SelectTexto(strSQL, Imagen)
		stb.AppendLine(" WHERE P.Activo = 'True' ")
		stb.AppendLine("   AND P.NombrePersona LIKE '%" & SqlTexto(nombrePersona) & "%'")
		stb.AppendLine("   AND P.IdTipoAcceso = '" & SqlTexto(IdTipoAcceso) & "'")
		stb.AppendLine(" ORDER BY P.NombrePersona")
		Return GetDataTable(strSQL.ToString)
	End Function

	''' <summary>
	''' Narrows the name search to persons linked to the given provider document, type and number
	''' together.
	''' </summary>
	Public Function GetPorNombreProveedor(ByVal nombrePersona As String, ByVal TipoDocProveedor As String, ByVal NroDocProveedor As Int64) As DataTable
		Dim strSQL As New Text.StringBuilder("")
		Dim Imagen As Boolean = True
		Dim stb As Text.StringBuilder = strSQL
		SelectTexto(strSQL, Imagen)
		stb.AppendLine(" WHERE P.Activo = 'True' ")
		stb.AppendLine("   AND P.NombrePersona LIKE '%" & SqlTexto(nombrePersona) & "%'")
		stb.AppendLine("   AND P.TipoDocProveedor = '" & SqlTexto(TipoDocProveedor) & "'")
		stb.AppendLine("   AND P.NroDocProveedor = " & NroDocProveedor)
		stb.AppendLine(" ORDER BY P.NombrePersona")
		Return GetDataTable(strSQL.ToString)
	End Function


	''' <summary>
	''' Same as GetPorNombreProveedor, but matches the provider by IdProveedor instead of by its
	''' document.
	''' </summary>
	Public Function GetPorNombreProveedorId(ByVal nombrePersona As String, ByVal IdProveedor As Int64) As DataTable
		Dim strSQL As New Text.StringBuilder("")
		Dim Imagen As Boolean = True
		Dim stb As Text.StringBuilder = strSQL
		SelectTexto(strSQL, Imagen)
		stb.AppendLine(" WHERE P.Activo = 'True' ")
		stb.AppendLine("   AND P.NombrePersona LIKE '%" & SqlTexto(nombrePersona) & "%'")
		stb.AppendLine("   AND P.IdProveedor = " & IdProveedor)
		stb.AppendLine(" ORDER BY P.NombrePersona")
		Return GetDataTable(strSQL.ToString)
	End Function


	''' <summary>
	''' Keeps only access types flagged EsEmpleado, reached through the TiposAccesos join in
	''' SelectTexto.
	''' </summary>
	Public Function GetPorNombreEmpleado(ByVal nombrePersona As String) As DataTable
		Dim strSQL As New Text.StringBuilder("")
		Dim Imagen As Boolean = True
		Dim stb As Text.StringBuilder = strSQL
		SelectTexto(strSQL, Imagen)
		stb.AppendLine(" WHERE P.Activo = 'True' ")
		stb.AppendLine(" AND TA.EsEmpleado = 'True' ")
		stb.AppendLine("   AND P.NombrePersona LIKE '%" & SqlTexto(nombrePersona) & "%'")
		stb.AppendLine(" ORDER BY P.NombrePersona")
		Return GetDataTable(strSQL.ToString)
	End Function

	''' <summary>
	''' Puts the column name in square brackets after the table alias and doubles any ] so the name
	''' cannot close the bracket early. For example, ("PR", "NombreProveedor") gives
	''' PR.[NombreProveedor], and Nothing gives empty brackets.
	''' </summary>
	Private Function SqlColumna(ByVal prefijo As String, ByVal columna As String) As String
		Return prefijo & ".[" & If(columna, "").Replace("]", "]]") & "]"
	End Function

	''' <summary>
	''' Maps the four joined name columns to their aliases (L, TA, PR, AC) and every other column to
	''' P, then appends a LIKE '%valor%' filter to the shared SELECT. Inactive persons are included,
	''' rows are unordered and Foto is not loaded.
	''' </summary>
	Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
		Dim prefijo As String = "P"
		If columna = "NombreLocalidad" Then
			prefijo = "L"
		End If

		If columna = "NombreTipoAcceso" Then
			prefijo = "TA"
		End If

		If columna = "NombreProveedor" Then
			prefijo = "PR"
		End If

		If columna = "NombreAreaComun" Then
			prefijo = "AC"
		End If
		columna = SqlColumna(prefijo, columna)
		Dim strSQL As New Text.StringBuilder("")
		Dim Imagen As Boolean = False
		Dim stb As Text.StringBuilder = strSQL
		SelectTexto(strSQL, Imagen)
		stb.AppendLine("  WHERE ")
		stb.Append(columna)
		stb.Append(" LIKE '%")
		stb.Append(SqlTexto(valor))
		stb.Append("%'")
		Return GetDataTable(strSQL.ToString)
	End Function

	''' <summary>
	''' Searches the visitors recorded for one access number in AccesosVisitantes rather than
	''' Personas. Columns default to the Visitantes alias V, and NombreLocalidad maps to L. Access
	''' rows without a matching visitor or locality give NULL in those columns, and NULL LIKE never
	''' matches, so the filter drops them.
	''' </summary>
	Public Function Buscar(ByVal columna As String, ByVal valor As String, ByVal numeroAcceso As Int64) As DataTable
		Dim prefijo As String = "V"
		If columna = "NombreLocalidad" Then
			prefijo = "L"
		End If
		columna = SqlColumna(prefijo, columna)

		Dim strSQL As New Text.StringBuilder("")
		Dim stb As Text.StringBuilder = strSQL
		stb.AppendLine("SELECT ")
		stb.AppendLine("      V.TipoDocVisitante")
		stb.AppendLine("      ,V.NroDocVisitante")
		stb.AppendLine("      ,V.NombreVisitante")
		stb.AppendLine("      ,V.Direccion")
		stb.AppendLine("      ,V.IdLocalidad")
		stb.AppendLine("      ,L.NombreLocalidad")
		stb.AppendLine("      ,V.Telefono")
		stb.AppendLine("      ,V.Celular")
		stb.AppendLine("      ,V.CorreoElectronico")
		stb.AppendLine("      ,V.FechaNacimiento")
		stb.AppendLine("      ,V.FechaAlta")
		stb.AppendLine("      ,V.Foto")
		stb.AppendLine("      ,V.FechaUltimoAcceso")
		stb.AppendLine("      ,V.Observacion")
		stb.AppendLine("      ,V.Activo")

		stb.AppendLine(" FROM AccesosVisitantes A")
		stb.AppendLine(" LEFT JOIN Visitantes V ON A.TipoDocVisitante = V.TipoDocVisitante AND A.NroDocVisitante = V.NroDocVisitante ")
		stb.AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = V.IdLocalidad ")

		stb.AppendLine("  WHERE A.numeroAcceso = " & numeroAcceso & " AND ")
		stb.Append(columna)
		stb.Append(" LIKE '%")
		stb.Append(SqlTexto(valor))
		stb.Append("%'")
		Return GetDataTable(strSQL.ToString)
	End Function

	''' <summary>
	''' Returns the query result, not a number: one row with column maximo, which is DBNull when no
	''' person has that document type.
	''' </summary>
	Public Function Personas_GetNroDocumentoMaximo(ByVal tipoDocPersona As String) As DataTable
		Dim stb As New System.Text.StringBuilder("")
		stb.Length = 0
		Dim strSQL As Text.StringBuilder = stb
		strSQL.AppendLine("SELECT MAX(NroDocPersona) AS maximo ")
		strSQL.AppendLine(" FROM Personas")
		strSQL.AppendLine(" WHERE TipoDocPersona = '" & SqlTexto(tipoDocPersona) & "'")
		Return GetDataTable(stb.ToString)
	End Function

	Public Function GetPorFiltrosVarios(ByVal TipoDocPersona As String, ByVal nroDocPersona As Integer, ByVal Activo As String) As DataTable
		Dim strSQL As New Text.StringBuilder("")
		Dim Imagen As Boolean = False
		Dim stb As Text.StringBuilder = strSQL
		SelectTexto(strSQL, Imagen)
		stb.AppendLine("	WHERE 1 = 1")

		' The document filter applies only when TipoDocPersona is non-empty and nroDocPersona is
		' not negative, so -1 skips it. WHERE 1 = 1 lets each filter start with AND.
		If TipoDocPersona.Length > 0 AndAlso nroDocPersona >= 0 Then
			stb.AppendFormat("   AND P.TipoDocPersona = '{0}' AND P.NroDocPersona = {1}", SqlTexto(TipoDocPersona), nroDocPersona.ToString())
		End If

		If Not Activo = "TODOS" Then
			stb.AppendLine("   AND P.Activo = " & IIf(Activo = "SI", "1", "0").ToString)
		End If

		stb.AppendLine(" ORDER BY P.NombrePersona ")
		stb = Nothing

		Return GetDataTable(strSQL.ToString)
	End Function


	' CambiaClave
	Public Sub Personas_CC(ByVal tipoDocPersonaOrigen As String,
						   ByVal nroDocPersonaOrigen As Int64,
						   ByVal tipoDocPersonaDestino As String,
						   ByVal nroDocPersonaDestino As Int64)

		' Moves a person from the origin document key to the destination key in Personas and the
		' four related tables listed below. The first pass copies, under the new key, the rows of
		' each table whose primary key includes TipoDocPersona. The second pass, in reverse table
		' order, deletes those originals and rekeys rows in place in the other tables. Personas
		' comes first, so its new row exists before related copies are inserted, and last in the
		' second pass, so its old row is removed after the related rows.
		Dim strSQL As New Text.StringBuilder("")

		' In each matriz row, column 0 holds the table name, replaced by **SALTAR** when the table
		' is absent. Columns 1 and 2 hold the names of the document type and number columns once
		' found, and column 4 is "SI" when the type column belongs to the primary key. Columns 3
		' and 5 are set to "NO" and never read.
		Dim cantidadTablas As Integer = 5
		Dim matriz(cantidadTablas, 5) As String
		matriz(0, 0) = "Personas"
		matriz(1, 0) = "IngresosEgresos"
		matriz(2, 0) = "DocumentosEmpresasPersonas"
		matriz(3, 0) = "DocumentosPersonas"
		matriz(4, 0) = "VisitasTrabajosPersonas"

		Dim i As Integer
		Dim sql As String
		Dim campos As String
		Dim camposDestino As String
		Dim restriccion As String
		Dim dr As Common.DbDataReader
		Dim columnas As List(Of String)

		' Tables missing from INFORMATION_SCHEMA.TABLES are marked **SALTAR** and skipped in both
		' passes.
		For i = 0 To cantidadTablas
			sql = "SELECT count(*) as Registros FROM INFORMATION_SCHEMA.TABLES "
			sql &= "WHERE TABLE_NAME='" & matriz(i, 0) & "'"
			dr = ExecuteReadear(sql)
			dr.Read()
			Dim registros As Integer = dr.GetInt32(0)
			dr.Close()
			If registros = 0 Then
				matriz(i, 0) = "**SALTAR**"
				Continue For
			End If
			sql = "select COLUMN_NAME from INFORMATION_SCHEMA.COLUMNS "
			sql &= "where TABLE_NAME='" & matriz(i, 0) & "'"
			dr = ExecuteReadear(sql)
			columnas = New List(Of String)
			campos = ""
			camposDestino = ""
			restriccion = " 1=1 "
			matriz(i, 3) = "NO"
			matriz(i, 5) = "NO"

			Using (dr)
				While (dr.Read)
					' Orden is left out of both the INSERT column list and the SELECT list, so its
					' value is not copied.
					If dr.GetString(0) <> "Orden" Then
						columnas.Add(dr.GetString(0))
					End If
				End While
			End Using

			' Builds the INSERT column list and a matching SELECT list in which the two key
			' columns become the destination values and every other column copies itself. Example:
			' with columns TipoDocPersona, NroDocPersona and Nombre, origin 'A', 1 and destination
			' 'B', 2, campos is TipoDocPersona, NroDocPersona, Nombre and camposDestino is 'B', 2,
			' Nombre. restriccion becomes 1=1 AND TipoDocPersona = 'A' AND NroDocPersona = 1.
			For Each columna As String In columnas
				campos &= ", " & columna

				If columna = "TipoDocPersona" Then
					camposDestino &= ", '" & SqlTexto(tipoDocPersonaDestino) & "'"
					matriz(i, 1) = columna
					restriccion &= " AND " & columna & " = '" & SqlTexto(tipoDocPersonaOrigen) & "'"

					' Counts primary-key constraint entries on TipoDocPersona for this table; a
					' count above zero selects copy-and-delete instead of an in-place update.
					sql = "select count(*) as Registros from INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE"
					sql &= " where TABLE_NAME='" & matriz(i, 0) & "'"
					sql &= "   and COLUMN_NAME='" & matriz(i, 1) & "'"
					sql &= "   and CONSTRAINT_NAME in "
					sql &= "(select CONSTRAINT_NAME from INFORMATION_SCHEMA.TABLE_CONSTRAINTS"
					sql &= " where TABLE_NAME='" & matriz(i, 0) & "'"
					sql &= "   and CONSTRAINT_TYPE='PRIMARY KEY'"
					sql &= ")"
					If Integer.Parse(ExecuteScalar(sql).ToString) > 0 Then
						matriz(i, 4) = "SI"
					Else
						matriz(i, 4) = "NO"
					End If

				ElseIf columna = "NroDocPersona" Then
					camposDestino &= ", " & nroDocPersonaDestino
					matriz(i, 2) = columna
					restriccion &= " AND " & columna & " = " & nroDocPersonaOrigen

				Else
					camposDestino &= ", " & columna
				End If
			Next

			' Substring(1) drops the leading comma of each list.
			campos = campos.Substring(1)
			camposDestino = camposDestino.Substring(1)

			strSQL.Length = 0
			Dim stb As Text.StringBuilder = strSQL
			stb.Append("INSERT INTO " & matriz(i, 0) & vbCr)
			stb.Append("      (" & campos & ")" & vbCr)
			stb.Append("(" & vbCr)
			stb.Append("SELECT " & camposDestino & vbCr)
			stb.Append("  FROM " & matriz(i, 0) & vbCr)
			stb.Append(" WHERE " & restriccion & vbCr)
			stb.Append(");")

			' Copies are inserted only for tables flagged SI; the other tables are handled by the
			' UPDATE in the second pass.
			If matriz(i, 4) = "SI" And matriz(i, 0) <> "**SALTAR**" Then
				Execute(strSQL.ToString)
			End If

		Next

		' Reverse order handles Personas last, after its related tables have been cleared or
		' rekeyed.
		For i = cantidadTablas To 0 Step -1
			If matriz(i, 0) = "**SALTAR**" Then Continue For

			strSQL.Length = 0
			Dim stb As Text.StringBuilder = strSQL
			' SI tables lose their original rows, whose copies already exist; in the rest, the key
			' columns are rewritten directly. Both statements use the same WHERE on the origin
			' key.
			If matriz(i, 4) = "SI" Then
				stb.Append("DELETE " & matriz(i, 0) & vbCr)

			Else
				stb.Append("UPDATE " & matriz(i, 0) & " SET " & vbCr)
				stb.Append(matriz(i, 1) & " = '" & SqlTexto(tipoDocPersonaDestino) & "', " & vbCr)
				stb.Append(matriz(i, 2) & " = " & nroDocPersonaDestino & vbCr)
			End If

			stb.Append(" WHERE " & matriz(i, 1) & " = '" & SqlTexto(tipoDocPersonaOrigen) & "'" & vbCr)
			stb.Append("   AND " & matriz(i, 2) & " = " & nroDocPersonaOrigen & vbCr)
			stb = Nothing
			Execute(strSQL.ToString)
		Next

	End Sub
End Class
