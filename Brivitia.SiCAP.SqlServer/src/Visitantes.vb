' Maintains visitors in the Visitantes table, keyed by the pair of document type and document
' number, and reads them joined to Localidades to get the locality name. Writes build SQL text
' with values inlined as literals and send it to the inherited Execute. GrabarFoto instead fills
' the shared command of the inherited _da with a binary parameter. Visitantes_CC moves a visitor
' to a new document across Visitantes, AccesosVisitantes and Vehiculos, first copying rows and
' then removing or rewriting the old ones. Reads use SelectTexto, except the Buscar overload that
' starts from AccesosVisitantes, which repeats the same column list.
Imports System.Text
Imports Brivitia.Datos
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Drawing
Imports System.IO

Public Class Visitantes
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles single quotes, so O'Neil is written as 'O''Neil'. Nothing becomes an empty string,
    ''' so text columns receive '' rather than NULL, except where a method checks for empty itself.
    ''' </summary>
    Private Shared Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds alias.[name] with closing brackets doubled; Buscar chooses the alias from the column
    ''' name.
    ''' </summary>
    Private Shared Function NombreColumna(ByVal prefijo As String, ByVal nombre As String) As String
        If nombre Is Nothing Then nombre = ""
        Return prefijo & ".[" & nombre.Replace("]", "]]") & "]"
    End Function

#Region "Altas, Bajas y Cambios (ABC)"

    ''' <summary>
    ''' Inserts one visitor. The type and number given here become its key, which the update,
    ''' delete, photo and status methods later use to find the row.
    ''' </summary>
    Public Sub Visitantes_I( _
      ByVal tipoDocVisitante As String _
      , ByVal nroDocVisitante As Long _
      , ByVal nombreVisitante As String _
      , ByVal direccion As String _
      , ByVal idLocalidad As Integer _
      , ByVal telefono As String _
      , ByVal celular As String _
      , ByVal correoElectronico As String _
      , ByVal fechaNacimiento As Date _
      , ByVal fechaAlta As Date _
      , ByVal observacion As String _
      , ByVal activo As Boolean _
      )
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
            .AppendLine("   ,Activo")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   '" & Escapar(tipoDocVisitante) & "'")
            ' The number is written bare, as a numeric literal, while the type is quoted.
            .AppendLine("   ," & nroDocVisitante.ToString)
            .AppendLine("   ,'" & Escapar(nombreVisitante) & "'")
            .AppendLine("   ,'" & Escapar(direccion) & "'")
            ' Zero stands for no locality and is stored as NULL; any other value is written as a
            ' number, so 12 gives ,12.
            If idLocalidad = 0 Then
                .AppendLine("   ,null")
            Else
                .AppendLine("   ," & idLocalidad.ToString)
            End If
            .AppendLine("   ,'" & Escapar(telefono) & "'")
            .AppendLine("   ,'" & Escapar(celular) & "'")
            .AppendLine("   ,'" & Escapar(correoElectronico) & "'")
            ' Dates pass through the inherited ObtenerFecha and are quoted. FechaAlta uses the
            ' overload with True, and FechaNacimiento the one without it.
            .AppendLine("   ,'" & Me.ObtenerFecha(fechaNacimiento) & "'")
            .AppendLine("   ,'" & Me.ObtenerFecha(fechaAlta, True) & "'")
            ' Only Observacion turns Nothing or empty into NULL; empty phone, mobile or mail
            ' values are stored as ''.
            If String.IsNullOrEmpty(observacion) Then
                .AppendLine("   ,null")
            Else
                .AppendLine("   ,'" & Escapar(observacion) & "'")
            End If
            ' Boolean.ToString writes True or False, so Activo holds 'True' or 'False', the same
            ' text GetPorNombre filters on.
            .Append(" ,'" & activo.ToString & "'")
            .AppendLine(")")

        End With

        Me.Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Rewrites every non-key column of the visitor matched by type and number. The key itself is
    ''' changed only by Visitantes_CC.
    ''' </summary>
    Public Sub Visitantes_U( _
      ByVal tipoDocVisitante As String _
      , ByVal nroDocVisitante As Long _
      , ByVal nombreVisitante As String _
      , ByVal direccion As String _
      , ByVal idLocalidad As Integer _
, ByVal telefono As String _
, ByVal celular As String _
, ByVal correoElectronico As String _
      , ByVal fechaNacimiento As Date _
      , ByVal fechaAlta As Date _
      , ByVal observacion As String _
      , ByVal activo As Boolean _
      )
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0

            .AppendLine("UPDATE Visitantes SET ")
            .AppendLine("   NombreVisitante = '" & Escapar(nombreVisitante) & "'")
            .AppendLine("   ,Direccion = '" & Escapar(direccion) & "'")
            ' Same rule as the insert: locality 0 is stored as NULL.
            If idLocalidad = 0 Then
                .AppendLine("   ,IdLocalidad = null")
            Else
                .AppendLine("   ,IdLocalidad = " & idLocalidad.ToString)
            End If
            .AppendLine("   ,Telefono = '" & Escapar(telefono) & "'")
            .AppendLine("   ,Celular = '" & Escapar(celular) & "'")
            .AppendLine("   ,CorreoElectronico = '" & Escapar(correoElectronico) & "'")
            .AppendLine("   ,FechaNacimiento = '" & Me.ObtenerFecha(fechaNacimiento) & "'")
            .AppendLine("   ,FechaAlta = '" & Me.ObtenerFecha(fechaAlta, True) & "'")
            ' As in the insert, Nothing or an empty Observacion sets the column to NULL.
            If String.IsNullOrEmpty(observacion) Then
                .AppendLine("   ,Observacion = null")
            Else
                .AppendLine("   ,Observacion = '" & Escapar(observacion) & "'")
            End If
            .AppendLine("   ,Activo = '" & activo.ToString & "'")
            ' Both parts of the key must match: the type as a quoted string, the number as a bare
            ' numeric literal.
            .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
            .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)
        End With

        Me.Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Deletes only the row whose type and number both match. Rows of other tables that carry the
    ''' same document are not touched here.
    ''' </summary>
    Public Sub Visitantes_D(ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0

            .AppendLine("DELETE FROM Visitantes")
            .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
            .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)

        End With

        Me.Execute(stb.ToString)

    End Sub
