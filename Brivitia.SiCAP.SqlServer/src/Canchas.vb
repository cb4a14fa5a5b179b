' Builds SQL text for the Canchas table and its TipoCancha lookup by appending lines to a
' StringBuilder, then hands it to Execute for writes or GetDataTable for reads, both inherited
' from Comunes through the DataAccess passed to the constructor. Text values are embedded between
' single quotes with each quote doubled, and numbers are written with ToString. The read queries
' share SelectTexto, which starts the SELECT and lists both tables side by side, so each of them
' adds the join on idTipoCancha to its WHERE clause.
Imports Brivitia.Datos
Imports System.Text
Public Class Canchas
    Inherits Brivitia.SqlServer.Comunes
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The key comes from the caller rather than being generated, and Cancha_GetIdMaximo returns
    ''' the current highest idCancha. habilitada is stored as the text of Boolean.ToString, 'True'
    ''' or 'False', which is the text the filters in Cancha_GA and CanchaXTipo compare against.
    ''' </summary>
    Public Sub Cancha_I(ByVal idCancha As Integer, _
                            ByVal NombreCancha As String, _
                            ByVal capacidad As Int32, _
                            ByVal habilitada As Boolean, _
                            ByVal idTipoCancha As Int32, _
                            ByVal horaUsoDesde As String, _
                            ByVal horausoHasta As String _
                        )
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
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
            ' Doubling each quote keeps the value inside one literal, e.g. O'Neil is written as
            ' 'O''Neil'.
            .AppendLine("   ,'" & Replace(NombreCancha, "'", "''") & "'")
            .AppendLine("   ," & capacidad.ToString)
            .AppendLine("   ,'" & habilitada.ToString & "'")
            .AppendLine("   ," & idTipoCancha.ToString)
            .AppendLine("   ,'" & Replace(horaUsoDesde, "'", "''") & "'")
            .AppendLine("   ,'" & Replace(horausoHasta, "'", "''") & "'")
            .AppendLine(")")
        End With
        Me.Execute(stb.ToString)
    End Sub
    ''' <summary>
    ''' Overwrites every column except the key; if no row has this idCancha the UPDATE changes
    ''' nothing and the statement itself raises no error.
    ''' </summary>
    Public Sub Cancha_U(ByVal idCancha As Integer, _
                            ByVal NombreCancha As String, _
                            ByVal capacidad As Int32, _
                            ByVal habilitada As Boolean, _
                            ByVal idTipoCancha As Int32, _
                            ByVal horaUsoDesde As String, _
                            ByVal horausoHasta As String _
                        )
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("UPDATE Canchas SET ")
            .AppendLine("   NombreCancha = '" & Replace(NombreCancha, "'", "''") & "'")
            .AppendLine("   ,capacidad = " & capacidad.ToString)
            .AppendLine("   ,habilitada = '" & habilitada.ToString & "'")
            .AppendLine("   ,idtipoCancha = " & idTipoCancha.ToString)
            .AppendLine("   ,horaUsoDesde = '" & Replace(horaUsoDesde, "'", "''") & "'")
            .AppendLine("   ,horausoHasta = '" & Replace(horausoHasta, "'", "''") & "'")
            .AppendLine(" WHERE idCancha = " & idCancha.ToString)
        End With
        Me.Execute(stb.ToString)
    End Sub
    ''' <summary>
    ''' Deletes by key only and does not consult turnocancha, which TieneTurnosAsociados reads.
    ''' </summary>
    Public Sub Cancha_D(ByVal idCancha As Int32)
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("DELETE FROM Canchas")
            .AppendLine(" WHERE idCancha = " & idCancha.ToString)
        End With
        Me.Execute(stb.ToString)
    End Sub
    ''' <summary>
    ''' Clears the builder first, so it must run before any WHERE text is appended. The comma
    ''' between the tables is a cross join, and the caller's WHERE must add C.IdTipoCancha =
    ''' TC.IdTipoCancha or each cancha repeats once per tipo.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT C.*, TC.NombreTipoCancha ")
            .AppendLine(" FROM Canchas C")
            .AppendLine(" ,TipoCancha TC")
        End With
    End Sub
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        'Defino la tabla por defecto del campo
        Dim tabla As String = "C."
        'Ajustes para los campos de otras tablas
        If tabla & columna = "C.NombreTipoCancha" Then
            tabla = "TC."
        End If
        ' Brackets the name and doubles any closing bracket, e.g. Nombre]X becomes C.[Nombre]]X].
        columna = tabla & "[" & columna.Replace("]", "]]") & "]"
        Dim stb As New StringBuilder("")
        SelectTexto(stb)
        With stb
            ' The value may appear anywhere in the column; an empty valor gives LIKE '%%', which
            ' matches every non-null value.
            .AppendLine(" WHERE " & columna & " LIKE '%" & Replace(valor, "'", "''") & "%'")
            .AppendLine("   AND C.IdTipoCancha = TC.IdTipoCancha")
        End With
        Return Me.GetDataTable(stb.ToString)

    End Function
    Public Function Cancha_GA(Optional ByVal habilitada As Boolean = False) As DataTable
        Dim stb As New StringBuilder("")
        SelectTexto(stb)
        With stb
            .AppendLine(" Where c.idtipoCancha=tc.idtipoCancha")
            ' The filter is added only when habilitada is True, so the default False returns
            ' enabled and disabled canchas alike.
            If habilitada Then
                .AppendLine(" and c.habilitada='True'")
            End If
            .AppendLine("  ORDER BY C.NombreCancha")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    Public Function CanchaXTipo(ByVal tipo As Int32) As DataTable
        Dim stb As New StringBuilder("")
        SelectTexto(stb)
        With stb
            .AppendLine(" Where c.idtipoCancha=tc.idtipoCancha")
            .AppendLine(" and c.idtipoCancha = " & tipo.ToString)
            .AppendLine(" and c.habilitada='True'")
            .AppendLine(" ORDER BY C.NombreCancha")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    Public Function Cancha_G1(ByVal idCancha As Int32) As DataTable
        Dim stb As New StringBuilder("")
        SelectTexto(stb)
        With stb
            .AppendLine(" Where c.idtipoCancha=tc.idtipoCancha")
            .AppendLine(" and idCancha = " & idCancha.ToString)
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function
    Public Function GetPorNombre(ByVal NombreCancha As String) As DataTable
        Dim stb As New StringBuilder("")
        SelectTexto(stb)
        With stb
            .AppendLine(" WHERE C.NombreCancha LIKE '%" & Replace(NombreCancha, "'", "''") & "%'")
            .AppendLine(" and c.idtipoCancha=tc.idtipoCancha")
            .AppendLine(" ORDER BY C.NombreCancha")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns one row with column maximo; on an empty table MAX yields NULL, so that cell holds
    ''' DBNull.
    ''' </summary>
    Public Function Cancha_GetIdMaximo() As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("SELECT MAX(idCancha) AS maximo ")
            .AppendLine(" FROM Canchas")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    Public Function TieneTurnosAsociados(ByVal idCancha As Int32) As Boolean
        Dim stb As New StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("SELECT idCancha ")
            .AppendLine(" FROM turnocancha")
            .AppendLine(" WHERE turnocancha.idCancha= " & idCancha.ToString)

        End With

        ' Only the row count matters: any turnocancha row pointing at this cancha makes the result
        ' True.
        If Me.GetDataTable(stb.ToString).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If


    End Function

    Public Function GetRangoHorario(idCancha As Int32) As String
        Dim stb As New StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("SELECT ")
            ' Takes the first two characters of each hour text and removes a colon, so '08:30' and
            ' '22:00' give '08/22', while '9:00' gives '9' for its side.
            .AppendLine(" replace ( substring(horausoDesde,1,2),':','')+ '/' + replace ( substring(horausohasta,1,2),':','') as rango ")
            .AppendLine(" FROM canchas")
            .AppendLine(" WHERE idCancha= " & idCancha.ToString)
        End With
        ' If no cancha has this id the table is empty and Rows(0) throws instead of returning a
        ' value.
        Return Me.GetDataTable(stb.ToString).Rows(0)(0).ToString
    End Function
End Class
