' Wraps data access for the TiposTorneos table by building SQL text and handing it to the Comunes
' base members. Insert, update and delete each build one statement, run it with Execute and then
' pass the same text and the table name to Sincroniza_I. Reads share SelectTexto, which writes the
' SELECT and FROM clauses so callers can append a WHERE clause. Buscar checks the requested column
' against a fixed list before searching, and GetIdMaximo reads the highest stored id.
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Fisica
Imports Brivitia.Entidades.User
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SqlServer

Public Class TiposTorneos
    Inherits Comunes

#Region "Tablas"

#Region "TiposTorneos"

    ''' <summary>
    ''' The DataAccess goes straight to the Comunes constructor; this class keeps no state of its
    ''' own.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Sub TiposTorneos_I(ByVal idTipoTorneo As Integer, ByVal nombreTipoTorneo As String, ByVal handicapAl85 As Boolean)


        Dim stb As New Text.StringBuilder("")

        With stb
            .Append("INSERT INTO TiposTorneos")
            .Append("           (IdTipoTorneo")
            .Append("           ,NombreTipoTorneo")
            .Append("           ,HandicapAl85")
            .Append(" )    VALUES")
            .AppendFormat("           ({0}", idTipoTorneo)
            ' Each single quote is doubled so the name stays inside the SQL string literal: "Copa
            ' D'Oro" is written as 'Copa D''Oro'.
            .AppendFormat("           ,'{0}'", Replace(nombreTipoTorneo, "'", "''"))
            .AppendFormat("           ,{0}", GetStringFromBoolean(handicapAl85))
            .Append(")")
        End With
        Execute(stb.ToString)
        ' Sincroniza_I runs only after Execute returns, and it receives the exact statement text
        ' that was run.
        Sincroniza_I(stb.ToString, "TiposTorneos")

    End Sub

    Public Sub TiposTorneos_U(ByVal idTipoTorneo As Integer, ByVal nombreTipoTorneo As String, ByVal handicapAl85 As Boolean)


        Dim stb As New Text.StringBuilder("")

        With stb
            .Append("UPDATE TiposTorneos")
            .Append("   SET ")
            .AppendFormat("      NombreTipoTorneo = '{0}'", Replace(nombreTipoTorneo, "'", "''"))
            .AppendFormat("      ,HandicapAl85 = {0}", GetStringFromBoolean(handicapAl85))
            .Append(" WHERE ")
            ' The id is used only as the key, so this method cannot change a type's id.
            .AppendFormat(" IdTipoTorneo = {0}", idTipoTorneo)
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TiposTorneos")

    End Sub

    Public Sub TiposTorneos_D(ByVal idTipoTorneo As Integer)

        Dim stb As New Text.StringBuilder("")

        With stb
            .Append("DELETE FROM TiposTorneos")
            .Append(" WHERE ")
            .AppendFormat(" IdTipoTorneo = {0}", idTipoTorneo)
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "TiposTorneos")

    End Sub

    ''' <summary>
    ''' The text ends with the FROM clause and the TT alias, so any WHERE a caller appends must name
    ''' columns as TT.Column.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As Text.StringBuilder)

        With stb
            .Append("SELECT TT.IdTipoTorneo")
            .Append("      ,TT.NombreTipoTorneo")
            .Append("      ,TT.HandicapAl85")
            .Append("  FROM TiposTorneos TT ")
        End With

    End Sub

    Public Function TiposTorneos_GA() As DataTable

        Dim stb As New Text.StringBuilder("")
        SelectTexto(stb)
        Return GetDataTable(stb.ToString)

    End Function

    Public Function TiposTorneos_G1(ByVal idTipoTorneo As Integer) As DataTable

        Dim stb As New Text.StringBuilder("")
        SelectTexto(stb)
        With stb
            .AppendFormat(" WHERE TT.IdTipoTorneo = {0}", idTipoTorneo)
        End With
        Return GetDataTable(stb.ToString)

    End Function

#End Region

#End Region

#Region "Buscar"

    ''' <summary>
    ''' These are the only column names Buscar writes into the SQL text. It uses the matching entry
    ''' from this array, not the caller's string.
    ''' </summary>
    Private Shared ReadOnly ColumnasBuscar As String() = {"IdTipoTorneo", "NombreTipoTorneo", "HandicapAl85"}

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        ' Matching ignores case, so "nombretipotorneo" resolves to "NombreTipoTorneo" and becomes
        ' "TT.NombreTipoTorneo"; an unknown name throws before any SQL is built.
        Dim nombreColumna As String = Array.Find(ColumnasBuscar, Function(c) String.Equals(c, columna, StringComparison.OrdinalIgnoreCase))
        If nombreColumna Is Nothing Then
            Throw New ArgumentException("Columna no válida", "columna")
        End If
        columna = "TT." & nombreColumna

        Dim stb As New Text.StringBuilder("")
        SelectTexto(stb)
        With stb
            .AppendLine("  WHERE ")
            .Append(columna)
            ' The value is wrapped in % on both sides, so it matches anywhere in the column text:
            ' "Medal" finds "Medal Play".
            .Append(" LIKE '%")
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With
        Return GetDataTable(stb.ToString)

    End Function

#End Region

#Region "Incrementales"
    Public Function GetIdMaximo() As Integer

        Dim resultado As Integer
        Dim stb As New Text.StringBuilder("")
        With stb
            .AppendLine("SELECT MAX(IdTipoTorneo) AS maximo ")
            .AppendLine(" FROM TiposTorneos ")
        End With
        Dim dt As DataTable = GetDataTable(stb.ToString)
        ' MAX over an empty table yields NULL, which arrives as DBNull and turns into an empty
        ' string, so the result falls back to 0. With ids 3 and 7 stored, it returns 7.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            resultado = Integer.Parse(dt.Rows(0)("maximo").ToString)
        Else
            resultado = 0
        End If
        Return resultado
    End Function

#End Region


End Class
