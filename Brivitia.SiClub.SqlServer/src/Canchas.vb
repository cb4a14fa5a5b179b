' Builds SQL text for the Canchas table and runs it through the inherited Execute for writes and
' GetDataTable for reads. Every read that returns court rows starts from SelectTexto, which joins
' Canchas and TipoCancha with a plain comma list. Each caller then has to add the condition
' C.idTipoCancha = TC.idTipoCancha itself, or every court is paired with every type. Text values
' go through EscaparTexto, column names through DelimitarColumna, and numbers are appended with
' ToString.
Imports System.Text
Imports Brivitia.Datos
Public Class Canchas
    Inherits Brivitia.SqlServer.Comunes

#Region " Constructor "

    Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

#End Region

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its quoted literal, so O'Brien becomes
    ''' O''Brien. Nothing comes back as Nothing, which concatenates as an empty string, so a null
    ''' argument is stored as '' rather than NULL.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps the name in brackets and doubles any closing bracket inside it, so a]b becomes [a]]b].
    ''' Nothing becomes [].
    ''' </summary>
    Private Shared Function DelimitarColumna(ByVal nombre As String) As String
        If nombre Is Nothing Then nombre = ""
        Return "[" & nombre.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' The id is not generated here, so the caller must supply it. habilitada is written as the
    ''' text 'True' or 'False', from Boolean.ToString. Cancha_GA and CanchaXTipo compare against
    ''' that same text. The hour strings are stored exactly as given.
    ''' </summary>
    Public Sub Cancha_I(ByVal idCancha As Int32, ByVal NombreCancha As String, _
         ByVal capacidad As Int32, ByVal habilitada As Boolean, _
         ByVal idTipoCancha As Int32, ByVal horaUsoDesde As String, ByVal horausoHasta As String)

        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("INSERT INTO Canchas")
            .AppendLine("   (idCancha")
            .AppendLine("   ,NombreCancha")
            .AppendLine("   ,capacidad")
            .AppendLine("   ,habilitada")
            .AppendLine("   ,idTipoCancha")
            .AppendLine("   ,horausoDesde")
            .AppendLine("   ,horausoHasta")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & idCancha.ToString)
            .AppendLine("   ,'" & EscaparTexto(NombreCancha) & "'")
            .AppendLine("   ," & capacidad.ToString)
            .AppendLine("   ,'" & habilitada.ToString & "'")
            .AppendLine("   ," & idTipoCancha.ToString)
            .AppendLine("   ,'" & EscaparTexto(horaUsoDesde) & "'")
            .AppendLine("   ,'" & EscaparTexto(horausoHasta) & "'")
            .AppendLine(")")
        End With
        Execute(stb.ToString())
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row whose idCancha matches. The id itself is not changed, and
    ''' a call with no matching id changes nothing.
    ''' </summary>
    Public Sub Cancha_U(ByVal idCancha As Int32, ByVal NombreCancha As String, _
        ByVal capacidad As Int32, ByVal habilitada As Boolean, _
        ByVal idTipoCancha As Int32, ByVal horaUsoDesde As String, ByVal horausoHasta As String)


        Dim stb As New StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("UPDATE Canchas SET ")
            .AppendLine("   NombreCancha = '" & EscaparTexto(NombreCancha) & "'")
            .AppendLine("   ,capacidad = " & capacidad.ToString)
            .AppendLine("   ,habilitada = '" & habilitada.ToString & "'")
            .AppendLine("   ,idtipoCancha = " & idTipoCancha.ToString)
            .AppendLine("   ,horaUsoDesde = '" & EscaparTexto(horaUsoDesde) & "'")
            .AppendLine("   ,horausoHasta = '" & EscaparTexto(horausoHasta) & "'")
            .AppendLine(" WHERE idCancha = " & idCancha.ToString)
        End With

        Execute(stb.ToString())
    End Sub

    Public Sub Cancha_D(ByVal idCancha As Int32)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("DELETE FROM Canchas")
            .AppendLine(" WHERE idCancha = " & idCancha.ToString)
        End With
        Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Clears the builder first, so anything appended earlier is lost. Callers must call this
    ''' before adding their WHERE clause.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT C.*, TC.NombreTipoCancha ")
            .AppendLine(" FROM Canchas C")
            .AppendLine(" ,TipoCancha TC")
        End With
    End Sub

    ''' <summary>
    ''' NombreTipoCancha lives in TipoCancha and gets the TC prefix, while any other name is taken
    ''' as a Canchas column. For example, columna NombreCancha with valor A gives WHERE
    ''' C.[NombreCancha] LIKE '%A%'. Any % or _ in valor still acts as a LIKE wildcard.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        If columna = "NombreTipoCancha" Then
            columna = "TC." & DelimitarColumna(columna)
        Else
            columna = "C." & DelimitarColumna(columna)
        End If
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE " & columna & " LIKE '%" & EscaparTexto(valor) & "%'")
            .AppendLine("   AND C.IdTipoCancha = TC.IdTipoCancha")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' With the default False, all courts are returned. With True, only rows whose habilitada text
    ''' equals 'True' are returned. Both cases are sorted by name.
    ''' </summary>
    Public Function Cancha_GA(Optional ByVal habilitada As Boolean = False) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" Where c.idtipoCancha=tc.idtipoCancha")
            If habilitada Then
                .AppendLine(" and c.habilitada='True'")
            End If
            .AppendLine("  ORDER BY C.NombreCancha")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Unlike Cancha_GA, this always filters to enabled courts.
    ''' </summary>
    Public Function CanchaXTipo(tipo As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" Where c.idtipoCancha=tc.idtipoCancha")
            .AppendLine(" and c.idtipoCancha = " & tipo.ToString)
            .AppendLine(" and c.habilitada='True'")
            .AppendLine(" ORDER BY C.NombreCancha")
        End With
        Return GetDataTable(stb.ToString())
    End Function


    Public Function Cancha_G1(ByVal idCancha As Int32) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" Where c.idtipoCancha=tc.idtipoCancha")
            .AppendLine(" and idCancha = " & idCancha.ToString)
        End With
        Return GetDataTable(stb.ToString())
    End Function

    Public Function GetPorNombre(ByVal NombreCancha As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE C.NombreCancha LIKE '%" & EscaparTexto(NombreCancha) & "%'")
            .AppendLine(" and c.idtipoCancha=tc.idtipoCancha")
            .AppendLine(" ORDER BY C.NombreCancha")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Returns one row with column maximo. On an empty table, MAX gives a single row holding DBNull
    ''' rather than no rows.
    ''' </summary>
    Public Function Cancha_GetIdMaximo() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT MAX(idCancha) AS maximo ")
            .AppendLine(" FROM Canchas")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' True when at least one turnocancha row references the court. The matching rows are fetched
    ''' only to be counted.
    ''' </summary>
    Public Function TieneTurnosAsociados(ByVal idCancha As Int32) As Boolean
        Dim stb As New StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("SELECT idCancha ")
            .AppendLine(" FROM turnocancha")
            .AppendLine(" WHERE turnocancha.idCancha= " & idCancha.ToString)
        End With
        Return GetDataTable(stb.ToString()).Rows.Count > 0
    End Function

    ''' <summary>
    ''' Takes the first two characters of each hour string, drops any colon and joins the results
    ''' with a slash. For example, 09:00 and 18:30 give 09/18, and 9:00 gives 9/18. When no court
    ''' matches, Rows(0) throws. A NULL hour makes the whole expression NULL under SQL Server's
    ''' default null concatenation, and ToString of DBNull returns an empty string.
    ''' </summary>
    Public Function GetRangoHorario(ByVal idCancha As Int32) As String
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT ")
            .AppendLine(" replace ( substring(horausoDesde,1,2),':','')+ '/' + replace ( substring(horausohasta,1,2),':','') as rango ")
            .AppendLine(" FROM canchas")
            .AppendLine(" WHERE idCancha= " & idCancha.ToString)
        End With
        Return GetDataTable(stb.ToString()).Rows(0).Item(0).ToString
    End Function
End Class
