' Keeps two tables, Novedades and NovedadesEstados, by building SQL text in StringBuilders and
' running it with the inherited Execute for writes and GetDataTable for reads. Each class has a
' private SelectTexto that clears the builder and writes the shared SELECT. The public readers
' call it first and then append their own WHERE or ORDER BY. String values go through Escapar and
' sit inside single-quoted literals, numbers are written with ToString, and dates go through
' ObtenerFecha. A novedad points to its state through IdEstadoNovedad, and reads bring in the
' state's name through a LEFT JOIN.
Imports Brivitia.Datos

''' <summary>
''' Builds and runs the statements for the Novedades table; the constructor only hands the
''' DataAccess on to Comunes.
''' </summary>
Public Class Novedades
    Inherits Comunes


#Region "Constructor"
    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "Metodos de instancia"

#Region "Insert"
    ''' <summary>
    ''' Inserts one row with the IdNovedad supplied by the caller; nothing in this method generates
    ''' the id. Text values are written as quoted literals, so an empty observacion or comentario is
    ''' stored as an empty string rather than NULL.
    ''' </summary>
    Public Sub Novedades_I(ByVal idNovedad As Integer, ByVal fechaNovedad As Date, ByVal observacion As String, ByVal fechaAlta As Date, ByVal usuario As String, ByVal idEstadoNovedad As String, ByVal fechaEstado As Date, ByVal usuarioAsignado As String, ByVal comentario As String)
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            .Length = 0
            .AppendLine("INSERT INTO Novedades")
            .AppendLine("   (IdNovedad")
            .AppendLine("   ,FechaNovedad")
            .AppendLine("   ,observacion")
            .AppendLine("   ,FechaAlta")
            .AppendLine("   ,Usuario")
            .AppendLine("   ,IdEstadoNovedad")
            .AppendLine("   ,FechaEstado")
            .AppendLine("   ,UsuarioAsignado")
            .AppendLine("   ,Comentario")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & idNovedad.ToString)
            .AppendLine("   ,'" & ObtenerFecha(fechaNovedad, True) & "'")
            .AppendLine("   ,'" & Escapar(observacion) & "'")
            .AppendLine("   ,'" & ObtenerFecha(fechaAlta, True) & "'")
            .AppendLine("   ,'" & Escapar(usuario) & "'")
            .AppendLine("   ,'" & Escapar(idEstadoNovedad) & "'")
            .AppendLine("   ,'" & ObtenerFecha(fechaEstado, True) & "'")
            ' Both Nothing and an empty usuarioAsignado take the NULL branch, so an unassigned
            ' novedad is marked by SQL NULL instead of by empty text.
            If Not String.IsNullOrEmpty(usuarioAsignado) Then
                .AppendLine("   ,'" & Escapar(usuarioAsignado) & "'")
            Else
                .AppendLine("   ,NULL")
            End If
            .AppendLine("   ,'" & Escapar(comentario) & "'")
            .AppendLine(")")
        End With
        Execute(sbSql.ToString)
    End Sub
#End Region
#Region "Update"
    ''' <summary>
    ''' Rewrites the editable fields of the row matching idNovedad and leaves FechaNovedad,
    ''' FechaAlta and Usuario as they were inserted. If no row has that id, the statement changes
    ''' nothing.
    ''' </summary>
    Public Sub Novedades_U(ByVal idNovedad As Integer, ByVal observacion As String, ByVal idEstadoNovedad As String, ByVal fechaEstado As Date, ByVal usuarioAsignado As String, ByVal comentario As String)
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            .Length = 0
            .AppendLine("UPDATE Novedades SET ")
            .AppendLine("   Observacion = '" & Escapar(observacion) & "'")
            .AppendLine("   ,IdEstadoNovedad = '" & Escapar(idEstadoNovedad) & "'")
            .AppendLine("   ,FechaEstado = '" & ObtenerFecha(fechaEstado, True) & "'")
            ' As in the insert, a missing or empty usuarioAsignado clears the assignment to NULL
            ' instead of keeping the previous value.
            If Not String.IsNullOrEmpty(usuarioAsignado) Then
                .AppendLine("   ,UsuarioAsignado = '" & Escapar(usuarioAsignado) & "'")
            Else
                .AppendLine("   ,UsuarioAsignado = NULL")
            End If

            .AppendLine("   ,Comentario = '" & Escapar(comentario) & "'")
            .AppendLine(" WHERE IdNovedad = " & idNovedad.ToString())
        End With
        Execute(sbSql.ToString)
    End Sub
