' Stores and reads access types in the TiposAccesos table, each with an id, a name and seven
' Boolean flags. Insert and update write the flags through the inherited GetStringFromBoolean, in
' the same order as their column lists. Reads go through SelectTexto, which resets the builder and
' selects the id, the name and all seven flags under alias TA. Text values go in as quoted
' literals after Escapar doubles their quotes, and the finished text is passed to the inherited
' Execute or GetDataTable.
Imports System.Text
Imports Brivitia.Datos
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Common

Public Class TiposAccesos
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string, so a missing id or name is written as '' and not as NULL.
    ''' </summary>
    Private Shared Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' A closing bracket in the name is doubled so the whole name stays one bracketed identifier;
    ''' prefix TA with EsEmpleado gives TA.[EsEmpleado].
    ''' </summary>
    Private Shared Function NombreColumna(ByVal prefijo As String, ByVal nombre As String) As String
        If nombre Is Nothing Then nombre = ""
        Return prefijo & ".[" & nombre.Replace("]", "]]") & "]"
    End Function

#Region "Altas, Bajas y Cambios (ABC)"

    ''' <summary>
    ''' The nine arguments map one to one, in order, onto the nine columns listed below. A new flag
    ''' must be added to the column list, the VALUES list, TiposAccesos_U and SelectTexto together.
    ''' </summary>
    Public Sub TiposAccesos_I(ByVal idTipoAcceso As String, ByVal nombreTipoAcceso As String, ByVal necesitaAutorizacion As Boolean, ByVal necesitaEntrevista As Boolean, ByVal solicitaDatosCarga As Boolean, ByVal indicaProveedor As Boolean, ByVal esEmpleado As Boolean, ByVal ImprimePaseVisita As Boolean, ByVal ControlaVtoInduccSeg As Boolean)

        Dim stb As New StringBuilder("")

        With stb
            .Length = 0

            .AppendLine("INSERT INTO TiposAccesos")
            .AppendLine("   (IdTipoAcceso")
            .AppendLine("   ,NombreTipoAcceso")

            .AppendLine("   ,NecesitaAutorizacion")
            .AppendLine("   ,NecesitaEntrevista")
            .AppendLine("   ,SolicitaDatosCarga")
            .AppendLine("   ,IndicaProveedor")
            .AppendLine("   ,EsEmpleado")
            .AppendLine("   ,ImprimePaseVisita")
            .AppendLine("   ,ControlaVtoInduccSeg")

            ' AppendFormat adds no line break, so the values follow one another on a single line
            ' after VALUES. They are kept apart only by their leading commas.
            .AppendLine(" ) VALUES ( ")
            .AppendFormat("   '{0}'", Escapar(idTipoAcceso))
            .AppendFormat("  ,'{0}'", Escapar(nombreTipoAcceso))

            .AppendFormat("  ,{0}", Me.GetStringFromBoolean(necesitaAutorizacion))
            .AppendFormat("  ,{0}", Me.GetStringFromBoolean(necesitaEntrevista))
            .AppendFormat("  ,{0}", Me.GetStringFromBoolean(solicitaDatosCarga))
            .AppendFormat("  ,{0}", Me.GetStringFromBoolean(indicaProveedor))
            .AppendFormat("  ,{0}", Me.GetStringFromBoolean(esEmpleado))
            .AppendFormat("  ,{0}", Me.GetStringFromBoolean(ImprimePaseVisita))
            .AppendFormat("  ,{0}", Me.GetStringFromBoolean(ControlaVtoInduccSeg))

            .AppendLine(")")
        End With

        Me.Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Updates the name and all seven flags of the row whose IdTipoAcceso matches; the id itself is
    ''' never changed here.
    ''' </summary>
    Public Sub TiposAccesos_U(ByVal idTipoAcceso As String, ByVal nombreTipoAcceso As String, ByVal necesitaAutorizacion As Boolean, ByVal necesitaEntrevista As Boolean, ByVal solicitaDatosCarga As Boolean, ByVal indicaProveedor As Boolean, ByVal esEmpleado As Boolean, ByVal ImprimePaseVisita As Boolean, ByVal ControlaVtoInduccSeg As Boolean)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0

            .AppendLine("UPDATE TiposAccesos SET ")
            ' Each SET item after the first begins with spaces and a comma, and the WHERE begins
            ' with a space. This separation is needed because AppendFormat writes no line breaks
            ' between them.
            .AppendFormat("   NombreTipoAcceso = '{0}'", Escapar(nombreTipoAcceso))
            .AppendFormat("   ,NecesitaAutorizacion = '{0}'", Me.GetStringFromBoolean(necesitaAutorizacion))
            .AppendFormat("   ,NecesitaEntrevista = '{0}'", Me.GetStringFromBoolean(necesitaEntrevista))
            .AppendFormat("   ,SolicitaDatosCarga = '{0}'", Me.GetStringFromBoolean(solicitaDatosCarga))
            .AppendFormat("   ,IndicaProveedor = '{0}'", Me.GetStringFromBoolean(indicaProveedor))
            .AppendFormat("   ,EsEmpleado = '{0}'", Me.GetStringFromBoolean(esEmpleado))
            .AppendFormat("   ,ImprimePaseVisita = '{0}'", Me.GetStringFromBoolean(ImprimePaseVisita))
            .AppendFormat("   ,ControlaVtoInduccSeg = '{0}'", Me.GetStringFromBoolean(ControlaVtoInduccSeg))
            .AppendFormat(" WHERE IdTipoAcceso = '{0}'", Escapar(idTipoAcceso))
        End With
        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Removes the access type whose IdTipoAcceso equals the given text; a Nothing id is compared
    ''' with ''.
    ''' </summary>
    Public Sub TiposAccesos_D(ByVal idTipoAcceso As String)
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("DELETE FROM TiposAccesos")
            .AppendLine(" WHERE IdTipoAcceso = '" & Escapar(idTipoAcceso) & "'")
        End With
        Me.Execute(sql.ToString)

    End Sub
#End Region

#Region "Obtención de datos"
    ''' <summary>
    ''' Clears the builder first, so callers must call it before appending any WHERE or ORDER BY.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT TA.IdTipoAcceso")
            .AppendLine("      ,TA.NombreTipoAcceso")
            .AppendLine("      ,TA.NecesitaAutorizacion")
            .AppendLine("      ,TA.NecesitaEntrevista")
            .AppendLine("      ,TA.SolicitaDatosCarga")
            .AppendLine("     ,TA.IndicaProveedor")
            .AppendLine("     ,TA.EsEmpleado")
            .AppendLine("     ,TA.ImprimePaseVisita")
            .AppendLine("     ,TA.ControlaVtoInduccSeg")
            .AppendLine(" FROM TiposAccesos TA")
        End With
    End Sub
    ''' <summary>
    ''' Every access type, ordered by name.
    ''' </summary>
    Public Function TiposAccesos_GA() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .Append("  ORDER BY TA.NombreTipoAcceso")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' An unknown id gives a table with the selected columns and no rows.
    ''' </summary>
    Public Function TiposAccesos_G1(ByVal idTipoAcceso As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE TA.IdTipoAcceso = '" & Escapar(idTipoAcceso) & "'")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Substring match on the name, ordered by name: acc finds any name containing acc.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreTipoAcceso As String) As DataTable
        Dim stb As New StringBuilder
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE TA.NombreTipoAcceso LIKE '%" & Escapar(nombreTipoAcceso) & "%'")
            .AppendLine(" ORDER BY TA.NombreTipoAcceso")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Any column of TiposAccesos can be searched. Its name is bracketed under alias TA and the
    ''' value is matched as '%valor%', so an empty valor matches every non-null value.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        columna = NombreColumna("TA", columna)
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
#End Region

End Class
