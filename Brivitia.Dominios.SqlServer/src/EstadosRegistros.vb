Imports System.Text

''' <summary>
''' Reads and writes the EstadosRegistros table, one row per record state keyed by
''' IdEstadoRegistro. Every statement is built as SQL text and sent through Execute or
''' GetDataTable inherited from Comunes.
''' </summary>
Public Class EstadosRegistros
    Inherits Comunes

    ''' <summary>
    ''' Inicia un nuevo objeto de tipo EstadosRegistros
    ''' </summary>
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Graba un registro en la tabla EstadosRegistros
    ''' </summary>
    ''' <param name="idEstadoRegistro">IdEstadoRegistro</param>
    ''' <param name="descripcionEstadoRegistro">Descripcion</param>
    Public Sub EstadosRegistros_I(ByVal idEstadoRegistro As Integer, ByVal descripcionEstadoRegistro As String)
        Dim sql As New StringBuilder("")
        With sql
            .Append("INSERT INTO EstadosRegistros")
            .Append("           (IdEstadoRegistro")
            .Append("           ,DescripcionEstadoRegistro)")
            .Append("     VALUES")
            .AppendFormat("           ({0}", idEstadoRegistro)
            ' Single quotes are doubled so a quote inside the description stays part of the
            ' string literal. For example, O'Neil is sent as 'O''Neil'.
            .AppendFormat("           ,'{0}')", Replace(descripcionEstadoRegistro, "'", "''"))
        End With
        Execute(sql.ToString())
    End Sub

    ''' <summary>
    ''' Actualiza un registro en la tabla EstadosRegistros
    ''' </summary>
    ''' <param name="idEstadoRegistro">IdEstadoRegistro</param>
    ''' <param name="descripcionEstadoRegistro">Descripcion</param>
    Public Sub EstadosRegistros_U(ByVal idEstadoRegistro As Integer, ByVal descripcionEstadoRegistro As String)
        Dim sql As New StringBuilder("")
        With sql
            .Append("UPDATE EstadosRegistros")
            .AppendFormat("   SET DescripcionEstadoRegistro = '{0}'", Replace(descripcionEstadoRegistro, "'", "''"))
            .AppendFormat(" WHERE IdEstadoRegistro = {0}", idEstadoRegistro)
        End With
        Execute(sql.ToString())
    End Sub


    ''' <summary>
    ''' Elimina un registro en la tabla EstadosRegistros
    ''' </summary>
    ''' <param name="idEstadoRegistro">Id</param>
    Public Sub EstadosRegistros_D(ByVal idEstadoRegistro As Integer)
        Dim sql As New StringBuilder("")
        With sql
            .Append("DELETE FROM EstadosRegistros")
            .AppendFormat(" WHERE IdEstadoRegistro = {0}", idEstadoRegistro)
        End With
        Execute(sql.ToString())
    End Sub

    ''' <summary>
    ''' Define el texto común de todos los select
    ''' </summary>
    ''' <param name="stb">Cadena a agregar el texto de SELECT</param>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        With stb
            .Append("SELECT IdEstadoRegistro")
            .Append("      ,DescripcionEstadoRegistro")
            .Append("  FROM EstadosRegistros")
        End With
    End Sub

    ''' <summary>
    ''' Obtiene todos los registro de la tabla EstadosRegistros
    ''' </summary>
    Public Function EstadosRegistros_GA() As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .Append("  ORDER BY IdEstadoRegistro")
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Obtiene un registro de la tabla EstadosRegistros
    ''' </summary>
    Public Function EstadosRegistros_G1(ByVal idEstadoRegistro As Integer) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            ' The leading space is needed because SelectTexto ends right after the table name,
            ' with no trailing space.
            .AppendFormat(" WHERE IdEstadoRegistro = {0}", idEstadoRegistro)
        End With
        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Obtiene un registro de la tabla EstadosRegistros filtrando por una columna/valor
    ''' </summary>
    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .Append("  WHERE ")
            ' This is a contains match: the value is wrapped in % on both sides. Only quotes
            ' are doubled, so any % or _ in the value still acts as a LIKE wildcard.
            .Append(NombreColumna(columna))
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
        ' Wraps the name in brackets and doubles any closing bracket, so Descripcion becomes
        ' [Descripcion] and a]b becomes [a]]b].
        Return "[" & Replace(columna, "]", "]]") & "]"
    End Function

End Class
