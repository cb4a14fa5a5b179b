Imports Brivitia.Datos
''' <summary>
''' Maintains amounts in InmueblesAdicionales, where each row is addressed by the pair IdInmueble
''' and IdAdicional. Unlike LiquidacionesDetalle, none of these writes are passed to Sincroniza_I.
''' </summary>
Public Class InmueblesAdicionales
    Inherits Brivitia.SqlServer.Comunes
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub
    Public Sub InmueblesAdicionales_I(ByVal idInmueble As Integer, ByVal IdAdicional As Integer, ByVal Monto As Decimal)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .AppendLine("INSERT INTO InmueblesAdicionales")
            .AppendLine("   (IdInmueble")
            .AppendLine("   ,IdAdicional")
            .AppendLine("   ,Monto")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " + idInmueble.ToString)
            .AppendLine("  ," + IdAdicional.ToString)
            ' The invariant culture keeps the dot as the decimal separator, so Monto is read as a
            ' single number.
            .AppendLine("  ," + Monto.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine(")")
        End With
        Me.Execute(stb.ToString())
    End Sub

    Public Sub InmueblesAdicionales_U(ByVal idInmueble As Integer, ByVal IdAdicional As Integer, ByVal Monto As Decimal)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("UPDATE InmueblesAdicionales")
            .AppendLine("   SET Monto = " + Monto.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine(" WHERE IdInmueble = " + idInmueble.ToString)
            .AppendLine("   AND IdAdicional = " + IdAdicional.ToString)
        End With
        Me.Execute(stb.ToString())
    End Sub
    ''' <summary>
    ''' Sets the same Monto on every property that has this additional charge, whatever its
    ''' IdInmueble.
    ''' </summary>
    Public Sub InmueblesAdicionales_UPorAdicional(ByVal IdAdicional As Integer, ByVal Monto As Decimal)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("UPDATE InmueblesAdicionales")
            .AppendLine("   SET Monto = " + Monto.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine(" WHERE IdAdicional = " + IdAdicional.ToString)
        End With
        Me.Execute(stb.ToString())
    End Sub
    Public Sub InmueblesAdicionales_D(ByVal idInmueble As Integer, ByVal IdAdicional As Integer)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("DELETE FROM InmueblesAdicionales")
            .AppendLine(" WHERE idInmueble = " + idInmueble.ToString)
            .AppendLine("   AND IdAdicional = " + IdAdicional.ToString)
        End With
        Me.Execute(stb.ToString())
    End Sub

    ''' <summary>
    ''' There is no WHERE clause, so every row of the table is deleted.
    ''' </summary>
    Public Sub InmueblesAdicionales_DTodos()
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("DELETE FROM InmueblesAdicionales")
        End With
        Me.Execute(stb.ToString())
    End Sub


    ''' <summary>
    ''' Clears the builder and writes the SELECT shared by the queries below. Callers must call it
    ''' before appending anything, because anything appended earlier is erased.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT IdInmueble")
            .AppendLine("      ,IdAdicional")
            .AppendLine("      ,Monto")
            .AppendLine(" FROM InmueblesAdicionales ")
        End With
    End Sub
    Public Function InmueblesAdicionales_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")
        SelectTexto(stb)
        ' The SELECT text ends with a line break, so this clause starts on a new line.
        stb.Append("  ORDER BY IdInmueble")
        Return Me.GetDataTable(stb.ToString())
    End Function
    ''' <summary>
    ''' Filters on both key columns. If no row matches, the result is an empty DataTable.
    ''' </summary>
    Public Function InmueblesAdicionales_G1(ByVal idInmueble As Integer, ByVal idAdicional As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        SelectTexto(stb)
        stb.AppendLine(" WHERE IdInmueble = " + idInmueble.ToString)
        stb.AppendLine("   AND idAdicional = " + idAdicional.ToString)
        Return Me.GetDataTable(stb.ToString())
    End Function
End Class

''' <summary>
''' Links an access number to the visitors on it. Each visitor is identified by document type plus
''' document number.
''' </summary>
Public Class AccesosVisitantes
    Inherits Brivitia.SqlServer.Comunes
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub
    Public Sub AccesosVisitantes_I(ByVal NumeroAcceso As Long, ByVal TipoDocVisitante As String, ByVal NroDocVisitante As Long)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("INSERT INTO AccesosVisitantes")
            .AppendLine("   (NumeroAcceso")
            .AppendLine("   ,TipoDocVisitante")
            .AppendLine("   ,NroDocVisitante")
            .AppendLine(" ) VALUES ( ")
            ' The numbers go in without quotes. Only the document type is a text literal, with its
            ' single quotes doubled.
            .AppendLine("   " & NumeroAcceso)
            .AppendLine("   ,'" & Replace(TipoDocVisitante, "'", "''") & "'")
            .AppendLine("   ," + NroDocVisitante.ToString)
            .AppendLine(")")
        End With
        Me.Execute(stb.ToString())
    End Sub
    ''' <summary>
    ''' Removes all visitor links for the access number in one statement.
    ''' </summary>
    Public Sub AccesosVisitantes_D(ByVal NumeroAcceso As Long)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("DELETE AccesosVisitantes")
            .AppendLine("  WHERE NumeroAcceso = " + NumeroAcceso.ToString)
        End With
        Me.Execute(stb.ToString())
    End Sub
    ''' <summary>
    ''' The LEFT JOINs keep an access row even when no Visitantes record matches. Because every
    ''' visitor column, including TipoDocVisitante and NroDocVisitante, is taken from V, such a row
    ''' comes back NULL in all of them except NumeroAcceso. Localidades is joined the same way, so a
    ''' missing locality only blanks NombreLocalidad.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT AV.NumeroAcceso")
            .AppendLine("      ,V.TipoDocVisitante")
            .AppendLine("      ,V.NroDocVisitante")
            .AppendLine("      ,V.NombreVisitante")
            .AppendLine("      ,V.Direccion")
            .AppendLine("      ,V.IdLocalidad")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("      ,V.Telefono")
            .AppendLine("      ,V.Celular")
            .AppendLine("      ,V.CorreoElectronico")
            .AppendLine("      ,V.FechaNacimiento")
            .AppendLine("      ,V.FechaAlta")
            .AppendLine("      ,V.Observacion")
            .AppendLine("      ,V.Foto")
            .AppendLine("      ,V.FechaUltimoAcceso")
            .AppendLine("      ,V.Activo")
            .AppendLine("  FROM AccesosVisitantes AV ")
            .AppendLine("  LEFT JOIN Visitantes V ON V.TipoDocVisitante = AV.TipoDocVisitante AND V.NroDocVisitante = AV.NrodocVisitante ")
            .AppendLine("  LEFT JOIN Localidades L ON L.IdLocalidad = V.IdLocalidad ")
        End With
    End Sub
    Public Function AccesosVisitantes_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")
        SelectTexto(stb)
        ' Sorts by the document columns of AccesosVisitantes, which are always filled, rather than
        ' by the joined columns that can be NULL.
        stb.Append("  ORDER BY AV.TipoDocVisitante, AV.NroDocVisitante ")
        Return Me.GetDataTable(stb.ToString())
    End Function
    Public Function GetVisitantesPorAcceso(ByVal numeroAcceso As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        SelectTexto(stb)
        ' A Long written through "{0}" has no group separators, so it comes out as plain digits.
        ' For example, 1500 becomes "1500". The WHERE clause lands after the joins and before
        ' ORDER BY, as SQL requires.
        stb.AppendFormat(" WHERE AV.NumeroAcceso = {0}", numeroAcceso)
        stb.Append("  ORDER BY AV.TipoDocVisitante, AV.NroDocVisitante ")
        Return Me.GetDataTable(stb.ToString())
    End Function
End Class