#End Region

#Region "Fotos"
    'Creo el archivo temporal de la Foto
    Public Sub GrabarFoto(ByVal imagen As Image, ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long)
        'creo los directorios
        If Not Directory.Exists("c:\Brivitia\") Then Directory.CreateDirectory("c:\Brivitia\")
        ' Both folders are created first because Image.Save does not create missing directories.
        ' The file name is the type followed by the number, so type "X" and number 123 give
        ' c:\Brivitia\Fotos\X123.jpg. That file is then read back to get the bytes stored in Foto.
        If Not Directory.Exists("c:\Brivitia\Fotos\") Then Directory.CreateDirectory("c:\Brivitia\Fotos\")

        Dim nombreArchivo As String = "c:\Brivitia\Fotos\" & tipoDocVisitante & nroDocVisitante.ToString & ".jpg"

        Dim stb As New StringBuilder("")

        ' A Nothing image takes the Else branch, which sets Foto to NULL without writing any file
        ' or adding a parameter.
        If Not imagen Is Nothing Then
            imagen.Save(nombreArchivo)

            'Lee la foto
            Dim MyFileStream As New FileStream(nombreArchivo, FileMode.Open, FileAccess.Read)
            'Convierte la longitud a entero
            Dim tam As Integer = Convert.ToInt32(MyFileStream.Length)
            'crea el buffer
            Dim MyDatos As Byte() = New Byte(tam - 1) {}
            'pasa el archivo a cadena de bites
            MyFileStream.Read(MyDatos, 0, tam)
            'cierra de nuevo el archivo
            MyFileStream.Close()

            ' The key goes into the text as literals, while the photo bytes travel only through
            ' the @Foto parameter.
            With stb
                .AppendLine("UPDATE Visitantes ")
                .AppendLine(" SET Foto = @Foto ")
                .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
                .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)
            End With

            ' The statement runs on the command object held by the inherited _da. Its text, type,
            ' parameter and connection are therefore all set on that shared object before
            ' ExecuteNonQuery.
            MyBase._da.Command.CommandText = stb.ToString
            MyBase._da.Command.CommandType = CommandType.Text

            ' The parameter is typed Binary with Size equal to the byte count, so a 20480-byte
            ' file gives Size 20480.
            Dim pFoto As DbParameter = MyBase._da.Command.CreateParameter
            pFoto.ParameterName = "@Foto"
            pFoto.DbType = DbType.Binary
            pFoto.Size = MyDatos.Length
            pFoto.Value = MyDatos
            MyBase._da.Command.Parameters.Add(pFoto)

            MyBase._da.Command.Connection = MyBase._da.Connection

            MyBase._da.ExecuteNonQuery(MyBase._da.Command)

        Else
            stb.Length = 0
            With stb
                .AppendLine("UPDATE Visitantes ")
                .AppendLine(" SET Foto = null ")
                .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
                .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)
            End With

            MyBase._da.Command.CommandText = stb.ToString
            MyBase._da.Command.CommandType = CommandType.Text
            MyBase._da.Command.Connection = MyBase._da.Connection
            MyBase._da.ExecuteNonQuery(MyBase._da.Command)
        End If

    End Sub

