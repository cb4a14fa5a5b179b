' Reads and writes rows of the ActividadesSocios table, where each row links an activity to a
' primary and a secondary account. Each method builds SQL text in a StringBuilder and hands it to
' the inherited Execute or GetDataTable. Text values go through EscaparTexto before being placed
' inside quotes, and ids are written into the statement directly. Each insert, update and delete
' passes the statement it just ran, with the table name, to Sincroniza_I. The readers share
' SelectTexto, so GetAll, GetUno and Buscar return the same columns, including both account names.
Imports Brivitia.Datos
Imports System.Text
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones

Public Class ActividadesSocios
    Inherits Brivitia.SqlServer.Comunes


    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a SQL literal, for example it's
    ''' becomes it''s. Nothing is passed on unchanged.
    ''' </summary>
    Private Function EscaparTexto(valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

#Region " Insert "

    ''' <summary>
    ''' The values must stay in the same order as the column list. The two account ids go through
    ''' GetStringFromNumber, while idActividad is written as plain text.
    ''' </summary>
    Public Sub ActividadesSocios_I(idActividad As Integer, nombreActividad As String, idCuenta As Long, idCuentaSecundaria As Long)

        Dim sql As New StringBuilder

        With sql
            .AppendLine("INSERT INTO ActividadesSocios (")
            .AppendLine("       IdActividad")
            .AppendLine("     , NombreActividad")
            .AppendLine("     , IdCuenta")
            .AppendLine("     , IdCuentaSecundaria")
            .AppendLine("  ) VALUES (")
            .AppendFormatLine("       {0} ", idActividad.ToString())
            .AppendFormatLine("     ,'{0}'", EscaparTexto(nombreActividad))
            .AppendFormatLine("     , {0} ", GetStringFromNumber(idCuenta))
            .AppendFormatLine("     , {0} ", GetStringFromNumber(idCuentaSecundaria))
            .AppendLine(")")

        End With
        ' Sincroniza_I is reached only after Execute returns, and it receives the exact statement
        ' text that ran.
        Me.Execute(sql)

        Me.Sincroniza_I(sql.ToString, "ActividadesSocios")
    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' Rewrites the name and both accounts of the row whose IdActividad matches. The id is only the
    ''' key and is never changed, and an unknown id updates zero rows.
    ''' </summary>
    Public Sub ActividadesSocios_U(idActividad As Integer, nombreActividad As String, idCuenta As Long, idCuentaSecundaria As Long)

        Dim sql As New StringBuilder

        With sql
            .AppendLine("UPDATE ActividadesSocios")
            .AppendFormatLine("   SET NombreActividad = '{0}'", EscaparTexto(nombreActividad))
            .AppendFormatLine("     , IdCuenta = {0}", GetStringFromNumber(idCuenta))
            .AppendFormatLine("     , IdCuentaSecundaria = {0}", GetStringFromNumber(idCuentaSecundaria))
            .AppendFormatLine(" WHERE IdActividad = {0}", idActividad)

        End With
        Me.Execute(sql)

        Me.Sincroniza_I(sql.ToString, "ActividadesSocios")
    End Sub

#End Region

#Region " Delete "

    ''' <summary>
    ''' The parameter named idCategoria is compared with the idActividad column, so callers pass the
    ''' activity id here.
    ''' </summary>
    Public Sub ActividadesSocios_D(idCategoria As Integer)

        Dim sql As New StringBuilder

        With sql
            .AppendLine("DELETE FROM ActividadesSocios ")
            .AppendFormatLine(" WHERE idActividad = {0}", idCategoria)
        End With

        Me.Execute(sql)
        Me.Sincroniza_I(sql.ToString, "ActividadesSocios")
    End Sub

#End Region

#Region " Select "

    ''' <summary>
    ''' Writes the shared SELECT head that callers extend with WHERE or ORDER BY.
    ''' ContabilidadCuentas is joined twice, as CC and CC2, so each account id gets its own name.
    ''' The LEFT OUTER JOINs keep activities without a matching account, with NULL in that name.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)
        With stb
            .AppendLine("SELECT AC.*")
            .AppendLine("      ,CC.NombreCuenta")
            .AppendLine("      ,CC2.NombreCuenta AS NombreCuentaSecundaria")
            .AppendLine("  FROM ActividadesSocios AC")
            .AppendLine("  LEFT OUTER JOIN ContabilidadCuentas CC ON CC.IdCuenta = AC.IdCuenta")
            .AppendLine("  LEFT OUTER JOIN ContabilidadCuentas CC2 ON CC2.IdCuenta = AC.IdCuentaSecundaria")
        End With
    End Sub

#Region " GetAll "

    Public Function ActividadesSocios_GA() As DataTable
        Dim sql As New StringBuilder
        SelectTexto(sql)
        With sql
            .AppendLine(" ORDER BY AC.NombreActividad")
        End With

        Return Me.GetDataTable(sql)
    End Function

#End Region

#Region "GetUno"

    ''' <summary>
    ''' Uses the same joins as GetAll. An unknown id yields an empty table.
    ''' </summary>
    Public Function ActividadesSocios_G1(IdActividad As Integer) As DataTable

        Dim sql As New StringBuilder

        SelectTexto(sql)

        With sql
            .AppendFormatLine(" WHERE AC.IdActividad = {0}", IdActividad)
        End With
        Return Me.GetDataTable(sql)
    End Function


#End Region

#Region "GetPorNombreExacto"

    ''' <summary>
    ''' Compares names with = rather than LIKE and skips the account joins, returning only the id
    ''' and the name.
    ''' </summary>
    Public Function ActividadesSocios_GetPorNombreExacto(nombre As String) As DataTable

        Dim sql As New StringBuilder

        With sql
            .AppendLine("SELECT IdActividad,")
            .AppendLine("       NombreActividad")
            .AppendLine("  FROM ActividadesSocios")
            .AppendFormatLine(" WHERE NombreActividad = '{0}'", EscaparTexto(nombre))
        End With

        Return Me.GetDataTable(sql)
    End Function

#End Region

    ''' <summary>
    ''' Gives the base Buscar the shared SELECT, the AC. prefix, and a map from joined column names
    ''' to their source expressions. With that map, a search on NombreCuenta filters on
    ''' CC.NombreCuenta.
    ''' </summary>
    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Return Buscar(columna, valor, AddressOf SelectTexto, "AC.",
                      New Dictionary(Of String, String) From {
                          {"NombreCuenta", "CC.NombreCuenta"},
                          {"NombreCuentaSecundaria", "CC2.NombreCuenta"}
                      })
    End Function

#Region " Maximos "

    Public Function ActividadesSocios_GetIdMaximo() As Integer
        Return GetCodigoMaximo("IdActividad", "ActividadesSocios").ToInteger()
    End Function

#End Region


#End Region

End Class
