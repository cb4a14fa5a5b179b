Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

Public Class CondicionesGanancias
    Inherits Comunes

#Region "Constructores"
    ''' <summary>
    ''' The data access object is passed to the base class, which supplies Execute, GetDataTable and
    ''' Sincroniza_I to every method below.
    ''' </summary>
    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "ABMC"
    ''' <summary>
    ''' The caller supplies the key, because the INSERT writes IdCondicionGanancias explicitly. An
    ''' Int16 key is limited to the range -32768 to 32767.
    ''' </summary>
    Public Sub CondicionesGanancias_I(IdCondicionGanancias As Int16, NombreCondicionGanancias As String,
                        NombreCondicionGananciasAbrev As String,
                        Activo As Boolean)
        Dim Query As New StringBuilder("")

        Query.Length = 0
        With Query
            .AppendLine("INSERT INTO CondicionesGanancias")
            .AppendLine("   (IdCondicionGanancias")
            .AppendLine("   ,NombreCondicionGanancias")
            .AppendLine("   ,NombreCondicionGananciasAbrev")
            .AppendLine("   ,Activo")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " + IdCondicionGanancias.ToString)
            ' Single quotes are doubled, so a name like O'Neil becomes 'O''Neil' inside the SQL
            ' literal. The abbreviation on the next line gets the same treatment.
            .AppendLine("   ,'" + Replace(NombreCondicionGanancias, "'", "''") + "'")
            .AppendLine("   ,'" + Replace(NombreCondicionGananciasAbrev, "'", "''") + "'")
            ' Boolean.ToString gives "True" or "False", so the flag is stored as the quoted text
            ' 'True' or 'False'.
            .AppendLine("   ,'" + Activo.ToString + "'")
            .AppendLine(")")
        End With
        Execute(Query.ToString)
        ' Sincroniza_I runs only after Execute returns, so a statement that throws is never handed
        ' on. It receives the exact SQL text together with the table name.
        Sincroniza_I(Query.ToString, "CondicionesGanancias")
    End Sub

    ''' <summary>
    ''' Rewrites the name, abbreviation and flag of the row matched by the id. The id itself cannot
    ''' be changed through this method.
    ''' </summary>
    Public Sub CondicionesGanancias_U(IdCondicionGanancias As Int16, NombreCondicionGanancias As String,
                        NombreCondicionGananciasAbrev As String,
                        Activo As Boolean)
        Dim Query As New StringBuilder("")

        Query.Length = 0
        With Query
            .AppendLine("UPDATE CondicionesGanancias SET ")
            .AppendLine("   NombreCondicionGanancias = '" + Replace(NombreCondicionGanancias, "'", "''") + "'")
            .AppendLine("   ,NombreCondicionGananciasAbrev = '" + Replace(NombreCondicionGananciasAbrev, "'", "''") + "'")
            .AppendLine("   ,Activo = '" + Activo.ToString + "'")
            .AppendLine(" WHERE IdCondicionGanancias = " + IdCondicionGanancias.ToString)
        End With
        Execute(Query.ToString)
        Sincroniza_I(Query.ToString, "CondicionesGanancias")
    End Sub

    ''' <summary>
    ''' Deletes the row whose key matches and then passes the same DELETE text to Sincroniza_I.
    ''' </summary>
    Public Sub CondicionesGanancias_D(IdCondicionGanancias As Int16)
        Dim Query As New StringBuilder("")

        Query.Length = 0
        With Query
            .AppendLine("DELETE FROM CondicionesGanancias")
            .AppendLine(" WHERE IdCondicionGanancias = " + IdCondicionGanancias.ToString)
        End With
        Execute(Query.ToString)
        Sincroniza_I(Query.ToString, "CondicionesGanancias")
    End Sub
#End Region

#Region "GET"
    ''' <summary>
    ''' Returns every row, active or inactive, ordered by name.
    ''' </summary>
    Public Function CondicionesGanancias_GA() As DataTable
        Dim Query As New StringBuilder("")

        Me.SelectFiltrado(Query)
        Query.AppendLine(" ORDER BY NombreCondicionGanancias")
        Return GetDataTable(Query.ToString)
    End Function

    ''' <summary>
    ''' Filters on Activo equal to the argument, so passing False returns only the inactive rows,
    ''' not all of them.
    ''' </summary>
    Public Function CondicionesGanancias_GA(SoloActivos As Boolean) As DataTable
        Dim Query As New StringBuilder("")

        Me.SelectFiltrado(Query)
        With Query
            .AppendLine("  WHERE Activo = '" + SoloActivos.ToString + "'")
            .AppendLine(" ORDER BY NombreCondicionGanancias")
        End With
        Return GetDataTable(Query.ToString)
    End Function

    Public Function Get1(IdCondicionGanancias As Int16) As DataTable
        Dim Query As New StringBuilder("")

        Me.SelectFiltrado(Query)
        ' The WHERE clause uses the CG alias declared in SelectFiltrado, so the alias must stay
        ' the same in both places.
        Query.AppendLine("  WHERE CG.IdCondicionGanancias = " + IdCondicionGanancias.ToString)
        Return GetDataTable(Query.ToString)
    End Function

    ''' <summary>
    ''' The builder is reset to length 0 before the SELECT is written, so any earlier text is lost.
    ''' Callers therefore append their WHERE and ORDER BY clauses only after calling this.
    ''' </summary>
    Private Sub SelectFiltrado(ByRef stb As StringBuilder)
        With stb
            .Length = 0
            .AppendLine("SELECT CG.IdCondicionGanancias")
            .AppendLine("      ,CG.NombreCondicionGanancias")
            .AppendLine("      ,CG.NombreCondicionGananciasAbrev")
            .AppendLine("      ,CG.Activo")
            .AppendLine("  FROM CondicionesGanancias CG")
        End With
    End Sub
#End Region

End Class
