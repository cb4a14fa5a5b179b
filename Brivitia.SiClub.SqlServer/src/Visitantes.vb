' Reads and writes visitor records in the Visitantes table by building SQL text and running it
' through Execute, ExecuteReadear, ExecuteScalar and GetDataTable, all inherited from Comunes.
' Text values pass through Escapar before they are placed between single quotes. A zero locality
' id becomes null, and dates are formatted by the inherited ObtenerFecha. Every update and delete
' identifies a visitor by the pair of document type and document number, and Visitantes_CC moves a
' visitor from one pair to another across Visitantes, AccesosVisitantes and Vehiculos. The listing
' queries share the column list built by SelectTexto.
Imports System.Text
Imports System.IO

Public Class Visitantes
    Inherits Brivitia.SqlServer.Comunes

    ''' <summary>
    ''' Hands the data access object to Comunes; GrabarFoto later reaches its command and connection
    ''' through _da.
    ''' </summary>
    Public Sub New(ByVal da As Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so that it's becomes it''s and the value stays inside one SQL
    ''' string literal. Nothing is returned as Nothing, which concatenation turns into an empty
    ''' literal ''.
    ''' </summary>
    Private Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then
            Return Nothing
        End If
        Return valor.Replace("'", "''")
    End Function


    ''' <summary>
    ''' Inserta un Visitante
    ''' </summary>   
    Public Sub Visitantes_I(ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long, ByVal nombreVisitante As String, ByVal direccion As String, ByVal idLocalidad As Integer, ByVal telefono As String, ByVal celular As String, ByVal correoElectronico As String, ByVal fechaNacimiento As Date, ByVal fechaAlta As Date, ByVal observacion As String)

        ' Builds one INSERT that lists eleven columns and then their values in the same order, so
        ' a new column must be added to both lists at matching positions. Only idLocalidad and
        ' observacion can become null; other empty or Nothing strings are stored as ''.
        Dim stb As New StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("INSERT INTO Visitantes")
            .AppendLine("   (TipoDocVisitante")
            .AppendLine("   ,NroDocVisitante")
            .AppendLine("   ,NombreVisitante")
            .AppendLine("   ,Direccion")
            .AppendLine("   ,IdLocalidad")
            .AppendLine("   ,Telefono")
            .AppendLine("   ,Celular")
            .AppendLine("   ,CorreoElectronico")
            .AppendLine("   ,FechaNacimiento")
            .AppendLine("   ,FechaAlta")
            .AppendLine("   ,Observacion")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   '" & Escapar(tipoDocVisitante) & "'")
            .AppendLine("   ," & nroDocVisitante.ToString)
            .AppendLine("   ,'" & Escapar(nombreVisitante) & "'")
            .AppendLine("   ,'" & Escapar(direccion) & "'")

            ' Zero stands for no locality and is written as null, so idLocalidad 0 inserts null
            ' while 7 inserts 7.
            If idLocalidad = 0 Then
                .AppendLine("   ,null")
            Else
                .AppendLine("   ," & idLocalidad.ToString)
            End If

            .AppendLine("   ,'" & Escapar(telefono) & "'")
            .AppendLine("   ,'" & Escapar(celular) & "'")
            .AppendLine("   ,'" & Escapar(correoElectronico) & "'")
            ' The output of ObtenerFecha is wrapped in quotes here, so it must return bare date
            ' text; the birth date and the registration date differ only in the first flag passed.
            .AppendLine("   ,'" & ObtenerFecha(fechaNacimiento, False, False) & "'")
            .AppendLine("   ,'" & ObtenerFecha(fechaAlta, True, False) & "'")

            ' Observacion becomes null for both Nothing and an empty string, unlike the other text
            ' columns, which store ''.
            If String.IsNullOrEmpty(observacion) Then
                .AppendLine("   ,null")
            Else
                .AppendLine("   ,'" & Escapar(observacion) & "'")
            End If

            .AppendLine(")")

        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Actualiza un Visitante
    ''' </summary>
    Public Sub Visitantes_U(ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long, ByVal nombreVisitante As String, ByVal direccion As String, ByVal idLocalidad As Integer, ByVal telefono As String, ByVal celular As String, ByVal correoElectronico As String, ByVal fechaNacimiento As Date, ByVal fechaAlta As Date, ByVal observacion As String)

        ' Rewrites every non-key column of the row whose document pair matches. The pair itself is
        ' only the filter, so changing it is left to Visitantes_CC. Foto and FechaUltimoAcceso are
        ' not touched here; GrabarFoto and Visitantes_Ingreso set them.
        Dim stb As New StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("UPDATE Visitantes SET ")
            .AppendLine("   NombreVisitante = '" & Escapar(nombreVisitante) & "'")
            .AppendLine("   ,Direccion = '" & Escapar(direccion) & "'")
            ' Uses the same null rules as Visitantes_I: locality 0 and an empty observation become
            ' null.
            If idLocalidad = 0 Then
                .AppendLine("   ,IdLocalidad = null")
            Else
                .AppendLine("   ,IdLocalidad = " & idLocalidad.ToString())
            End If
            .AppendLine("   ,Telefono = '" & Escapar(telefono) & "'")
            .AppendLine("   ,Celular = '" & Escapar(celular) & "'")
            .AppendLine("   ,CorreoElectronico = '" & Escapar(correoElectronico) & "'")
            .AppendLine("   ,FechaNacimiento = '" & ObtenerFecha(fechaNacimiento, False, False) & "'")
            .AppendLine("   ,FechaAlta = '" & ObtenerFecha(fechaAlta, True, False) & "'")
            If String.IsNullOrEmpty(observacion) Then
                .AppendLine("   ,Observacion = null")
            Else
                .AppendLine("   ,Observacion = '" & Escapar(observacion) & "'")
            End If
            .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
            .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)
        End With

        Execute(stb.ToString)

    End Sub


    ''' <summary>
    ''' Borra un Visitante
    ''' </summary>
    Public Sub Visitantes_D(ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long)

        ' Removes only the Visitantes row for the pair; rows in AccesosVisitantes or Vehiculos are
        ' not touched here.
        Dim stb As New StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("DELETE FROM Visitantes")
            .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
            .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)
        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Stores the photo in two places: a file named after the document pair and the Foto column.
    ''' The image is saved to the file first and its bytes are then read back, so the database
    ''' receives what was written to disk. A Nothing image sets Foto to null and leaves any existing
    ''' file in place.
    ''' </summary>
    Public Sub GrabarFoto(ByVal imagen As System.Drawing.Image, ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long)

        ' Both folders are created on demand, parent first, so the save below finds its folder on
        ' a fresh machine.
        If Directory.Exists("c:\Brivitia\") = False Then
            Directory.CreateDirectory("c:\Brivitia\")
        End If

        If Directory.Exists("c:\Brivitia\Fotos\") = False Then
            Directory.CreateDirectory("c:\Brivitia\Fotos\")
        End If

        Dim archivo As String
        ' Example: "DNI" and 12345678 give c:\Brivitia\Fotos\DNI12345678.jpg. Each save overwrites
        ' the file for that document.
        archivo = "c:\Brivitia\Fotos\" & tipoDocVisitante & nroDocVisitante.ToString & ".jpg"

        Dim stb As New StringBuilder("")

        If Not (imagen Is Nothing) Then

            imagen.Save(archivo)

            ' The file is reopened read-only to load its bytes, and its length sizes the buffer: a
            ' 2,048-byte file gives an array with indexes 0 to 2047.
            Dim fs As New FileStream(archivo, FileMode.Open, System.IO.FileAccess.Read)
            Dim tamanio As Integer = Convert.ToInt32(fs.Length)

            Dim datosImagen(Integer.Parse(fs.Length.ToString) - 1) As Byte
            fs.Read(datosImagen, 0, tamanio)
            fs.Close()

            With stb
                .AppendLine("UPDATE Visitantes ")
                .AppendLine(" SET Foto = @Foto ")
                .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
                .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)
                ' The bytes cannot go into SQL text, so this path bypasses Execute. It fills the
                ' shared command from _da directly with the text, the command type, a Binary @Foto
                ' parameter sized to the byte count, and the connection.
                With _da
                    .Command.CommandText = stb.ToString
                    .Command.CommandType = CommandType.Text
                    Dim dbp As Data.Common.DbParameter
                    dbp = .Command.CreateParameter
                    dbp.ParameterName = "@Foto"
                    dbp.DbType = DbType.Binary
                    dbp.Size = datosImagen.Length
                    dbp.Value = datosImagen
                    .Command.Parameters.Add(dbp)
                    .Command.Connection = .Connection
                    .ExecuteNonQuery(.Command)
                End With
            End With
        Else
            ' Without an image, the column is cleared through the plain Execute path.
            stb.Length = 0

            With stb
                .AppendLine("UPDATE Visitantes ")
                .AppendLine(" SET Foto = null ")
                .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
                .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)
            End With

            Execute(stb.ToString)

        End If

    End Sub

    ''' <summary>
    ''' Moves a visitor from the origin document pair to the destination pair. The first loop goes
    ''' through the tables in the order Visitantes, AccesosVisitantes, Vehiculos. It copies rows to
    ''' the new pair with INSERT ... SELECT when the table's TipoDocVisitante is part of its primary
    ''' key. The second loop runs in reverse order: it deletes the origin rows in those tables and
    ''' updates the key columns in place in the others. Visitantes is thus copied first and cleaned
    ''' up last.
    ''' </summary>
    Public Sub Visitantes_CC(ByVal tipoDocVisitanteOrigen As String, ByVal nroDocVisitanteOrigen As Long, _
                ByVal tipoDocVisitanteDestino As String, ByVal nroDocVisitanteDestino As Long)
        Dim sqlOrigen As StringBuilder = New StringBuilder("")

        '---------------------------------------------
        'v.19-03-2008
        'Cambiar codigo de visitante
        '---------------------------------------------
        'En esta rutina se procede de la siguente manera
        '1- Recorre las tablas relacionadas con los Visitantes
        '2- Averigua si tiene PK esa relacion
        '       Si tiene PK esa relacion
        '           Hace un insertselect y luego un delete
        '3- Finalmente si no ha realizado ningun proceso de los indicados en el punto anterior, hace un update para
        'cambiar de codigo de visitante

        Dim listaTablas As Integer = 2
        ' Each row i describes one table. Column 0 holds its name, or **SALTAR** when it must be
        ' skipped. Columns 1 and 2 hold the names of its document type and number columns. Column
        ' 4 holds SI or NO for whether the type column is in the primary key.
        Dim tabla(listaTablas, 5) As String

        '//////////////////////////////////////////////
        '///Tabla//Campo Tipo doc/Campo Nro Doc
        '//////////////////////////////////////////////
        tabla(0, 0) = "Visitantes"
        tabla(1, 0) = "AccesosVisitantes"
        tabla(2, 0) = "Vehiculos"

        Dim strCamposOrigen As String
        Dim strCamposDestino As String
        Dim strWhereOrigen As String
        Dim sql As String
        Dim i As Integer

        '//Vefificar si existen tablas de la lista
        '  Si no existe, se coloca como saltar
        For i = 0 To listaTablas
            ' Counts matching names in INFORMATION_SCHEMA.TABLES; a count of 0 marks the row
            ' **SALTAR**, and both loops then pass over it.
            sql = "SELECT count(*) as Registros FROM INFORMATION_SCHEMA.TABLES "
            sql = sql & "WHERE TABLE_NAME='" & tabla(i, 0) & "'"

            Dim DataReader As Data.Common.DbDataReader
            DataReader = ExecuteReadear(sql)
            Dim HayRegistros As Integer
            DataReader.Read()
            HayRegistros = DataReader.GetInt32(0)
            DataReader.Close()
            If HayRegistros = 0 Then
                tabla(i, 0) = "**SALTAR**"
            Else

                'Obtener los nombres de los campos
                sql = "select COLUMN_NAME from INFORMATION_SCHEMA.COLUMNS "
                ' Reads every column name of the table and leaves out Orden, so Orden is not part
                ' of the INSERT ... SELECT.
                sql = sql & "where TABLE_NAME='" & tabla(i, 0) & "'"

                Dim oDataReader As Data.Common.DbDataReader
                oDataReader = ExecuteReadear(sql)

                Dim listaCampos As List(Of String) = New List(Of String)()
                strCamposOrigen = ""
                strCamposDestino = ""
                strWhereOrigen = " 1=1 "
                tabla(i, 3) = "NO"      '//Condicion esencial
                tabla(i, 5) = "NO"      '//Condicion operacion

                Using oDataReader
                    While oDataReader.Read()
                        If oDataReader.GetString(0) <> "Orden" Then
                            listaCampos.Add(oDataReader.GetString(0))
                        End If
                    End While
                End Using

                ' Builds three pieces in step. The first is the target column list. The second is
                ' a SELECT list that replaces the two document columns with destination values and
                ' copies every other column by name. The third is a WHERE on the origin pair that
                ' starts from 1=1, so each condition can be added with AND. Example: columns
                ' TipoDocVisitante, NroDocVisitante, NombreVisitante with origin DNI 10 and
                ' destination DNI 20 give SELECT 'DNI', 20, NombreVisitante ... WHERE 1=1 AND
                ' TipoDocVisitante = 'DNI' AND NroDocVisitante = 10.
                For Each GetString As String In listaCampos
                    strCamposOrigen = strCamposOrigen & ", " & GetString
                    Select Case GetString
                        Case "TipoDocVisitante"

                            strCamposDestino = strCamposDestino & ", '" & Escapar(tipoDocVisitanteDestino) & "'"
                            tabla(i, 1) = GetString
                            strWhereOrigen = strWhereOrigen & " AND " & GetString & " = '" & Escapar(tipoDocVisitanteOrigen) & "'"

                            'Ver si tiene PK en la tabla para el campo del tipoDoc
                            sql = "select count(*) as Registros from INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE"
                            sql = sql & " where TABLE_NAME='" & tabla(i, 0) & "'"
                            sql = sql & "   and COLUMN_NAME='" & tabla(i, 1) & "'"
                            sql = sql & "   and CONSTRAINT_NAME in "
                            sql = sql & "(select CONSTRAINT_NAME from INFORMATION_SCHEMA.TABLE_CONSTRAINTS"
                            sql = sql & " where TABLE_NAME='" & tabla(i, 0) & "'"
                            sql = sql & "   and CONSTRAINT_TYPE='PRIMARY KEY'"
                            sql = sql & ")"


                            ' Asks whether TipoDocVisitante belongs to a PRIMARY KEY constraint of
                            ' this table. The answer, stored as SI or NO in column 4, later
                            ' chooses between copy-then-delete and update in place.
                            If Integer.Parse(ExecuteScalar(sql).ToString) > 0 Then
                                tabla(i, 4) = "SI"
                            Else
                                tabla(i, 4) = "NO"
                            End If
                        Case "NroDocVisitante"
                            strCamposDestino = strCamposDestino & ", " & nroDocVisitanteDestino
                            tabla(i, 2) = GetString
                            strWhereOrigen = strWhereOrigen & " AND " & GetString & " = " & nroDocVisitanteOrigen
                        Case Else
                            strCamposDestino = strCamposDestino & ", " & GetString
                    End Select
                Next
                ' Drops the leading comma left by the loop; the space after it stays in the text.
                strCamposOrigen = strCamposOrigen.Substring(1)
                strCamposDestino = strCamposDestino.Substring(1)
                'Crear el Insert Select

                sqlOrigen.Length = 0
                With sqlOrigen

                    .Append("INSERT INTO " & tabla(i, 0) & vbCr)
                    .Append("      (" & strCamposOrigen & ")" & vbCr)
                    .Append("(" & vbCr)
                    .Append("SELECT " & strCamposDestino & vbCr)
                    .Append("  FROM " & tabla(i, 0) & vbCr)
                    .Append(" WHERE " & strWhereOrigen & vbCr)
                    .Append(");")
                End With
            End If
            ' Only tables whose key includes the document type have their rows copied now; the
            ' others are handled by the UPDATE in the second loop.
            If tabla(i, 4) = "SI" And tabla(i, 0) <> "**SALTAR**" Then
                Execute(sqlOrigen.ToString)
            End If
        Next

        ' Walks the tables backwards, from Vehiculos to Visitantes. For a key table, the origin
        ' rows, already copied, are deleted; otherwise the two document columns are rewritten in
        ' place. Both forms share the WHERE on the origin pair appended below.
        For i = listaTablas To 0 Step -1
            If tabla(i, 0) <> "**SALTAR**" Then
                sqlOrigen.Length = 0
                If tabla(i, 4) = "SI" Then
                    sqlOrigen.Append("DELETE " & tabla(i, 0) & vbCr)
                Else
                    sqlOrigen.Append("UPDATE " & tabla(i, 0) & " SET " & vbCr)
                    sqlOrigen.Append(tabla(i, 1) & " = '" & Escapar(tipoDocVisitanteDestino) & "', " & vbCr)
                    sqlOrigen.Append(tabla(i, 2) & " = " & nroDocVisitanteDestino & vbCr)
                End If
                sqlOrigen.Append(" WHERE " & tabla(i, 1) & " = '" & Escapar(tipoDocVisitanteOrigen) & "'" & vbCr)
                sqlOrigen.Append("   AND " & tabla(i, 2) & " = " & nroDocVisitanteOrigen & vbCr)

                Execute(sqlOrigen.ToString)

            End If
        Next

    End Sub

    ''' <summary>
    ''' Records the moment a visitor enters in FechaUltimoAcceso, formatted with the same
    ''' ObtenerFecha flags as FechaAlta.
    ''' </summary>
    Public Sub Visitantes_Ingreso(ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long, FechaUltimoAcceso As Date)

        Dim stb As New StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("UPDATE Visitantes SET ")
            .AppendLine("   FechaUltimoAcceso = '" & ObtenerFecha(FechaUltimoAcceso, True, False) & "'")
            .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
            .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)
        End With

        Execute(stb.ToString)

    End Sub

#Region "Selects"
    ''' <summary>
    ''' Clears the builder and writes the shared column list. The LEFT JOIN keeps visitors with a
    ''' null or unmatched IdLocalidad and returns NombreLocalidad as null for them. Each line ends
    ''' with a newline, so callers can append WHERE and ORDER BY directly.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)


        stb.Length = 0

        With stb
            .AppendLine("SELECT V.TipoDocVisitante")
            .AppendLine("      ,V.NroDocVisitante")
            .AppendLine("      ,V.NombreVisitante")
            .AppendLine("      ,V.Direccion")
            .AppendLine("      ,V.IdLocalidad")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("      ,V.Telefono")
            .AppendLine("      ,V.Celular")
            .AppendLine("      ,V.CorreoElectronico")
            .AppendLine("      ,V.FechaNacimiento")
            .AppendLine("      ,V.FechaAlta")
            .AppendLine("      ,V.Foto")
            .AppendLine("      ,V.FechaUltimoAcceso")
            .AppendLine("      ,V.Observacion")
            .AppendLine(" FROM Visitantes V")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = V.IdLocalidad ")

        End With

    End Sub


    ''' <summary>
    ''' Trae los datos de todos los visitantes
    ''' </summary>
    Public Function Visitantes_GA() As DataTable
        Dim stb As New StringBuilder("")

        SelectTexto(stb)

        ' Applies no filter: every visitor, sorted by name.
        stb.Append("  ORDER BY V.NombreVisitante")

        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Trae datos de un visitante
    ''' </summary>
    Public Function Visitantes_G1(ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long) As DataTable

        Dim stb As New StringBuilder("")

        SelectTexto(stb)

        With stb
            ' A negative number skips the filter and returns every visitor, as Visitantes_GA does;
            ' 0 and above filter on the exact pair.
            If nroDocVisitante >= 0 Then
                .AppendLine(" WHERE V.TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
                .AppendLine("   AND V.NroDocVisitante = " & nroDocVisitante.ToString)
            End If
            .AppendLine(" ORDER BY V.NombreVisitante")
        End With

        Return GetDataTable(stb.ToString)

    End Function
    Public Function GetPorNombre(ByVal nombreVisitante As String) As DataTable

        Dim stb As New StringBuilder("")

        SelectTexto(stb)

        With stb
            ' Matches the text anywhere in the name. Because it sits inside LIKE, a % or _ in the
            ' caller's text also acts as a wildcard.
            .AppendLine(" WHERE V.NombreVisitante LIKE '%" & Escapar(nombreVisitante) & "%'")
            .AppendLine(" ORDER BY V.NombreVisitante")

        End With

        Return GetDataTable(stb.ToString)

    End Function

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        Dim stb As New StringBuilder("")
        ' Prefixes the column with the visitor alias V, except NombreLocalidad, which belongs to
        ' Localidades and so gets L. Example: Telefono becomes V.Telefono, and NombreLocalidad
        ' becomes L.NombreLocalidad.
        columna = "V." & columna
        If columna = "V.NombreLocalidad" Then columna = columna.Replace("V.", "L.")
        SelectTexto(stb)
        stb.AppendLine("  WHERE ")
        ' Keeps the two-character alias and brackets the rest, doubling any ] so the name stays
        ' one identifier. Example: columna Telefono and valor 45 give V.[Telefono] LIKE '%45%'.
        ' Unlike the other listing queries, this one has no ORDER BY.
        stb.Append(columna.Substring(0, 2) & "[" & columna.Substring(2).Replace("]", "]]") & "]")
        stb.Append(" LIKE '%")
        stb.Append(Escapar(valor))
        stb.Append("%'")
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns a one-row table whose column maximo holds the highest number for the given type.
    ''' When no visitor has that type, MAX yields null, so maximo is DBNull.
    ''' </summary>
    Public Function Visitantes_GetNroDocumentoMaximo(ByVal tipoDocVisitante As String) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("SELECT MAX(NroDocVisitante) AS maximo ")
            .AppendLine(" FROM Visitantes")
            .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
        End With
        Return GetDataTable(stb.ToString)
    End Function

#End Region

End Class
