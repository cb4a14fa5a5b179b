' Works on the Profesiones table through the Execute and GetDataTable helpers of the Comunes base
' class, building the SQL text in a StringBuilder. Values are written into the text directly:
' integers as formatted, and strings with single quotes doubled and Nothing turned into an empty
' string. Every query starts from SelectTexto and appends its own clauses against the TA alias.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones

Public Class Profesiones
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The caller supplies the id instead of the database generating it. Profesiones_GetIdMaximo
    ''' returns the current maximum, which a caller can build on.
    ''' </summary>
    Public Sub Profesiones_I(idProfesion As Int32, nombreProfesion As string)
        Dim sql As New StringBuilder
        With sql
            .AppendLine("INSERT INTO Profesiones")
            .AppendLine("   (IdProfesion")
            .AppendLine("   ,NombreProfesion")
            .AppendLine(" ) VALUES ( ")
            .AppendFormatLine("     {0} ", idProfesion)
            .AppendFormatLine("   ,'{0}'", If(nombreProfesion, String.Empty).Replace("'", "''"))
            .AppendLine(")")
        End With
        Me.Execute(sql)
    End Sub

    Public Sub Profesiones_U(idProfesion As Int32, ByVal nombreProfesion as String)
        Dim sql As New StringBuilder
        With sql
            .AppendLine("UPDATE Profesiones")
            .AppendFormatLine("   SET NombreProfesion = '{0}'", If(nombreProfesion, String.Empty).Replace("'", "''"))
            .AppendFormatLine(" WHERE IdProfesion = {0}", idProfesion)
        End With
        Me.Execute(sql)
    End Sub

    Public Sub Profesiones_D(idProfesion As Int32)
        Dim sql As New StringBuilder
        With sql
            .AppendLine("DELETE FROM Profesiones")
            .AppendFormatLine(" WHERE IdProfesion = {0}", idProfesion)
        End With
        Me.Execute(sql)
    End Sub

    ''' <summary>
    ''' Writes only the SELECT and FROM with alias TA and no trailing clause, so each caller can
    ''' append its own WHERE or ORDER BY.
    ''' </summary>
    Private Sub SelectTexto(stb As System.Text.StringBuilder)
        With stb
            .AppendLine("SELECT TA.*")
            .AppendLine("  FROM Profesiones TA")
        End With
    End Sub

    Public Function Profesiones_GA() As DataTable
        Dim sql As New StringBuilder
        SelectTexto(sql)
        With sql
            .AppendLine("  ORDER BY TA.NombreProfesion")
        End With
        Return MyBase.GetDataTable(sql)
    End Function

    Public Function Profesiones_G1(idProfesion As Int32) As DataTable
        Dim sql As New StringBuilder
        SelectTexto(sql)
        With sql
            .AppendFormatLine(" WHERE TA.IdProfesion = {0}", idProfesion)
        End With
        Return MyBase.GetDataTable(sql)
    End Function

    Public Function GetPorNombre(nombreProfesion As String) As DataTable
        Dim sql As New StringBuilder
        SelectTexto(sql)
        With sql
            ' Matches names that contain the text anywhere. An empty or Nothing argument produces
            ' '%%', which matches every non-null name. A % or _ in the argument still acts as a
            ' LIKE wildcard.
            .AppendFormatLine(" WHERE TA.NombreProfesion LIKE '%{0}%'", If(nombreProfesion, String.Empty).Replace("'", "''"))
            .AppendLine(" ORDER BY TA.NombreProfesion")
        End With
        Return MyBase.GetDataTable(sql)
    End Function

    Public Overloads Function Buscar(columna As String, valor As String) As DataTable
        ' Hands the base Buscar the SELECT text and the TA. prefix, which matches the alias that
        ' SelectTexto declares.
        Return Buscar(columna, valor, Sub(stb As System.Text.StringBuilder)
                                          SelectTexto(stb)
                                      End Sub, "TA.")
    End Function

    Public Function Profesiones_GetIdMaximo() As Int32
        Return MyBase.GetCodigoMaximo("IdProfesion", "Profesiones").ToInteger
    End Function

End Class
