' Builds SQL text for the Gestiones table and runs it with Execute or GetDataTable from Comunes,
' over the DataAccess given to the constructor. Inserts and updates cut DescripcionGestion to the
' column width from GetAnchoCampo, double every single quote in text values and format dates
' through ObtenerFecha. Most readers start from SelectTexto's column list and then add their own
' WHERE and ORDER BY. The Gestiones_GA overload that takes an idDato writes its own SELECT and
' joins TiposNotificaciones to return the notification name. GetProximoId supplies the next
' IdGestion, which a caller then passes to Gestiones_I.
Imports System.Text

Public Class Gestiones
    Inherits Comunes

    ''' <summary>
    ''' Inicia un nuevo objeto de tipo Gestiones
    ''' </summary>
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        ' Hands the data access to Comunes, whose Execute and GetDataTable run every statement
        ' built in this class.
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Graba un registro en la tabla Gestiones
    ''' </summary>
    ''' <param name="idGestion">IdGestion</param>
    ''' <param name="idDato">Dato</param>
    ''' <param name="fechaRealizado">FechaRealizado</param>
    ''' <param name="usuario">Usuario</param>
    ''' <param name="descripcionGestion">DescripcionGestion</param>
    ''' <param name="fechaUltimaModificacion">FechaUltimaModificacion</param>
    ''' <param name="idTipoNotificacion">IdTipoNotificacion</param>
    Public Sub Gestiones_I(ByVal idGestion As Long, ByVal idDato As Long, ByVal fechaRealizado As Date, ByVal usuario As String, ByVal descripcionGestion As String, ByVal fechaUltimaModificacion As Date, ByVal idTipoNotificacion As Integer, ByVal IdCarta As Integer, ByVal ImporteReclamado As Decimal)
        'AGREGADO AL PARCHE....
        Dim anchoCampoDescripcion As Integer = GetAnchoCampo("Gestiones", "DescripcionGestion")
        'AGREGADO AL PARCHE....

        Dim sql As New StringBuilder("")
        ' The column list names nine columns, and the VALUES part must add exactly one entry for
        ' each of them in the same order. Each optional value emits either a literal or null, so
        ' the two lists stay aligned.
        With sql
            .Append("INSERT INTO Gestiones")
            .Append("           (IdGestion")
            .Append("           ,IdDato")
            .Append("           ,FechaRealizado")
            .Append("           ,Usuario")
            .Append("           ,DescripcionGestion")
            .Append("           ,FechaUltimaModificacion")
            .Append("           ,IdTipoNotificacion")
            .AppendLine("       ,IdCarta")
            .AppendLine("       ,ImporteReclamado")
            .AppendLine(" )")
            .Append("     VALUES")
            .AppendFormat("           ({0}", idGestion)
            .AppendFormat("           ,{0}", idDato)
            ' A default Date for fechaRealizado is replaced by the current time, so both branches
            ' write a date and the column never gets null from this method.
            If fechaRealizado = Nothing Then
                .AppendFormat("           ,'{0}'", ObtenerFecha(Date.Now, True))
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(fechaRealizado, True))
            End If
            ' Text values are quoted with each ' doubled. The description on the next line is
            ' first cut with Left to anchoCampoDescripcion characters, so a 300-character text
            ' with a width of 255 keeps its first 255.
            .AppendFormat("           ,'{0}'", Replace(usuario, "'", "''"))

            'LINEA MODIFICADA PARA ACEPTAR LA CADENA DEL ANCHO DEL CAMPO EN LA BASE  DE DATOS
            .AppendFormat("           ,'{0}'", Replace(Left(descripcionGestion, anchoCampoDescripcion), "'", "''"))

            ' FechaUltimaModificacion becomes null when it is the default Date or any date before
            ' 1 Jan 1980. A date in 1975 is stored as null, while 2 Jan 1980 goes through
            ' ObtenerFecha.
            If fechaUltimaModificacion = Nothing Then
                .Append("           ,null	")
            ElseIf fechaUltimaModificacion < New Date(1980, 1, 1) Then
                .Append("           ,null	")
            Else
                .AppendFormat("           ,'{0}'	", ObtenerFecha(fechaUltimaModificacion, True))
            End If


            ' For IdTipoNotificacion, IdCarta and ImporteReclamado, zero means no value, so each
            ' one is written as SQL null instead of 0.
            If idTipoNotificacion = 0 Then
                .Append("           ,null	")
            Else
                .AppendFormat("           ,{0}", idTipoNotificacion)
            End If
            If IdCarta = 0 Then
                .Append("           ,null	")
            Else
                .AppendFormat("           ,{0}", IdCarta)
            End If

            If ImporteReclamado = 0 Then
                .Append("           ,null	")
            Else
                ' The invariant culture keeps a dot as the decimal separator whatever the regional
                ' settings are, so 1234.5 is written as 1234.5 and not 1234,5.
                .AppendFormat("           ,{0}", ImporteReclamado.ToString(System.Globalization.CultureInfo.InvariantCulture))
            End If

            .AppendLine(")")
        End With

        Execute(sql.ToString())
    End Sub

    ''' <summary>
    ''' Actualiza un registro en la tabla Gestiones
    ''' </summary>
    ''' <param name="idGestion">IdGestion</param>
    ''' <param name="idDato">Dato</param>
    ''' <param name="fechaRealizado">FechaRealizado</param>
    ''' <param name="usuario">Usuario</param>
    ''' <param name="descripcionGestion">DescripcionGestion</param>
    ''' <param name="fechaUltimaModificacion">FechaUltimaModificacion</param>
    ''' <param name="idTipoNotificacion">IdTipoNotificacion</param>
    Public Sub Gestiones_U(ByVal idGestion As Long, ByVal idDato As Long, ByVal fechaRealizado As Date, ByVal usuario As String, ByVal descripcionGestion As String, ByVal fechaUltimaModificacion As Date, ByVal idTipoNotificacion As Integer)
        ' FechaUltimaModificacion is stamped with the current time on every update. IdCarta and
        ' ImporteReclamado are left as stored, because this statement does not set them.
        Dim sql As New StringBuilder("")
        With sql
            .Append("UPDATE Gestiones")
            .Append("   SET ")
            .AppendFormat("      IdDato = {0}", idDato)
            .AppendFormat("      ,FechaRealizado = '{0}'", ObtenerFecha(fechaRealizado, True))
            ' Usuario is set only when a non-empty value is passed, so an empty or null user keeps
            ' the value already stored.
            If Not String.IsNullOrEmpty(usuario) Then .AppendFormat("      ,Usuario = '{0}'", Replace(usuario, "'", "''"))
            .AppendFormat("      ,DescripcionGestion = '{0}'", Replace(Left(descripcionGestion, GetAnchoCampo("Gestiones", "DescripcionGestion")), "'", "''"))
            .AppendFormat("      ,FechaUltimaModificacion = '{0}'", ObtenerFecha(Date.Now, True))
            ' idTipoNotificacion is written as it is, so 0 stores 0 here, whereas Gestiones_I
            ' writes null for 0.
            .AppendFormat("      ,IdTipoNotificacion = {0}", idTipoNotificacion)
            .AppendFormat(" WHERE IdGestion = {0}", idGestion)
        End With

        Execute(sql.ToString())
    End Sub

    ''' <summary>
    ''' Elimina un registro en la tabla Gestiones
    ''' </summary>
    ''' <param name="idGestion">Id</param>
    Public Sub Gestiones_D(ByVal idGestion As Long)
        Dim sql As New StringBuilder("")
        With sql
            .Append("DELETE FROM Gestiones")
            .AppendFormat(" WHERE IdGestion = {0}", idGestion)
        End With
        Execute(sql.ToString())
    End Sub

    ''' <summary>
    ''' Define el texto común de todos los select
    ''' </summary>
    ''' <param name="stb">Cadena a agregar el texto de SELECT</param>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        ' The text ends right after the aliased table with no clause, so each caller can append
        ' its own WHERE and ORDER BY, which begin with a space.
        With stb
            .Append("SELECT G.IdGestion")
            .Append("      ,G.IdDato")
            .Append("      ,G.FechaRealizado")
            .Append("      ,G.Usuario")
            .Append("      ,G.DescripcionGestion")
            .Append("      ,G.FechaUltimaModificacion")
            .Append("      ,G.IdTipoNotificacion")
            .Append("  FROM Gestiones G")
        End With
    End Sub

    ''' <summary>
    ''' Obtiene todos los registro de la tabla Gestiones
    ''' </summary>
    Public Function Gestiones_GA() As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .Append("  ORDER BY G.FechaRealizado")
        End With
        Return GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' Returns the gestiones of one dato for display, with IdDato renamed to Dato and the
    ''' notification id replaced by its name. Because of the LEFT JOIN, rows without a type, or with
    ''' a type missing from TiposNotificaciones, still appear with a null TipoNotificacion.
    ''' </summary>
    Public Function Gestiones_GA(ByVal idDato As Long) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            .Append("SELECT G.IdGestion")
            .Append("      ,G.IdDato as Dato ")
            .Append("      ,G.FechaRealizado")
            .Append("      ,G.Usuario")
            .Append("      ,G.DescripcionGestion")
            .Append("      ,G.FechaUltimaModificacion")
            .Append("      ,T.NombreTipoNotificacion as TipoNotificacion ")
            .Append("  FROM Gestiones G ")
            .Append("  LEFT JOIN TiposNotificaciones T ON ")
            .Append("      T.IdTipoNotificacion = G.IdTipoNotificacion ")
            .Append("  WHERE G.idDato = " & idDato)
            .Append("  ORDER BY G.FechaRealizado")
        End With
        Return GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' Obtiene un registro de la tabla Gestiones
    ''' </summary>
    Public Function Gestiones_G1(ByVal idGestion As Long) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat(" WHERE G.IdGestion = {0}", idGestion)
        End With
        Return GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' Gives the same rows as the Gestiones_GA(idDato) overload, but with SelectTexto's raw column
    ''' set, which includes IdTipoNotificacion instead of its name.
    ''' </summary>
    Public Function Gestiones_GDeUnDato(ByVal idDato As Long) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat(" WHERE G.IdDato = {0}", idDato)
            .AppendLine(" ORDER BY G.FechaRealizado")
        End With
        Return GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' The LIKE pattern has % on both sides, so the text matches anywhere in the description. An
    ''' empty descripcion matches every gestion of the dato whose description is not null.
    ''' </summary>
    Public Function Gestiones_GDeUnDato(ByVal idDato As Long, ByVal descripcion As String) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat(" WHERE G.IdDato = {0}", idDato)
            .AppendFormat(" AND G.DescripcionGestion Like '%{0}%'", Replace(descripcion, "'", "''"))
            .AppendLine(" ORDER BY G.FechaRealizado")
        End With
        Return GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' MAX(IdGestion + 1) returns the largest id plus one, so ids 1, 2 and 7 give 8. On an empty
    ''' table MAX yields a single null row, and the method returns 0.
    ''' </summary>
    Public Function GetProximoId() As Long
        Dim resultado As Long
        Dim sql As New StringBuilder("")

        sql.Append("SELECT max(IdGestion + 1) as Numero FROM Gestiones ")

        Dim dt As DataTable = GetDataTable(sql.ToString)
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)("Numero")) Then
            resultado = Long.Parse(dt.Rows(0)("Numero").ToString)
        Else
            resultado = 0
        End If

        Return resultado
    End Function

    ''' <summary>
    ''' Obtiene un registro de la tabla Gestiones filtrando por una columna/valor
    ''' </summary>
    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' The column name is put in brackets and given the alias, so "Usuario" becomes
        ' G.[Usuario].
        columna = "G." & NombreColumna(columna)

        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .Append("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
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

End Class