#End Region
#Region "Delete"
    ''' <summary>
    ''' Deletes by IdNovedad only; an id that does not exist removes no rows.
    ''' </summary>
    Public Sub Novedades_D(ByVal idNovedad As Integer)
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            .Length = 0
            .AppendLine("DELETE FROM Novedades")
            .AppendLine(" WHERE IdNovedad = " & idNovedad.ToString())
        End With
        Execute(sbSql.ToString)
    End Sub
#End Region
#Region "Get"
    ''' <summary>
    ''' Clears stb before writing the common SELECT, so anything already in the builder is lost and
    ''' callers must append their WHERE or ORDER BY afterwards. The LEFT JOIN keeps novedades whose
    ''' IdEstadoNovedad matches no state, and for those rows NombreEstadoNovedad comes back as NULL.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .Length = 0
            .AppendLine("SELECT N.IdNovedad")
            .AppendLine("      ,N.FechaNovedad")
            .AppendLine("      ,N.FechaAlta")
            .AppendLine("      ,N.Usuario")
            .AppendLine("      ,N.Observacion")
            .AppendLine("      ,N.IdEstadoNovedad")
            .AppendLine("      ,E.NombreEstadoNovedad")
            .AppendLine("      ,N.FechaEstado")
            .AppendLine("      ,N.UsuarioAsignado")
            .AppendLine("      ,N.Comentario")
            .AppendLine(" FROM Novedades N")
            .AppendLine(" LEFT JOIN NovedadesEstados E ON E.IdEstadoNovedad = N.IdEstadoNovedad ")
        End With
    End Sub
    ''' <summary>
    ''' Returns every novedad with its state name, newest FechaNovedad first.
    ''' </summary>
    Public Function Novedades_GA() As DataTable
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            SelectTexto(sbSql)
            .Append("  ORDER BY N.FechaNovedad DESC")
        End With
        Return GetDataTable(sbSql.ToString)
    End Function
    ''' <summary>
    ''' Uses the same SELECT filtered on one IdNovedad; the table comes back empty when the id does
    ''' not exist.
    ''' </summary>
    Public Function Novedades_G1(ByVal idNovedad As Integer) As DataTable
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            SelectTexto(sbSql)
            .AppendLine(" WHERE IdNovedad = " & idNovedad.ToString())
        End With
        Return GetDataTable(sbSql.ToString)
    End Function
    ''' <summary>
    ''' Searches with a text LIKE on a column chosen by name. The name is prefixed with alias N,
    ''' switched to the state alias E for NombreEstadoNovedad, and then bracket-quoted; the value
    ''' may match anywhere in the column.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = "N." & columna
        If columna = "N.NombreAreaComun" Then
            columna = columna.Replace("N.", "AC.")
        End If
        If columna = "N.NombrePorteria" Then
            columna = columna.Replace("N.", "P.")
        End If
        If columna = "N.NombreEstadoNovedad" Then
            columna = columna.Replace("N.", "E.")
        End If
        ' Splits at the first dot, which is always the alias dot added above, so only the column
        ' part is bracketed and any ] in it is doubled. For example, Observacion becomes
        ' N.[Observacion] and a]b becomes N.[a]]b].
        Dim punto As Integer = columna.IndexOf("."c)
        columna = columna.Substring(0, punto + 1) & "[" & columna.Substring(punto + 1).Replace("]", "]]") & "]"
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            SelectTexto(sbSql)
            .AppendLine("  WHERE ")
            .Append(columna)
            ' The %...% pattern makes this a contains match: a valor of abc finds rows whose
            ' column holds xabcy.
            .Append(" LIKE '%")
            .Append(Escapar(valor))
            .Append("%'")
        End With
        Return GetDataTable(sbSql.ToString)
    End Function
    ''' <summary>
    ''' Returns one row whose column maximo holds the highest IdNovedad. On an empty table that row
    ''' holds NULL, so readers of it must allow DBNull.
    ''' </summary>
    Public Function Novedades_GetIdMaximo() As DataTable
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            .Length = 0
            .AppendLine("SELECT MAX(IdNovedad) AS maximo ")
            .AppendLine(" FROM Novedades")
        End With
        Return GetDataTable(sbSql.ToString)
    End Function
#End Region

#End Region

End Class

''' <summary>
''' Builds and runs the statements for NovedadesEstados, the states that novedades point to. States
''' are keyed by the text IdEstadoNovedad, and Posicion sets their sort order.
''' </summary>
Public Class NovedadesEstados
    Inherits Comunes


#Region "Constructor"
    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "Metodos de instancia"

