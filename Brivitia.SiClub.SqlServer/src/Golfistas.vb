Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports Brivitia.Datos

''' <summary>
''' Stores rows of Golfistas, which the single-row reads and deletes identify by Matricula. Every
''' write is run with Execute and then handed to Sincroniza_I.
''' </summary>
Public Class Golfistas
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles single quotes for a quoted literal; Nothing is returned as is.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds prefix.[columna], doubling any closing bracket; Nothing gives prefix.[].
    ''' </summary>
    Private Shared Function CitarColumna(ByVal prefijo As String, ByVal columna As String) As String
        If columna Is Nothing Then columna = String.Empty
        Return prefijo & ".[" & columna.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Column names and values are appended in the same order, so a new column must be added to
    ''' both lists at the same position.
    ''' </summary>
    Public Sub Golfistas_I(ByVal matricula As Integer, ByVal nombre As String, ByVal idClub As Integer, ByVal Handicap As Integer, ByVal fechaNacimiento As DateTime, ByVal sexo As String, ByVal idCategoria As Integer)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("INSERT INTO Golfistas")
            .Append("           (Matricula")
            .Append("           ,Nombre")
            .Append("           ,IdClub")
            .Append("           ,Handicap")
            .Append("           ,FechaNacimiento")
            .Append("           ,Sexo")
            .Append("           ,IdCategoria)")
            .Append("     VALUES")
            .AppendFormat("           ({0}", matricula)
            ' Text values are quoted after their quotes are doubled, while numbers go in unquoted.
            .AppendFormat("           ,'{0}'", EscaparTexto(nombre))
            .AppendFormat("           ,{0}", idClub)
            .AppendFormat("           ,{0}", Handicap)
            ' The result of the inherited ObtenerFecha is placed between quotes as the literal for
            ' FechaNacimiento.
            .AppendFormat("           ,'{0}'", Me.ObtenerFecha(fechaNacimiento, True, False))
            .AppendFormat("           ,'{0}'", EscaparTexto(sexo))
            .AppendFormat("           ,{0})", idCategoria)
        End With


        ' After Execute succeeds, the same INSERT text goes to Sincroniza_I for the Golfistas
        ' table.
        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "Golfistas")

        Return
    End Sub

    Public Sub Golfistas_U(ByVal id As String, ByVal nombre As String)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("")
        End With

        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "Golfistas")

        Return
    End Sub

    ''' <summary>
    ''' Deletes only the rows whose Matricula equals the argument.
    ''' </summary>
    Public Sub Golfistas_D(ByVal matricula As Integer)
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("DELETE FROM Golfistas")
            .AppendFormat("      WHERE Matricula = {0}", matricula)
        End With

        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "Golfistas")

        Return
    End Sub

    ''' <summary>
    ''' The statement has no WHERE clause, so every row of Golfistas is removed, and the same
    ''' unfiltered DELETE is passed to Sincroniza_I.
    ''' </summary>
    Public Sub BorrarTodos()
        Dim strSQL As New StringBuilder("")

        With strSQL
            .Append("DELETE FROM Golfistas")
        End With

        Me.Execute(strSQL.ToString)
        Me.Sincroniza_I(strSQL.ToString, "Golfistas")

        Return

    End Sub

    ''' <summary>
    ''' The table has no alias, so Buscar prefixes columns with the full table name.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        With stb
            .Append("SELECT Matricula")
            .Append("      ,Nombre")
            .Append("      ,IdClub")
            .Append("      ,Handicap")
            .Append("      ,FechaNacimiento")
            .Append("      ,Sexo")
            .Append("      ,IdCategoria")
            .Append("  FROM Golfistas ")
        End With

        Return
    End Sub

    Public Function Golfistas_GA() As DataTable
        Dim strSQL As New StringBuilder("")

        SelectTexto(strSQL)

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    ''' <summary>
    ''' Matches any substring of the name; for example, "ez" finds both Gomez and Perez.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombre As String) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendFormat("      WHERE Nombre LIKE '%{0}%'", EscaparTexto(nombre))
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    ''' <summary>
    ''' Returns an empty table when no row has this Matricula.
    ''' </summary>
    Public Function Golfistas_G1(ByVal matricula As Integer) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendFormat("      WHERE Matricula = {0}", matricula)
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    ''' <summary>
    ''' For example, ("Sexo", "F") gives WHERE Golfistas.[Sexo] LIKE '%F%'. Because only quotes are
    ''' escaped, % and _ in valor act as wildcards, and a Nothing valor matches every non-null
    ''' value.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = CitarColumna("Golfistas", columna)

        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(EscaparTexto(valor))
            .Append("%'")
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

End Class
