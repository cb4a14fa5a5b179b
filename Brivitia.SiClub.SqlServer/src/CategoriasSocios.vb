' Builds and runs SQL for the CategoriasSocios table, where IdCategoriaMayorEdad points to another
' row of the same table. Reads share SelectTexto, which left-joins the table to itself as CE to
' fetch the linked category's name. Categories with no link still appear, with a null name.
' Decimal amounts are formatted with InvariantCulture, so the separator is a dot whatever the
' thread culture. On insert and update, a linked id of zero or less is written as NULL.
Imports System.Text
Imports System.Globalization
Imports Brivitia.Datos
Public Class CategoriasSocios
    Inherits Brivitia.SqlServer.Comunes

    Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value stays inside its literal, so a'b becomes a''b. Nothing
    ''' concatenates as an empty string.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Brackets the name and doubles any closing bracket inside it. Nothing becomes [].
    ''' </summary>
    Private Shared Function DelimitarColumna(ByVal nombre As String) As String
        If nombre Is Nothing Then nombre = ""
        Return "[" & nombre.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Only the six parameters come from the caller. The four IdCuentaContable columns get the
    ''' literal 'x', the four IdCategoriaExtra columns get NULL and both Acumulado columns start at
    ''' 0. ImporteCuota 1234.5 is written as 1234.5 even under a culture that uses a comma.
    ''' </summary>
    Public Sub CategoriasSocios_I(ByVal idCategoriaSocio As Int32, ByVal nombreCategoriaSocio As String, ByVal ImporteCuota As Decimal, ByVal DetalleExtra As String, ByVal IdCategoriaMayorEdad As Int32, ByVal puedeJugarGolf As Boolean)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("INSERT INTO CategoriasSocios (")
            .AppendLine(" IdCategoriaSocio, ")
            .AppendLine(" NombreCategoriaSocio, ")
            .AppendLine(" ImporteCuota, ")
            .AppendLine(" DetalleExtra, ")
            .AppendLine(" IdCuentaContableCobC, ")
            .AppendLine(" IdCuentaContableCobD, ")
            .AppendLine(" IdCuentaContableEmiC, ")
            .AppendLine(" IdCuentaContableEmiD, ")
            .AppendLine(" IdCategoriaMayorEdad, ")
            .AppendLine(" IdCategoriaExtra1, ")
            .AppendLine(" IdCategoriaExtra2, ")
            .AppendLine(" IdCategoriaExtra3, ")
            .AppendLine(" IdCategoriaExtra4, ")
            .AppendLine(" AcumuladoCred, ")
            .AppendLine(" AcumuladoDeb, ")
            .AppendLine(" PuedeJugarGolf ")
            .AppendLine(" ) VALUES (")
            .AppendLine(idCategoriaSocio & ", ")
            .AppendLine("'" & EscaparTexto(nombreCategoriaSocio) & "', ")
            .AppendLine(ImporteCuota.ToString(CultureInfo.InvariantCulture) & ", ")
            .AppendLine("'" & EscaparTexto(DetalleExtra) & "', ")
            .AppendLine("'x', ")
            .AppendLine("'x', ")
            .AppendLine("'x', ")
            .AppendLine("'x', ")
            ' A positive id such as 3 is written as 3. A value of 0 or a negative one becomes
            ' NULL, meaning no linked category.
            If IdCategoriaMayorEdad > 0 Then
                .AppendLine(IdCategoriaMayorEdad.ToString & ", ")
            Else
                .AppendLine("NULL, ")
            End If
            .AppendLine("NULL, ")
            .AppendLine("NULL, ")
            .AppendLine("NULL, ")
            .AppendLine("NULL, ")
            .AppendLine("0, ")
            .AppendLine("0, ")
            ' AppendFormat adds no line break, so the closing parenthesis from the next AppendLine
            ' ends up on the same line.
            .AppendFormat("{0} ", GetStringFromBoolean(puedeJugarGolf))
            .AppendLine(")")
        End With
        Execute(stb.ToString())
    End Sub

    ''' <summary>
    ''' Leaves the account, extra-category and accumulated columns untouched and rewrites only the
    ''' editable fields. It uses the same rule as the insert for turning zero into NULL.
    ''' </summary>
    Public Sub CategoriasSocios_U(ByVal idCategoriaSocio As Int32, ByVal nombreCategoriaSocio As String, ByVal ImporteCuota As Decimal, ByVal DetalleExtra As String, ByVal IdCategoriaMayorEdad As Int32, ByVal puedeJugarGolf As Boolean)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("UPDATE CategoriasSocios SET ")
            .AppendLine("   NombreCategoriaSocio = '" & EscaparTexto(nombreCategoriaSocio) & "'")
            .AppendLine("  ,ImporteCuota = " & ImporteCuota.ToString(CultureInfo.InvariantCulture))
            .AppendLine("  ,DetalleExtra = '" & EscaparTexto(DetalleExtra) & "'")
            If IdCategoriaMayorEdad > 0 Then
                .AppendLine("  ,IdCategoriaMayorEdad = " & IdCategoriaMayorEdad.ToString)
            Else
                .AppendLine("  ,IdCategoriaMayorEdad = NULL")
            End If
            ' No line break is added here. The WHERE clause that follows begins with a space, so
            ' the two run together correctly on one line.
            .AppendFormat("  ,PuedeJugarGolf = {0}", GetStringFromBoolean(puedeJugarGolf))
            .AppendLine(" WHERE idCategoriaSocio = " & idCategoriaSocio.ToString)
        End With
        Execute(stb.ToString())
    End Sub

    ''' <summary>
    ''' A fresh builder needs no Length reset. The id is turned into text by the &amp; operator's
    ''' implicit conversion.
    ''' </summary>
    Public Sub CategoriasSocios_D(ByVal idCategoriaSocio As Int32)
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("DELETE FROM CategoriasSocios ")
            .AppendLine(" WHERE idCategoriaSocio = " & idCategoriaSocio)
        End With
        Execute(stb.ToString())
    End Sub

    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT C.IdCategoriaSocio")
            .AppendLine("      ,C.NombreCategoriaSocio")
            .AppendLine("      ,C.ImporteCuota")
            .AppendLine("      ,C.DetalleExtra")
            .AppendLine("      ,C.IdCategoriaMayorEdad")
            .AppendLine("      ,CE.NombreCategoriaSocio AS NombreCategoriaMayorEdad")
            .AppendLine("      ,C.PuedeJugarGolf")
            .AppendLine(" FROM CategoriasSocios C")
            .AppendLine(" LEFT OUTER JOIN CategoriasSocios CE ON C.IdCategoriaMayorEdad = CE.IdCategoriaSocio")
        End With
    End Sub

    Public Function CategoriasSocios_GA() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .Append("  ORDER BY C.NombreCategoriaSocio")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    Public Function CategoriasSocios_G1(ByVal IdCategoriaSocio As Int32) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE C.IdCategoriaSocio = " & IdCategoriaSocio.ToString)
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' NombreCategoriaMayorEdad is only a SELECT alias and cannot be used in WHERE, so it is mapped
    ''' to the joined CE column. Any other name is bracketed under C. For example, columna
    ''' DetalleExtra with valor x gives WHERE C.[DetalleExtra] LIKE '%x%'.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        If columna = "NombreCategoriaMayorEdad" Then
            columna = "CE.NombreCategoriaSocio"
        Else
            columna = "C." & DelimitarColumna(columna)
        End If
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("  WHERE " & columna & " LIKE '%" & EscaparTexto(valor) & "%'")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Returns one row with column maximo, which holds DBNull when the table is empty.
    ''' </summary>
    Public Function CategoriasSocios_GetCodigoMaximo() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT MAX(IdCategoriaSocio) AS maximo ")
            .AppendLine(" FROM CategoriasSocios")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Skips SelectTexto and returns only the id and name. Rows are limited to those whose
    ''' PuedeJugarGolf column equals 1.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreCategoria As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("SELECT C.IdCategoriaSocio")
            .AppendLine("      ,C.NombreCategoriaSocio")
            .AppendLine(" FROM CategoriasSocios C")
            .AppendFormat(" WHERE C.NombreCategoriaSocio LIKE '%{0}%'", EscaparTexto(nombreCategoria))
            .AppendFormat(" AND C.PuedeJugarGolf = 1 ")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' The parameter is a golf tariff id, not a category id. This join is appended after the
    ''' self-join from SelectTexto and before the WHERE. Because the WHERE tests a CSTG column,
    ''' categories with no matching tariff row are dropped, so the outer join acts like an inner
    ''' one.
    ''' </summary>
    Public Function GetPorCategoriaSocio(ByVal idTarifa As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" LEFT OUTER JOIN CategoriasSociosTarifasGolf CSTG ON C.IdCategoriaSocio = CSTG.IdCategoriaSocio ")
            .AppendFormat(" WHERE CSTG.IdTarifaGolf = {0}", idTarifa)
        End With
        Return GetDataTable(stb.ToString())
    End Function

End Class