#Region "Insert"
    ''' <summary>
    ''' Inserts one state. solicitaUsuario is concatenated inside quotes, so it reaches the server
    ''' as the text 'True' or 'False', which SQL Server converts when the column is a bit.
    ''' </summary>
    Public Sub NovedadesEstados_I(ByVal idEstadoNovedad As String, ByVal nombreEstadoNovedad As String, posicion As Integer, solicitaUsuario As Boolean)
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            .Length = 0
            .AppendLine("INSERT INTO NovedadesEstados")
            .AppendLine("   (IdEstadoNovedad")
            .AppendLine("   ,NombreEstadoNovedad")
            .AppendLine("   ,posicion")
            .AppendLine("   ,solicitaUsuario")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   '" & Escapar(idEstadoNovedad) & "'")
            .AppendLine("   ,'" & Escapar(nombreEstadoNovedad) & "'")
            .AppendLine("   ," & posicion.ToString)
            .AppendLine("   ,'" & solicitaUsuario & "'")
            .AppendLine(")")
        End With
        Execute(sbSql.ToString)
    End Sub
#End Region
#Region "Update"
    ''' <summary>
    ''' Updates the name, position and flag of the state whose IdEstadoNovedad matches; the id
    ''' itself cannot be changed this way. Posicion is sent as a quoted number, for example '3', and
    ''' the server converts it.
    ''' </summary>
    Public Sub NovedadesEstados_U(ByVal idEstadoNovedad As String, ByVal nombreEstadoNovedad As String, posicion As Integer, solicitaUsuario As Boolean)
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            .Length = 0
            .AppendLine("UPDATE NovedadesEstados SET ")
            .AppendLine("   NombreEstadoNovedad = '" & Escapar(nombreEstadoNovedad) & "'")
            .AppendLine("  ,Posicion = '" & posicion & "'")
            .AppendLine("  ,SolicitaUsuario = '" & solicitaUsuario & "'")
            .AppendLine(" WHERE IdEstadoNovedad = '" & Escapar(idEstadoNovedad) & "'")
        End With
        Execute(sbSql.ToString)
    End Sub
#End Region
#Region "Delete"
    ''' <summary>
    ''' Deletes the state with that IdEstadoNovedad; this statement touches no other table.
    ''' </summary>
    Public Sub NovedadesEstados_D(ByVal idEstadoNovedad As String)
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            .Length = 0
            .AppendLine("DELETE FROM NovedadesEstados")
            .AppendLine(" WHERE IdEstadoNovedad = '" & Escapar(idEstadoNovedad) & "'")
        End With
        Execute(sbSql.ToString)
    End Sub
#End Region
#Region "Get"
    ''' <summary>
    ''' Clears stb and writes the SELECT over NovedadesEstados under alias NE, which each reader
    ''' below then extends.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .Length = 0
            .AppendLine("SELECT NE.IdEstadoNovedad")
            .AppendLine("      ,NE.NombreEstadoNovedad")
            .AppendLine("      ,NE.Posicion")
            .AppendLine("      ,NE.SolicitaUsuario")
            .AppendLine(" FROM NovedadesEstados NE")
        End With
    End Sub
    ''' <summary>
    ''' Returns all states sorted by Posicion, ascending.
    ''' </summary>
    Public Function NovedadesEstados_GA() As DataTable
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            SelectTexto(sbSql)
            .Append("  ORDER BY NE.Posicion")
        End With
        Return GetDataTable(sbSql.ToString)
    End Function
    Public Function NovedadesEstados_G1(ByVal idEstadoNovedad As String) As DataTable
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            SelectTexto(sbSql)
            .AppendLine(" WHERE NE.IdEstadoNovedad = '" & Escapar(idEstadoNovedad) & "'")
        End With
        Return GetDataTable(sbSql.ToString)
    End Function
    ''' <summary>
    ''' Finds states whose name contains the given text and sorts them by name. An empty string
    ''' builds the pattern %%, which matches every state with a non-null name.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreEstadoNovedad As String) As DataTable
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            SelectTexto(sbSql)
            .AppendLine(" WHERE NE.NombreEstadoNovedad LIKE '%" & Escapar(nombreEstadoNovedad) & "%'")
            .AppendLine(" ORDER BY NE.NombreEstadoNovedad")
        End With
        Return GetDataTable(sbSql.ToString)
    End Function
    ''' <summary>
    ''' Works like Novedades.Buscar but always uses alias NE, so Posicion becomes NE.[Posicion].
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = "NE." & columna
        Dim punto As Integer = columna.IndexOf("."c)
        columna = columna.Substring(0, punto + 1) & "[" & columna.Substring(punto + 1).Replace("]", "]]") & "]"
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            SelectTexto(sbSql)
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Escapar(valor))
            .Append("%'")
        End With
        Return GetDataTable(sbSql.ToString)
    End Function
#End Region

#End Region

End Class
