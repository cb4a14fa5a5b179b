Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports Brivitia.Datos

''' <summary>
''' Rates for each court (table tarifaCancha): each rate has a time band, the court it applies to,
''' and separate amounts for members and visitors; values are written straight into the SQL text, so
''' the helpers below prepare them first.
''' </summary>
Public Class Tarifas
    Inherits Brivitia.SqlServer.Comunes

    ''' <summary>
    ''' The DataAccess goes to Comunes, whose Execute and GetDataTable run every statement built
    ''' here.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value stays inside its quoted SQL literal, e.g. O'Hara
    ''' becomes O''Hara; Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Brackets a column name and doubles any closing bracket, so a name can't end the identifier
    ''' early: prefix TC and column a]b give TC.[a]]b]; Nothing gives TC.[].
    ''' </summary>
    Private Shared Function CitarColumna(ByVal prefijo As String, ByVal columna As String) As String
        If columna Is Nothing Then columna = String.Empty
        Return prefijo & ".[" & columna.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' The caller supplies idTarifa; Tarifa_GetIdMaximo returns the current highest one.
    ''' </summary>
    Public Sub Tarifa_I(ByVal idTarifa As Int32, ByVal horaDesde As String, ByVal HoraHasta As String, ByVal idCancha As Int32, ByVal monto As Decimal, ByVal MontoVisitante As Decimal)
        Dim stb As New StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("INSERT INTO tarifaCancha")
            .AppendLine("   (idTarifa")
            .AppendLine("   ,horaDesde")
            .AppendLine("   ,horaHasta")
            .AppendLine("   ,idCancha")
            .AppendLine("   ,monto")
            .AppendLine("   ,MontoVisitante")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & idTarifa.ToString)
            .AppendLine("   ,'" & EscaparTexto(horaDesde) & "'")
            .AppendLine("   ,'" & EscaparTexto(HoraHasta) & "'")
            .AppendLine("   ," & idCancha.ToString)
            ' Invariant culture always writes a period as the decimal separator, e.g. 1500.5 stays
            ' 1500.5 rather than 1500,5, whose comma would split the value list.
            .AppendLine("   ," & monto.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine("   ," & MontoVisitante.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine(")")
        End With

        Me.Execute(stb.ToString)

        Return
    End Sub

    ''' <summary>
    ''' Rewrites every column except idTarifa on the row with that id; an unknown id matches no row.
    ''' </summary>
    Public Sub Tarifa_U(ByVal idTarifa As Int32, ByVal horaDesde As String, ByVal HoraHasta As String, ByVal idCancha As Int32, ByVal monto As Decimal, ByVal MontoVisitante As Decimal)
        Dim stb As New StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("UPDATE tarifaCancha SET ")
            .AppendLine("   horaDesde = '" & EscaparTexto(horaDesde) & "'")
            .AppendLine("   ,horaHasta = '" & EscaparTexto(HoraHasta) & "'")
            .AppendLine("   ,idCancha = " & idCancha.ToString)
            .AppendLine("   ,monto = " & monto.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine("  ,MontoVisitante =  " & MontoVisitante.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine(" WHERE idtarifa = " & idTarifa.ToString)
        End With

        Me.Execute(stb.ToString)

        Return
    End Sub

    Public Sub Tarifa_D(ByVal idtarifa As Int32)
        Dim stb As New StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("DELETE FROM tarifaCancha")
            .AppendLine(" WHERE idtarifa = " & idtarifa.ToString)
        End With

        Me.Execute(stb.ToString)

        Return
    End Sub

    ''' <summary>
    ''' Clears the builder and writes the shared select over a comma-joined Canchas and
    ''' tarifaCancha. Every caller must add C.IdCancha = TC.IdCancha to its WHERE, or each rate is
    ''' paired with every court.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0

        With stb
            .AppendLine("SELECT TC.*,c.NombreCancha ")
            .AppendLine(" FROM Canchas C")
            .AppendLine(" ,tarifaCancha TC")
        End With

        Return
    End Sub

    ''' <summary>
    ''' Matches rows whose column contains valor; NombreCancha lives in Canchas, so it takes prefix
    ''' C, and any other name is taken as a tarifaCancha column.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Dim prefijo As String = "TC"
        If columna = "NombreCancha" Then
            prefijo = "C"
        End If
        columna = CitarColumna(prefijo, columna)

        Dim strSQL As New StringBuilder("")
        With strSQL
            ' SelectTexto must run first: it resets the builder, and the WHERE appended next
            ' depends on its FROM list.
            SelectTexto(strSQL)
            .AppendLine(" WHERE " & columna & " LIKE '%" & EscaparTexto(valor) & "%'")
            .AppendLine("   AND C.IdCancha = TC.IdCancha")
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    Public Function Tarifa_GA() As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendLine(" Where C.IdCancha = TC.IdCancha")
            .AppendLine("  ORDER BY C.NombreCancha, TC.horaDesde")
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    Public Function Tarifa_G1(ByVal idtarifa As Int32) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendLine(" Where c.idCancha=tc.idCancha")
            .AppendLine(" and idtarifa = " & idtarifa.ToString)
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function

    ''' <summary>
    ''' Despite the name, this filters on horaDesde, matching any start time that contains the text.
    ''' </summary>
    Public Function GetPorNombre(ByVal horaDesde As String) As DataTable
        Dim strSQL As New StringBuilder("")

        With strSQL
            SelectTexto(strSQL)
            .AppendLine(" WHERE TC.horadesde LIKE '%" & EscaparTexto(horaDesde) & "%'")
            .AppendLine(" and c.idCancha=tc.idCancha")
            .AppendLine(" ORDER BY TC.horaDesde")
        End With

        Return Me.GetDataTable(strSQL.ToString)
    End Function


    ''' <summary>
    ''' One row with one column, maximo; on an empty table SQL MAX gives NULL.
    ''' </summary>
    Public Function Tarifa_GetIdMaximo() As DataTable
        Dim stb As New StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("SELECT MAX(idTarifa) AS maximo ")
            .AppendLine(" FROM tarifaCancha")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function


    ''' <summary>
    ''' Reduces each time to its hour: the first two characters with any colon removed, so 9:30
    ''' becomes 9 and 14:00 becomes 14. The results are text, not numbers.
    ''' </summary>
    Public Function Tarifa_x_Cancha(ByVal idCancha As Integer) As DataTable
        Dim strsql As New StringBuilder("")


        With strsql
            .AppendLine(" select idTarifa ")
            .AppendLine("  ,replace ( substring(horaDesde,1,2),':','')as horadesde")
            .AppendLine(",replace ( substring(horahasta,1,2),':','')as horahasta")
            .AppendLine(" ,idCancha ")
            .AppendLine(" ,monto ")
            .AppendLine(" ,MontoVisitante ")
            .AppendLine(" from tarifaCancha")
            .AppendLine(" Where ")
            .AppendLine(" idcancha = " & idCancha.ToString)


        End With

        Return Me.GetDataTable(strsql.ToString)
    End Function


End Class