#End Region

#Region "Varios"
    ''' <summary>
    ''' cambia el tipo y número de documento de un visitante en las tablas del sistema
    ''' </summary>
    Public Overloads Sub Visitantes_CC(ByVal tipoDocVisitanteOrigen As String, ByVal nroDocVisitanteOrigen As Long, ByVal tipoDocVisitanteDestino As String, ByVal nroDocVisitanteDestino As Long)
        Dim stb As New StringBuilder("")

        Dim i As Integer

        'recorremos las tablas que tienen el documento
        Dim tablas As Integer = 2

        'cargamos los nombres de las tablas y las columnas de tipo documento y numero de documento
        'la columna 4 quedará como SI si el tipo de documento es clave primaria o NO sino
        Dim datosTablas(tablas, 5) As String 'cuidado si se amplian las tablas
        ' Row i of datosTablas describes one table. Slot 0 holds its name, replaced by **SALTAR**
        ' when the table does not exist. Slots 1 and 2 hold its type and number columns as the
        ' schema spells them, and slot 4 holds the SI or NO flag described above. Visitantes comes
        ' first, so any copy of its row is inserted before those of the other two tables, and it
        ' is handled last when old rows are removed.
        datosTablas(0, 0) = "Visitantes"
        datosTablas(1, 0) = "AccesosVisitantes"
        datosTablas(2, 0) = "Vehiculos"

        Dim sql As String
        Dim campos, valores, where As String
        Dim reader As DbDataReader
        ' First pass, from Visitantes to Vehiculos. For each existing table it builds an INSERT
        ' ... SELECT that copies the visitor's rows under the new document, and runs it only when
        ' the table's type column is in the primary key.
        For i = 0 To tablas
            ' A count of zero in INFORMATION_SCHEMA.TABLES means the table is absent from this
            ' database, so it is marked to be skipped in both passes.
            sql = "SELECT count(*) as Registros FROM INFORMATION_SCHEMA.TABLES "
            sql &= "WHERE TABLE_NAME='" & datosTablas(i, 0) & "'"
            reader = Me.ExecuteReadear(sql)
            reader.Read()
            Dim registros As Integer = reader.GetInt32(0)
            reader.Close()
            If registros = 0 Then
                datosTablas(i, 0) = "**SALTAR**"
                'saltamos si no existe
            Else
                sql = "select COLUMN_NAME from INFORMATION_SCHEMA.COLUMNS "
                sql &= "where TABLE_NAME='" & datosTablas(i, 0) & "'"
                reader = Me.ExecuteReadear(sql)
                'cargo los nombres de columna en campos que tendrá los nombres separados por comas
                Dim columnas As New System.Collections.Generic.List(Of String)
                campos = ""
                valores = ""
                where = " 1=1 "
                datosTablas(i, 3) = "NO"
                datosTablas(i, 5) = "NO"
                'cargo las columnas y lleno los valores para detectar los campos claves
                Using reader
                    While reader.Read
                        ' A column named Orden is left out of both lists, so the database supplies
                        ' its value for the copied rows.
                        If reader.GetString(0) <> "Orden" Then
                            columnas.Add(reader.GetString(0))
                        End If
                    End While
                End Using
                ' Worked example with columns TipoDocVisitante, NroDocVisitante and
                ' NombreVisitante, moving X 100 to X 200. campos becomes ", TipoDocVisitante,
                ' NroDocVisitante, NombreVisitante". valores becomes ", 'X', 200,
                ' NombreVisitante". where becomes " 1=1  AND TipoDocVisitante = 'X' AND
                ' NroDocVisitante = 100".
                ' Column names are matched without regard to case, as SQL Server matches them (AccesosVisitantes
                ' spells its number column NrodocVisitante).
                For Each columna In columnas
                    campos &= ", " & columna
                    If String.Equals(columna, "TipoDocVisitante", StringComparison.OrdinalIgnoreCase) Then
                        'tambien lleno la columna de valores, reemplazando el valor nuevo
                        valores &= ", " & "'" & Escapar(tipoDocVisitanteDestino) & "'"
                        'cargo el nombre de la primera clave
                        datosTablas(i, 1) = columna
                        'continuo la condición de búsqueda
                        where &= " AND " & columna & " = " & "'" & Escapar(tipoDocVisitanteOrigen) & "'"
                        'verificamos si el campo es clave primaria
                        sql = "select count(*) as Registros from INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE"
                        sql &= " where TABLE_NAME='" & datosTablas(i, 0) & "'"
                        sql &= "   and COLUMN_NAME='" & datosTablas(i, 1) & "'"
                        sql &= "   and CONSTRAINT_NAME in "
                        sql &= "(select CONSTRAINT_NAME from INFORMATION_SCHEMA.TABLE_CONSTRAINTS"
                        sql &= " where TABLE_NAME='" & datosTablas(i, 0) & "'"
                        sql &= "   and CONSTRAINT_TYPE='PRIMARY KEY'"
                        sql &= ")"
                        ' ExecuteScalar returns the number of primary key constraint usages on
                        ' this table that include the type column; any count above zero marks the
                        ' table SI.
                        If Int32.Parse(Me.ExecuteScalar(sql).ToString) > 0 Then
                            datosTablas(i, 4) = "SI"
                        Else
                            datosTablas(i, 4) = "NO"
                        End If
                    ElseIf String.Equals(columna, "NroDocVisitante", StringComparison.OrdinalIgnoreCase) Then
                        'tambien lleno la columna de valores, reemplazando el valor nuevo
                        valores &= ", " & nroDocVisitanteDestino
                        'cargo el nombre de la segunda clave
                        datosTablas(i, 2) = columna
                        'continuo la condición de búsqueda
                        where &= " AND " & columna & " = " & nroDocVisitanteOrigen
                    Else
                        'el resto de las columnas son tal cual en campos como en valores
                        valores &= ", " & columna
                    End If
                Next

                'a la lista le saco la primera coma
                campos = campos.Substring(1)
                ' Both strings began with a comma and a space, so dropping the first character
                ' leaves only a leading space, which SQL ignores.
                valores = valores.Substring(1)

                'ahora inserto con insert into...y select
                stb.Length = 0

                'cargo la tabla padre...sin correlativo
                With stb
                    ' Produces INSERT INTO T (cols) (SELECT vals FROM T WHERE ...), which reads
                    ' the old rows and writes copies in which only the type and number carry the
                    ' destination values.
                    .Append("INSERT INTO " & datosTablas(i, 0) & vbCr)
                    .Append("      (" & campos & ")" & vbCr)
                    .Append("(" & vbCr)
                    .Append("SELECT " & valores & vbCr)
                    .Append("  FROM " & datosTablas(i, 0) & vbCr)
                    .Append(" WHERE " & where & vbCr)
                    .Append(");")
                End With

            End If
            ' The copy runs only for SI tables. For NO tables the text built above is overwritten
            ' later, and the second pass rewrites their rows in place instead.
            If datosTablas(i, 4) = "SI" And Not datosTablas(i, 0) = "**SALTAR**" Then
                'grabo
                Me.Execute(stb.ToString)
            End If
        Next

        ' Second pass, in reverse order, so Vehiculos and AccesosVisitantes are handled before
        ' Visitantes. SI tables lose their rows under the old document, now that the copies exist,
        ' and NO tables have type and number updated in place.
        For i = tablas To 0 Step -1
            If datosTablas(i, 0) <> "**SALTAR**" Then
                'ahora elimino o actualizo en orden inverso
                With stb
                    .Length = 0
                    If datosTablas(i, 4) = "SI" Then
                        .Append("DELETE " & datosTablas(i, 0) & vbCr)
                    Else
                        ' For a NO table moving X 100 to X 200, this produces UPDATE T SET
                        ' TipoDocVisitante = 'X', NroDocVisitante = 200 WHERE TipoDocVisitante =
                        ' 'X' AND NroDocVisitante = 100, using the column spellings found in the
                        ' first pass.
                        .Append("UPDATE " & datosTablas(i, 0) & " SET " & vbCr)
                        .Append(datosTablas(i, 1) & " = '" & Escapar(tipoDocVisitanteDestino) & "', " & vbCr)
                        .Append(datosTablas(i, 2) & " = " & nroDocVisitanteDestino & vbCr)
                    End If

                    ' Both branches select rows by the origin document, so after this pass no row
                    ' of a handled table keeps the old type and number.
                    .Append(" WHERE " & datosTablas(i, 1) & " = '" & Escapar(tipoDocVisitanteOrigen) & "'" & vbCr)
                    .Append("   AND " & datosTablas(i, 2) & " = " & nroDocVisitanteOrigen & vbCr)
                    'grabo
                    Me.Execute(stb.ToString)
                End With

            End If

        Next

    End Sub

#End Region

#Region "Modificar Estado"

    ''' <summary>
    ''' Records the visitor's latest access in FechaUltimoAcceso, formatted by the inherited
    ''' ObtenerFecha with two flags, and changes nothing else in the row.
    ''' </summary>
    Public Sub Visitantes_Ingreso(ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long, ByVal FechaUltimoAcceso As Date)
        Dim sql As New StringBuilder("")

        With sql
            .Length = 0

            .AppendLine("UPDATE Visitantes SET ")
            .AppendLine("   FechaUltimoAcceso = '" & Me.ObtenerFecha(FechaUltimoAcceso, True, False) & "'")
            .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
            .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)
        End With

        Me.Execute(sql.ToString)

    End Sub

#End Region

#Region "Obtención de datos"
    ''' <summary>
    ''' Resets the builder, then writes the visitor columns plus L.NombreLocalidad. The LEFT JOIN
    ''' keeps visitors whose IdLocalidad is NULL and gives them a NULL locality name.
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
            .AppendLine("      ,V.Activo")
            .AppendLine(" FROM Visitantes V")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = V.IdLocalidad ")

        End With
    End Sub

    ''' <summary>
    ''' All visitors, active or not, ordered by name.
    ''' </summary>
    Public Function Visitantes_GA() As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  ORDER BY V.NombreVisitante")
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' A negative number skips the WHERE, so -1 returns every visitor ordered by name. Zero or more
    ''' returns only the row with that type and number.
    ''' </summary>
    Public Function Visitantes_G1(ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)

            If nroDocVisitante >= 0 Then
                .AppendLine(" WHERE V.TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
                .AppendLine("   AND V.NroDocVisitante = " & nroDocVisitante.ToString)
            End If
            .AppendLine(" ORDER BY V.NombreVisitante")
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Unlike the other reads, this returns only visitors whose Activo text is 'True', matching how
    ''' the writes store the Boolean.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreVisitante As String) As DataTable

        Dim sql As New StringBuilder("")

        With sql
            SelectTexto(sql)
            .AppendLine(" WHERE V.NombreVisitante LIKE '%" & Escapar(nombreVisitante) & "%'")
            .AppendLine(" AND V.Activo = 'True'")
            .AppendLine(" ORDER BY V.NombreVisitante")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' NombreLocalidad belongs to Localidades, so it gets the L prefix. Every other name is taken
    ''' as a Visitantes column under V, so Telefono becomes V.[Telefono].
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        If columna = "NombreLocalidad" Then
            columna = NombreColumna("L", columna)
        Else
            columna = NombreColumna("V", columna)
        End If

        Dim sql As New StringBuilder("")

        With sql
            SelectTexto(sql)
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Escapar(valor))
            .Append("%'")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Same search limited to the visitors of one access: rows come from AccesosVisitantes with the
    ''' given numeroAcceso, joined to their visitor by type and number.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String, ByVal numeroAcceso As Long) As DataTable

        If columna = "NombreLocalidad" Then
            columna = NombreColumna("L", columna)
        Else
            columna = NombreColumna("V", columna)
        End If

        Dim sql As New StringBuilder("")

        With sql
            ' This column list repeats the one in SelectTexto, so both Buscar overloads return
            ' tables of the same shape; a column added there must be added here too.
            .AppendLine("SELECT ")
            .AppendLine("      V.TipoDocVisitante")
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
            .AppendLine("      ,V.Activo")
            .AppendLine(" FROM AccesosVisitantes A")
            .AppendLine(" LEFT JOIN Visitantes V ON A.TipoDocVisitante = V.TipoDocVisitante AND A.NroDocVisitante = V.NroDocVisitante ")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = V.IdLocalidad ")

            ' numeroAcceso is concatenated as a number, and the trailing AND joins it to the
            ' column LIKE condition built below.
            .AppendLine("  WHERE A.numeroAcceso = " & numeroAcceso & " AND ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Escapar(valor))
            .Append("%'")
        End With

        Return Me.GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' MAX yields one row whose maximo is NULL when no visitor has this type, and the highest
    ''' number otherwise.
    ''' </summary>
    Public Function Visitantes_GetNroDocumentoMaximo(ByVal tipoDocVisitante As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0

            .AppendLine("SELECT MAX(NroDocVisitante) AS maximo ")
            .AppendLine(" FROM Visitantes")
            .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")

        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Changes only Activo, stored as 'True' or 'False', for the visitor with this type and number.
    ''' </summary>
    Public Sub Visitantes_UEstado(ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long, ByVal activo As Boolean)

        Dim stb As New StringBuilder("")
        With stb
            .Length = 0

            .AppendLine("UPDATE Visitantes SET ")
            .AppendLine("   Activo = '" & activo.ToString & "'")

            .AppendLine(" WHERE TipoDocVisitante = '" & Escapar(tipoDocVisitante) & "'")
            .AppendLine("   AND NroDocVisitante = " & nroDocVisitante.ToString)
        End With

        Me.Execute(stb.ToString)

    End Sub

#End Region

End Class
