' Builds SQL for the tarifaCancha table, whose rows hold horaDesde and horaHasta as text, an
' idCancha and two amounts, and passes it to the base class's Execute or GetDataTable. The list
' queries start from SelectTexto, which names Canchas and tarifaCancha as a comma join with no
' condition. Each caller must therefore append C.IdCancha = TC.IdCancha in its WHERE, or every
' rate would pair with every court. String values are quoted with single quotes doubled, and
' amounts use the invariant culture.
Imports Brivitia.Datos
Imports System.Text
Imports System.Globalization

Public Class Tarifas
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts a rate under the caller's idTarifa; the hours are stored exactly as the text
    ''' received, with no format check here.
    ''' </summary>
    Public Sub Tarifa_I(ByVal idTarifa As Integer, _
                            ByVal horaDesde As String, _
                            ByVal HoraHasta As String, _
                            ByVal idCancha As Integer, _
                            ByVal monto As Decimal, _
                             ByVal MontoVisitante As Decimal)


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
            .AppendLine("   ,'" & Replace(horaDesde, "'", "''") & "'")
            .AppendLine("   ,'" & Replace(HoraHasta, "'", "''") & "'")
            .AppendLine("   ," & idCancha.ToString)
            .AppendLine("   ," & monto.ToString(CultureInfo.InvariantCulture))
            .AppendLine("   ," & MontoVisitante.ToString(CultureInfo.InvariantCulture))
            .AppendLine(")")
        End With
        MyBase.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Rewrites every column of the rate with that id, including which court it belongs to.
    ''' </summary>
    Public Sub Tarifa_U(ByVal idTarifa As Integer, _
                            ByVal horaDesde As String, _
                            ByVal HoraHasta As String, _
                            ByVal idCancha As Integer, _
                            ByVal monto As Decimal, _
                            ByVal MontoVisitante As Decimal)


        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("UPDATE tarifaCancha SET ")
            .AppendLine("   horaDesde = '" & Replace(horaDesde, "'", "''") & "'")
            .AppendLine("   ,horaHasta = '" & Replace(HoraHasta, "'", "''") & "'")
            .AppendLine("   ,idCancha = " & idCancha.ToString)
            .AppendLine("   ,monto = " & monto.ToString(CultureInfo.InvariantCulture))
            .AppendLine("  ,MontoVisitante =  " & MontoVisitante.ToString(CultureInfo.InvariantCulture))
            .AppendLine(" WHERE idtarifa = " & idTarifa.ToString)
        End With
        MyBase.Execute(stb.ToString)
    End Sub
    Public Sub Tarifa_D(ByVal idtarifa As Integer)
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("DELETE FROM tarifaCancha")
            .AppendLine(" WHERE idtarifa = " & idtarifa.ToString)
        End With
        MyBase.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Clears the builder and writes only the SELECT and FROM part. The court match lives in each
    ''' caller's WHERE, so that WHERE is required.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)

        stb.Length = 0
        With stb
            .AppendLine("SELECT TC.*,c.NombreCancha ")
            .AppendLine(" FROM Canchas C")
            .AppendLine(" ,tarifaCancha TC")
        End With
    End Sub

    ''' <summary>
    ''' The column resolves to tarifaCancha unless it is NombreCancha. The court match is added with
    ''' AND after the LIKE, so a search still returns one row per rate.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Dim prefijo As String = "TC."
        If columna = "NombreCancha" Then
            prefijo = "C."
        End If
        columna = prefijo & "[" & Replace(columna, "]", "]]") & "]"
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE " & columna & " LIKE '%" & _
            Replace(valor, "'", "''") & "%'")
            .AppendLine("   AND C.IdCancha = TC.IdCancha")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    Public Function Tarifa_GA() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" Where C.IdCancha = TC.IdCancha")
            .AppendLine("  ORDER BY C.NombreCancha, TC.horaDesde")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function


    ''' <summary>
    ''' Returns the rate with that id together with its court name, or an empty table when no rate
    ''' has that id.
    ''' </summary>
    Public Function Tarifa_G1(ByVal idtarifa As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" Where c.idCancha=tc.idCancha")
            .AppendLine(" and idtarifa = " & idtarifa.ToString)
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Despite its name, this matches horaDesde as a substring: "08" matches "08:00" and also
    ''' "18:08".
    ''' </summary>
    Public Function GetPorNombre(ByVal horaDesde As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE TC.horadesde LIKE '%" & _
            Replace(horaDesde, "'", "''") & "%'")
            .AppendLine(" and c.idCancha=tc.idCancha")
            .AppendLine(" ORDER BY TC.horaDesde")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns one row with the column maximo, which holds DBNull when tarifaCancha is empty.
    ''' </summary>
    Public Function Tarifa_GetIdMaximo() As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT MAX(idTarifa) AS maximo ")
            .AppendLine(" FROM tarifaCancha")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Each hour is cut to its first two characters and any colon is removed, so "08:30" gives "08"
    ''' and "8:30" gives "8". The hour still comes back as text, and the query returns no court
    ''' name.
    ''' </summary>
    Public Function Tarifa_x_Cancha(ByVal idCancha As Integer) As DataTable

        Dim stb As New StringBuilder("")
        With stb
            .AppendLine(" select idTarifa ")
            .AppendLine("  ,replace ( substring(horaDesde,1,2),':','')as horadesde")
            .AppendLine(",replace ( substring(horahasta,1,2),':','')as horahasta")
            .AppendLine(" ,idCancha ")
            .AppendLine(" ,monto ")
            .AppendLine(" ,MontoVisitante ")
            .AppendLine(" from tarifaCancha")
            .AppendLine(" Where ")
            .AppendLine(" idcancha = " + idCancha.ToString())
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function


End Class
