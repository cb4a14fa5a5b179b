Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

Public Class CondicionesIngresosBrutos
    Inherits Comunes

#Region "Constructores"
    ''' <summary>
    ''' The base class, built from the data access object, provides the Execute, GetDataTable and
    ''' Sincroniza_I calls used throughout this class.
    ''' </summary>
    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "ABMC"
    ''' <summary>
    ''' The key comes from the caller and is written directly into the column list. Int16 restricts
    ''' it to the range -32768 to 32767.
    ''' </summary>
    Public Sub CondicionesIngresosBrutos_I(IdCondicionIngresosBrutos As Int16, NombreCondicionIngresosBrutos As String,
                        NombreCondicionIngresosBrutosAbrev As String,
                        Activo As Boolean)
        Dim Query As New StringBuilder("")

        Query.Length = 0
        With Query
            .AppendLine("INSERT INTO CondicionesIngresosBrutos")
            .AppendLine("   (IdCondicionIngresosBrutos")
            .AppendLine("   ,NombreCondicionIngresosBrutos")
            .AppendLine("   ,NombreCondicionIngresosBrutosAbrev")
            .AppendLine("   ,Activo")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " + IdCondicionIngresosBrutos.ToString)
            ' Every apostrophe is doubled, so "D'Angelo" is emitted as 'D''Angelo' and stays
            ' inside the quoted literal. The abbreviation is handled the same way.
            .AppendLine("   ,'" + Replace(NombreCondicionIngresosBrutos, "'", "''") + "'")
            .AppendLine("   ,'" + Replace(NombreCondicionIngresosBrutosAbrev, "'", "''") + "'")
            ' The flag is written as the quoted text 'True' or 'False' produced by
            ' Boolean.ToString.
            .AppendLine("   ,'" + Activo.ToString + "'")
            .AppendLine(")")
        End With
        Execute(Query.ToString)
        ' This line is reached only if Execute did not throw. The statement just executed is
        ' forwarded unchanged, tagged with its table name.
        Sincroniza_I(Query.ToString, "CondicionesIngresosBrutos")
    End Sub

    ''' <summary>
    ''' Only the name, abbreviation and Activo columns are set. The key acts purely as the row
    ''' selector.
    ''' </summary>
    Public Sub CondicionesIngresosBrutos_U(IdCondicionIngresosBrutos As Int16, NombreCondicionIngresosBrutos As String,
                        NombreCondicionIngresosBrutosAbrev As String,
                        Activo As Boolean)
        Dim Query As New StringBuilder("")

        Query.Length = 0
        With Query
            .AppendLine("UPDATE CondicionesIngresosBrutos SET ")
            .AppendLine("   NombreCondicionIngresosBrutos = '" + Replace(NombreCondicionIngresosBrutos, "'", "''") + "'")
            .AppendLine("   ,NombreCondicionIngresosBrutosAbrev = '" + Replace(NombreCondicionIngresosBrutosAbrev, "'", "''") + "'")
            .AppendLine("   ,Activo = '" + Activo.ToString + "'")
            .AppendLine(" WHERE IdCondicionIngresosBrutos = " + IdCondicionIngresosBrutos.ToString)
        End With
        Execute(Query.ToString)
        Sincroniza_I(Query.ToString, "CondicionesIngresosBrutos")
    End Sub

    ''' <summary>
    ''' Removes the row with the given key, then forwards the DELETE statement to Sincroniza_I like
    ''' the insert and update do.
    ''' </summary>
    Public Sub CondicionesIngresosBrutos_D(IdCondicionIngresosBrutos As Int16)
        Dim Query As New StringBuilder("")

        Query.Length = 0
        With Query
            .AppendLine("DELETE FROM CondicionesIngresosBrutos")
            .AppendLine(" WHERE IdCondicionIngresosBrutos = " + IdCondicionIngresosBrutos.ToString)
        End With
        Execute(Query.ToString)
        Sincroniza_I(Query.ToString, "CondicionesIngresosBrutos")
    End Sub
#End Region

#Region "GET"
    ''' <summary>
    ''' Applies no filter, so both active and inactive rows come back, sorted by name.
    ''' </summary>
    Public Function CondicionesIngresosBrutos_GA() As DataTable
        Dim Query As New StringBuilder("")

        Me.SelectFiltrado(Query)
        Query.AppendLine(" ORDER BY NombreCondicionIngresosBrutos")
        Return GetDataTable(Query.ToString)
    End Function

    ''' <summary>
    ''' Compares Activo with the argument's text, so False yields the inactive rows only. There is
    ''' no "all rows" outcome from this overload.
    ''' </summary>
    Public Function CondicionesIngresosBrutos_GA(SoloActivos As Boolean) As DataTable
        Dim Query As New StringBuilder("")

        Me.SelectFiltrado(Query)
        With Query
            .AppendLine("  WHERE Activo = '" + SoloActivos.ToString + "'")
            .AppendLine(" ORDER BY NombreCondicionIngresosBrutos")
        End With
        Return GetDataTable(Query.ToString)
    End Function

    Public Function Get1(IdCondicionIngresosBrutos As Int16) As DataTable
        Dim Query As New StringBuilder("")

        Me.SelectFiltrado(Query)
        ' Depends on the CIB alias introduced in SelectFiltrado. Renaming it there would break
        ' this filter.
        Query.AppendLine("  WHERE CIB.IdCondicionIngresosBrutos = " + IdCondicionIngresosBrutos.ToString)
        Return GetDataTable(Query.ToString)
    End Function

    ''' <summary>
    ''' Setting Length to 0 empties the builder first, so it always starts with a fresh SELECT.
    ''' Anything appended afterwards becomes the WHERE and ORDER BY part.
    ''' </summary>
    Private Sub SelectFiltrado(ByRef stb As StringBuilder)
        With stb
            .Length = 0
            .AppendLine("SELECT CIB.IdCondicionIngresosBrutos")
            .AppendLine("      ,CIB.NombreCondicionIngresosBrutos")
            .AppendLine("      ,CIB.NombreCondicionIngresosBrutosAbrev")
            .AppendLine("      ,CIB.Activo")
            .AppendLine("  FROM CondicionesIngresosBrutos CIB")
        End With
    End Sub
#End Region

End Class
