' Builds and runs SQL for the Municipios table through the Execute and GetDataTable methods
' inherited from Comunes, and joins Localidades when reading. Inserts and updates turn empty
' inputs (0, null or empty strings, default dates) into SQL null field by field, and they write
' decimals with the invariant culture. Readers reuse SelectTexto and add a filter.
' GetMunicipiosPeriodos builds a grid with one empty column for each month of a range. GrabarLogo
' re-encodes an image with ImagenHandler, using a size and quality read from the Parametros table
' through GetParametrosFoto, and sends the bytes as a binary command parameter.
Imports System.Text
Imports Brivitia.SqlServer

Public Class Municipios
    Inherits Comunes

    ''' <summary>
    ''' Inicia un nuevo objeto de tipo Municipios
    ''' </summary>
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        ' Hands the data access to Comunes, whose Execute and GetDataTable run the statements
        ' below. GrabarLogo uses _da directly.
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Graba un registro en la tabla Municipios
    ''' </summary>
    ''' <param name="idLocalidad">IdLocalidad</param>
    ''' <param name="idMunicipio">IdMunicipio</param>
    ''' <param name="cuitMunicipio">CuitMunicipio</param>
    ''' <param name="nombreIntendente">NombreIntendente</param>
    ''' <param name="nombreContacto">NombreContacto</param>
    ''' <param name="mailContacto">MailContacto</param>
    ''' <param name="telefonoContacto">TelefonoContacto</param>
    ''' <param name="fechaVencimientoContrato">FechaVencimientoContrato</param>
    ''' <param name="habilitadoParaCuentas">HabilitadoParaCuentas</param>
    Public Sub Municipios_I(ByVal idLocalidad As Integer, ByVal idMunicipio As Integer, ByVal cuitMunicipio As Long, _
                            ByVal nombreIntendente As String, ByVal nombreContacto As String, _
                            ByVal mailContacto As String, ByVal telefonoContacto As String, _
                            ByVal fechaVencimientoContrato As Date, ByVal habilitadoParaCuentas As Boolean, _
                            ByVal habilitadoParaFacturacion As Boolean, _
                            ByVal FechaInicioContrato As Date, ByVal Prorroga As Integer, _
                            ByVal PorcentajeFacturacion As Decimal, ByVal PromedioFacturacion As Decimal)

        ' The column list names fourteen columns, and the VALUES entries are added in the same
        ' order. Every If/Else branch below emits exactly one entry, so the two lists stay
        ' aligned.
        Dim sql As New StringBuilder("")
        With sql
            .Append("INSERT INTO Municipios")
            .Append("           (IdLocalidad")
            .Append("           ,IdMunicipio")
            .Append("           ,CuitMunicipio")
            .Append("           ,NombreIntendente")
            .Append("           ,NombreContacto")
            .Append("           ,MailContacto")
            .Append("           ,TelefonoContacto")
            .Append("           ,FechaVencimientoContrato")
            .Append("           ,HabilitadoParaCuentas")
            .Append("           ,HabilitadoParaFacturacion")
            .Append("           ,FechaInicioContrato")
            .Append("           ,Prorroga")
            .Append("           ,PorcentajeFacturacion")
            .Append("           ,PromedioFacturacion")
            .Append(")")
            .Append("     VALUES")
            .AppendFormat("           ({0}", idLocalidad)
            .AppendFormat("           ,{0}", idMunicipio)


            ' A CUIT of 0 is taken as not given and is stored as null.
            If cuitMunicipio = 0 Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,{0}", cuitMunicipio)
            End If

            ' Null or empty strings become SQL null. Any other string is quoted with each '
            ' doubled, so a'b is written as 'a''b'.
            If String.IsNullOrEmpty(nombreIntendente) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Replace(nombreIntendente, "'", "''"))
            End If

            If String.IsNullOrEmpty(nombreContacto) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Replace(nombreContacto, "'", "''"))
            End If

            If String.IsNullOrEmpty(mailContacto) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Replace(mailContacto, "'", "''"))
            End If

            If String.IsNullOrEmpty(telefonoContacto) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Replace(telefonoContacto, "'", "''"))
            End If

            ' A default Date value stands for no date and is stored as null.
            If fechaVencimientoContrato = Nothing Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(fechaVencimientoContrato, True))
            End If

            ' AppendFormat turns a Boolean into True or False, which is written here as the quoted
            ' text 'True' or 'False'. The readers below filter with = 'True' in the same form.
            .AppendFormat("           ,'{0}'", habilitadoParaCuentas)
            .AppendFormat("           ,'{0}'", habilitadoParaFacturacion)

            'FECHA INICIO CONTRATO
            If FechaInicioContrato = Nothing Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaInicioContrato, True))
            End If

            'PRORROGA
            If Prorroga = Nothing Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,{0}", Prorroga)
            End If

            '%FACTURACION
            If PorcentajeFacturacion = Nothing Then
                .Append("           ,null")
            Else
                .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", PorcentajeFacturacion)
            End If

            'PROMEDIOFACTURACION
            If PromedioFacturacion = Nothing Then
                .Append("           ,null")
            Else
                .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", PromedioFacturacion)
            End If

            .Append(")")
        End With

        Execute(sql.ToString())
    End Sub

    ''' <summary>
    ''' Actualiza un registro en la tabla Municipios
    ''' </summary>
    ''' <param name="idLocalidad">IdLocalidad</param>
    ''' <param name="idMunicipio">IdMunicipio</param>
    ''' <param name="cuitMunicipio">CuitMunicipio</param>
    ''' <param name="nombreIntendente">NombreIntendente</param>
    ''' <param name="nombreContacto">NombreContacto</param>
    ''' <param name="mailContacto">MailContacto</param>
    ''' <param name="telefonoContacto">TelefonoContacto</param>
    ''' <param name="fechaVencimientoContrato">FechaVencimientoContrato</param>
    ''' <param name="habilitadoParaCuentas">HabilitadoParaCuentas</param>
    Public Sub Municipios_U(ByVal idLocalidad As Integer, ByVal idMunicipio As Integer, ByVal cuitMunicipio As Long, _
                           ByVal nombreIntendente As String, ByVal nombreContacto As String, _
                           ByVal mailContacto As String, ByVal telefonoContacto As String, _
                           ByVal fechaVencimientoContrato As Date, ByVal habilitadoParaCuentas As Boolean, _
                           ByVal habilitadoParaFacturacion As Boolean, _
                           ByVal FechaInicioContrato As Date, ByVal Prorroga As Integer, _
                           ByVal PorcentajeFacturacion As Decimal, ByVal PromedioFacturacion As Decimal)
        ' The update rewrites every column from the arguments, IdLocalidad included, using the
        ' same null rules as Municipios_I. It finds the row by IdMunicipio alone.
        Dim sql As New StringBuilder("")
        With sql
            .Append("UPDATE Municipios")
            .AppendFormat("   SET IdLocalidad = {0}", idLocalidad)

            If cuitMunicipio = 0 Then
                .Append("      ,CuitMunicipio = null")
            Else
                .AppendFormat("      ,CuitMunicipio = {0}", cuitMunicipio)
            End If

            If String.IsNullOrEmpty(nombreIntendente) Then
                .Append("      ,NombreIntendente = null")
            Else
                .AppendFormat("      ,NombreIntendente = '{0}'", Replace(nombreIntendente, "'", "''"))
            End If

            If String.IsNullOrEmpty(nombreContacto) Then
                .Append("      ,NombreContacto = null")
            Else
                .AppendFormat("      ,NombreContacto = '{0}'", Replace(nombreContacto, "'", "''"))
            End If

            If String.IsNullOrEmpty(mailContacto) Then
                .Append("      ,MailContacto = null")
            Else
                .AppendFormat("      ,MailContacto = '{0}'", Replace(mailContacto, "'", "''"))
            End If

            If String.IsNullOrEmpty(telefonoContacto) Then
                .Append("      ,TelefonoContacto = null")
            Else
                .AppendFormat("      ,TelefonoContacto = '{0}'", Replace(telefonoContacto, "'", "''"))
            End If

            If fechaVencimientoContrato = Nothing Then
                .Append("      ,FechaVencimientoContrato = null")
            Else
                .AppendFormat("      ,FechaVencimientoContrato = '{0}'", ObtenerFecha(fechaVencimientoContrato, True))
            End If

            ' The flags are written as the text 'True' or 'False', just as Municipios_I does.
            .AppendFormat("      ,HabilitadoParaCuentas = '{0}'", habilitadoParaCuentas)
            .AppendFormat("      ,habilitadoParaFacturacion = '{0}'", habilitadoParaFacturacion)

            'FECHAINICICONTRATO
            If FechaInicioContrato = Nothing Then
                .Append("      ,FechaInicioContrato = null")
            Else
                .AppendFormat("      ,FechaInicioContrato = '{0}'", ObtenerFecha(FechaInicioContrato, True))
            End If

            'PRORROGA
            If Prorroga = Nothing Then
                .Append("      ,Prorroga = null")
            Else
                .AppendFormat("      ,Prorroga = {0}", Prorroga)
            End If

            '%FACTURACION
            If PorcentajeFacturacion = Nothing Then
                .Append("      ,PorcentajeFacturacion = null")
            Else
                .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,PorcentajeFacturacion = {0}", PorcentajeFacturacion)
            End If

            'PROMEDIOFACTURACION
            If PromedioFacturacion = Nothing Then
                .Append("      ,PromedioFacturacion = null")
            Else
                .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,PromedioFacturacion = {0}", PromedioFacturacion)
            End If

            ' Only IdMunicipio identifies the row, so idLocalidad here is a new value to store and
            ' not part of the key.
            .AppendFormat(" WHERE IdMunicipio = {0}", idMunicipio)
        End With

        Execute(sql.ToString())
    End Sub

    ''' <summary>
    ''' Elimina un registro en la tabla Municipio
    ''' </summary>
    ''' <param name="idMunicipio">Id</param>
    Public Sub Municipios_D(ByVal idMunicipio As Integer)
        Dim sql As New StringBuilder("")
        With sql
            .AppendFormat("DELETE FROM Municipios")
            .AppendFormat(" WHERE IdMunicipio = {0}", idMunicipio)
        End With
        Execute(sql.ToString())
    End Sub

    ''' <summary>
    ''' Define el texto común de todos los select
    ''' </summary>
    ''' <param name="stb">Cadena a agregar el texto de SELECT</param>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        ' The inner join leaves out of every reader that uses this text any municipio whose
        ' IdLocalidad has no row in Localidades. The trailing space after the join is needed
        ' because Municipios_G1 and Municipios_GPorLocalidad append WHERE with no leading space.
        With stb
            .Append("SELECT ")
            .Append("      M.IdMunicipio")
            .Append("      ,M.IdLocalidad")
            .Append("      ,L.NombreLocalidad")
            .Append("      ,M.CuitMunicipio")
            .Append("      ,M.NombreIntendente")
            .Append("      ,M.NombreContacto")
            .Append("      ,M.MailContacto")
            .Append("      ,M.TelefonoContacto")
            .Append("      ,M.FechaInicioContrato")
            .Append("      ,M.FechaVencimientoContrato")
            .Append("      ,M.HabilitadoParaCuentas")
            .Append("      ,M.HabilitadoParaFacturacion")
            .Append("      ,M.Prorroga")
            .Append("      ,M.PorcentajeFacturacion")
            .Append("      ,M.PromedioFacturacion")
            .Append("      ,M.Logo")
            .Append("  FROM Municipios M")
            .Append("  INNER JOIN Localidades L ON L.IdLocalidad = M.IdLocalidad ")
        End With
    End Sub

    ''' <summary>
    ''' Obtiene todos los registro de la tabla Municipios
    ''' </summary>
    Public Function Municipios_GA() As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .Append("  ORDER BY L.NombreLocalidad")
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Returns only the municipios whose cuentas flag matches the 'True' text written by the insert
    ''' and update, sorted by locality name.
    ''' </summary>
    Public Function GetHabilitadosParaCuentas() As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .Append("  WHERE M.HabilitadoParaCuentas = 'True'")
            .Append("  ORDER BY L.NombreLocalidad")
        End With
        Return GetDataTable(sql.ToString)
    End Function

    Public Function GetHabilitadosParaFacturacion() As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .Append("  WHERE M.HabilitadoParaFacturacion = 'True'")
            .Append("  ORDER BY L.NombreLocalidad")
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Returns one row for each municipio enabled for facturación, holding its id, its locality
    ''' name, one empty column per month of the range and a final empty MesActual column. The month
    ''' cells are left blank for the caller to fill.
    ''' </summary>
    Public Function GetMunicipiosPeriodos(ByVal IdMunicipio As Integer, ByVal PeriodoDesde As Date, ByVal PeriodoHasta As Date) As DataTable

        Dim sql As New StringBuilder("")

        ' Counts calendar months with both ends included, ignoring the day. From month 11 of one
        ' year to month 2 of the next gives 1*12 + (2 - 11) + 1 = 4.
        Dim Meses As Integer = (PeriodoHasta.Year - PeriodoDesde.Year) * 12 + (PeriodoHasta.Month - PeriodoDesde.Month) + 1

        Dim mesComienzo, mes2, mes3, mes4, mes5, mes6, mes7, mes8, mes9, mes10, mes11, mes12 As Date

        With sql
            .Append("SELECT ")
            .Append("      M.IdMunicipio")
            .Append("      ,L.NombreLocalidad" & ",")

            'AGREGA TANTAS CELDAS COMO MESES TENGAMOS (HASTA DOCE)
            If Meses >= 1 Then
                'ACA AGREGO LA CELDA DEL COMIENZO DE LOS DOCE (PERIODO DESDE)
                mesComienzo = PeriodoDesde
                ' Each month column is an empty string whose alias is its month in yyyy-MM form.
                ' Each later month is the one before plus one month, and the >= tests are
                ' cumulative, so every mesN is set before the next one uses it. A range longer
                ' than twelve months still yields twelve columns, and a count of 0 or less yields
                ' none.
                .AppendLine("'' AS '" & mesComienzo.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 2 Then
                'PRIMERA CELDA A AGREGAR
                mes2 = mesComienzo.AddMonths(1)
                .AppendLine("'' AS '" & mes2.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 3 Then
                'SEGUNDA CELDA A AGREGAR
                mes3 = mes2.AddMonths(1)
                .AppendLine(" '' AS '" & mes3.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 4 Then
                'TERCERA CELDA A AGREGAR
                mes4 = mes3.AddMonths(1)
                .AppendLine(" '' AS '" & mes4.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 5 Then
                'CUARTA CELDA A AGREGAR
                mes5 = mes4.AddMonths(1)
                .AppendLine(" '' AS '" & mes5.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 6 Then
                'QUINTA CELDA A AGREGAR
                mes6 = mes5.AddMonths(1)
                .AppendLine(" '' AS '" & mes6.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 7 Then
                'SEXTA CELDA A AGREGAR
                mes7 = mes6.AddMonths(1)
                .AppendLine("'' AS '" & mes7.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 8 Then
                'SEPTIMA CELDA A AGREGAR
                mes8 = mes7.AddMonths(1)
                .AppendLine(" '' AS '" & mes8.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 9 Then
                'OCTAVA CELDA A AGREGAR
                mes9 = mes8.AddMonths(1)
                .AppendLine("'' AS '" & mes9.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 10 Then
                'NOVENA CELDA A AGREGAR
                mes10 = mes9.AddMonths(1)
                .AppendLine(" '' AS '" & mes10.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 11 Then
                'DECIMA CELDA A AGREGAR
                mes11 = mes10.AddMonths(1)
                .AppendLine("'' AS '" & mes11.ToString("yyyy-MM") & "',")
            End If
            If Meses >= 12 Then
                'ONCEAVA CELDA A AGREGAR
                mes12 = mes11.AddMonths(1)
                .AppendLine(" '' AS '" & mes12.ToString("yyyy-MM") & "',")
            End If
            ' MesActual is the last column, so it has no trailing comma, and each month line
            ' before it must end with one.
            .AppendLine("       '' AS MesActual")
            .Append("  FROM Municipios M")
            .Append("  INNER JOIN Localidades L ON L.IdLocalidad = M.IdLocalidad ")
            .Append("  WHERE M.HabilitadoParaFacturacion = 'True'")
            ' For an Integer, = Nothing means 0, so IdMunicipio 0 returns every municipio enabled
            ' for facturación, while any other value narrows the result to that municipio.
            If Not IdMunicipio = Nothing Then
                .AppendLine(" AND M.IdMunicipio = " & IdMunicipio)
            End If
        End With

        Return GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' Obtiene un registro de la tabla Municipios
    ''' </summary>
    Public Function Municipios_G1(ByVal idMunicipio As Integer) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            ' WHERE has no leading space here and relies on the trailing space that SelectTexto
            ' leaves after the join.
            .AppendFormat("WHERE M.IdMunicipio = {0}", idMunicipio)
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Obtiene un registro de la tabla Municipios filtrando por una columna/valor
    ''' </summary>
    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' The column "IdLocalidad" is filtered as L.[IdLocalidad]. Every other name gets the M.
        ' prefix, so "NombreContacto" becomes M.[NombreContacto].
        Dim prefijo As String = "M."
        If "M." & columna = "M.IdLocalidad" Then
            prefijo = "L."
        End If
        columna = prefijo & NombreColumna(columna)

        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .Append("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            ' The value is quoted with each ' doubled and wrapped in % on both sides, so it
            ' matches anywhere in the column. An empty value matches every row where that column
            ' is not null.
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With
        Return GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' Delimita un nombre de columna como identificador de SQL Server
    ''' </summary>
    Private Shared Function NombreColumna(ByVal columna As String) As String
        ' Wraps the name in brackets and doubles any closing bracket inside it, so a]b becomes
        ' [a]]b].
        Return "[" & Replace(columna, "]", "]]") & "]"
    End Function
    ''' <summary>
    ''' Devuelve la lista de municipios dentro de una localidad
    ''' </summary>
    Public Function Municipios_GPorLocalidad(ByVal Localidad As Long) As DataTable
        ' Uses the same trailing-space rule as Municipios_G1: WHERE is appended directly after
        ' SelectTexto's text.
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat("WHERE M.IdLocalidad = {0}", Localidad)
        End With
        Return GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' Graba el logo en la base de datos
    ''' </summary>
    ''' <param name="imagen">El logo</param>
    ''' <param name="idLocalidad">Id de la localidad</param>
    ''' <param name="idMunicipio">Id del municipio</param>
    Public Sub GrabarLogo(ByVal imagen As System.Drawing.Image, ByVal idLocalidad As Integer, ByVal idMunicipio As Integer)
        ' When an image is given, it is re-encoded and stored through an @Foto parameter. When the
        ' image is Nothing, the else branch clears Logo to NULL with a plain Execute. Both
        ' branches match the row by IdLocalidad and IdMunicipio together.
        Dim sql As New StringBuilder
        If Not imagen Is Nothing Then
            Dim parametros As Dictionary(Of String, Integer) = GetParametrosFoto()
            Dim ih As New ImagenHandler
            ' The width, height and quality are read from Parametros on each call. The defaults
            ' are 800, 600 and 70 when a parameter row is missing.
            Dim foto As Byte() = ih.Guardar(imagen, New ImagenHandler.Size(parametros("FOTOGUARDADOANCHO"), parametros("FOTOGUARDADOALTO")), parametros("PORCENTAJECALIDADFOTO"))

            'IMPLEMENTAR ESTE METODO DADO QUE EN LA FORMA ORIGINAL EL ARRAY DE TIPO BYTE 
            'SE GRABA CON UN ANCHO ESTABLECIDO, EN EL CASO DE CALL CENTER DE 600MB LO 
            'QUE NO ES POSIBLE...
            sql.AppendFormat(" UPDATE Municipios SET Logo = @Foto WHERE IdLocalidad = {0} AND IdMunicipio = {1}", idLocalidad, idMunicipio)

            ' The binary value cannot go into the SQL text, so the shared command of _da is set up
            ' by hand with its text, its type, a parameter and the connection, and then run with
            ' ExecuteNonQuery.
            _da.Command.CommandText = sql.ToString
            _da.Command.CommandType = CommandType.Text
            Dim parameter As System.Data.Common.DbParameter = _da.Command.CreateParameter()
            parameter.ParameterName = "@Foto"
            parameter.DbType = DbType.Binary
            ' The parameter size is set to the byte count, so the whole encoded image is sent.
            parameter.Size = foto.Length
            parameter.Value = foto
            _da.Command.Parameters.Add(parameter)
            _da.Command.Connection = _da.Connection
            _da.ExecuteNonQuery(_da.Command)
        Else
            ' Without an image, the logo is cleared and no parameters are needed.
            sql.AppendFormat(" UPDATE Municipios SET Logo = NULL WHERE IdLocalidad = {0} AND IdMunicipio = {1}", idLocalidad, idMunicipio)
            Execute(sql.ToString())
        End If


    End Sub

    ''' <summary>
    ''' Builds the three settings that GrabarLogo reads by these exact keys. Each value comes from
    ''' the overload below together with its default.
    ''' </summary>
    Public Function GetParametrosFoto() As Dictionary(Of String, Integer)
        Return New Dictionary(Of String, Integer) From _
        { _
            {"PORCENTAJECALIDADFOTO", GetParametrosFoto("PORCENTAJECALIDADFOTO", 70)}, _
            {"FOTOGUARDADOANCHO", GetParametrosFoto("FOTOGUARDADOANCHO", 800)}, _
            {"FOTOGUARDADOALTO", GetParametrosFoto("FOTOGUARDADOALTO", 600)} _
        }
    End Function

    ''' <summary>
    ''' Obtiene un valor
    ''' </summary>
    ''' <param name="idParametro">Id del parámetro</param>
    Public Function GetParametrosFoto(ByVal idParametro As String, ByVal porDefecto As Integer) As Integer
        ' idParametro is uppercased and trimmed before the lookup, so " fotoguardadoancho " finds
        ' FOTOGUARDADOANCHO. Only the first row returned is used.
        Dim sql As New StringBuilder
        sql.AppendFormat("SELECT ValorParametro FROM Parametros WHERE IdParametro = '{0}'", Replace(idParametro.ToUpper.Trim(), "'", "''"))
        Dim dt As DataTable = GetDataTable(sql.ToString)
        If dt.Rows.Count > 0 Then
            ' CInt turns the stored value into an Integer. A value that is not numeric, or is
            ' DBNull, throws here instead of falling back to porDefecto.
            GetParametrosFoto = CInt(dt.Rows(0).Item("ValorParametro"))
        Else
            GetParametrosFoto = porDefecto
        End If
    End Function

End Class
