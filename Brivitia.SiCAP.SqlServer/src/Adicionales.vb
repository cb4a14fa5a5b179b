Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Each method builds one SQL statement as text for the AdicionalesLiquidacion table and passes it
''' to the inherited Execute or GetDataTable. Every write then passes that same text and the table
''' name to Sincroniza_I, always after Execute has been called.
''' </summary>
Public Class Adicionales
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructores"
    ''' <summary>
    ''' The DataAccess instance goes straight to Comunes, whose Execute, GetDataTable and
    ''' Sincroniza_I the methods below rely on.
    ''' </summary>
    Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub
#End Region

#Region "Acciones"

    ''' <summary>
    ''' Inserts one row. The nine listed columns are matched by position in VALUES, so any new
    ''' column must be added to both lists at the same place.
    ''' </summary>
    Public Sub Adicionales_I(ByVal idAdicional As Integer, _
                             ByVal nombreAdicional As String, _
                             ByVal Monto As Decimal, _
                             ByVal activo As Boolean, _
                             ByVal imprimeVoucher As Boolean, _
                             ByVal cantidadMeses As Integer, _
                             ByVal modificaImporte As Boolean, _
                             ByVal cantidadCuotas As Integer)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            'Armo la sentencia
            .AppendLine("INSERT INTO AdicionalesLiquidacion ")
            .AppendLine("  (IdAdicional")
            .AppendLine("  ,NombreAdicional")
            .AppendLine("  ,Monto")
            .AppendLine("  ,Activo")
            .AppendLine("  ,ImprimeVoucher")
            .AppendLine("  ,CantidadMeses")
            .AppendLine("  ,ModificaImporte")
            .AppendLine("  ,cantidadCuotas")
            .AppendLine("  ,cuotaActual")
            .AppendLine(") VALUES (")
            .AppendLine(idAdicional.ToString & ", ")
            .AppendLine("'" & Replace(nombreAdicional, "'", "''") & "', ")
            ' Invariant culture keeps a dot as the decimal separator, so 1234.5 becomes "1234.5"
            ' whatever the machine locale. A comma there would split the amount into two items of
            ' the VALUES list.
            .AppendLine(Monto.ToString(System.Globalization.CultureInfo.InvariantCulture))
            ' AppendFormat adds no line break, so these fragments continue the previous line, and
            ' the leading " ," is what keeps the values separated.
            .AppendFormat(" ,{0}", GetStringFromBoolean(activo))
            .AppendFormat(" ,{0}", GetStringFromBoolean(imprimeVoucher))
            ' A month count of zero or less is stored as NULL rather than 0.
            If cantidadMeses > 0 Then
                .AppendLine(" ," & cantidadMeses.ToString)
            Else
                .AppendLine(" , NULL")
            End If
            .AppendFormat(" ,{0}", GetStringFromBoolean(modificaImporte))
            ' With installments, the count is stored and the current installment starts at 0.
            ' Without them (0 or less), both columns are NULL, so the pair is always filled or
            ' empty together.
            If cantidadCuotas > 0 Then
                .AppendLine(" ," & cantidadCuotas.ToString)
                .AppendLine(" ,0")
            Else
                .AppendLine(" , NULL")
                .AppendLine(" , NULL")
            End If

            .AppendLine(") ")
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "AdicionalesLiquidacion")
    End Sub
    ''' <summary>
    ''' Rewrites every data column of the row whose IdAdicional matches. The key is only used in the
    ''' WHERE, so it cannot be changed here.
    ''' </summary>
    Public Sub Adicionales_U(ByVal idAdicional As Integer, _
                             ByVal nombreAdicional As String, _
                             ByVal Monto As Decimal, _
                             ByVal activo As Boolean, _
                             ByVal imprimeVoucher As Boolean, _
                             ByVal cantidadMeses As Integer, _
                             ByVal modificaImporte As Boolean, _
                             ByVal cantidadCuotas As Integer, _
                             ByVal cuotaActual As Integer)

        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            'Armo la sentencia
            .AppendLine("UPDATE AdicionalesLiquidacion SET ")
            .AppendLine("   NombreAdicional = '" & Replace(nombreAdicional, "'", "''") & "'")
            .AppendLine("  ,Monto = " & Monto.ToString(System.Globalization.CultureInfo.InvariantCulture))
            ' Booleans go in as the quoted text 'True' or 'False' from Boolean.ToString, the same
            ' form AdicionalesModificaImporte filters on.
            .AppendLine("  ,Activo = '" & activo.ToString & "'")
            .AppendLine("  ,ImprimeVoucher = '" & imprimeVoucher.ToString & "'")
            If cantidadMeses > 0 Then
                .AppendLine("  ,CantidadMeses = " & cantidadMeses.ToString)
            Else
                .AppendLine(" ,CantidadMeses = NULL")
            End If
            .AppendLine("  ,ModificaImporte = '" & modificaImporte.ToString & "'")
            ' cuotaActual is only written when cantidadCuotas is above 0. Otherwise both columns
            ' are set to NULL and the passed cuotaActual is ignored.
            If cantidadCuotas > 0 Then
                .AppendLine("  ,CantidadCuotas = " & cantidadCuotas.ToString)
                .AppendLine("  ,CuotaActual = " & cuotaActual.ToString)
            Else
                .AppendLine(" ,CantidadCuotas = NULL")
                .AppendLine(" ,CuotaActual = NULL")
            End If
            .AppendLine(" WHERE IdAdicional = " & idAdicional.ToString)
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "AdicionalesLiquidacion")

    End Sub

    ''' <summary>
    ''' Changes only CuotaActual and writes the value as given. For example, (7, 3) sets CuotaActual
    ''' = 3 on the row with IdAdicional 7.
    ''' </summary>
    Public Sub Adicionales_UCuotaActual(ByVal idAdicional As Integer, ByVal cuotaActual As Integer)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("UPDATE AdicionalesLiquidacion")
            .AppendLine("   SET CuotaActual = " & cuotaActual.ToString)
            .AppendLine(" WHERE IdAdicional = " & idAdicional.ToString)
        End With

        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "AdicionalesLiquidacion")
    End Sub

    ''' <summary>
    ''' Append adds no line break, so the WHERE fragment starts with a space to stay separate from
    ''' the table name. An id with no row simply affects nothing.
    ''' </summary>
    Public Sub Adicionales_D(ByVal idAdicional As Integer)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("DELETE FROM AdicionalesLiquidacion ")
            .Append(" WHERE IdAdicional = " & idAdicional.ToString)
        End With

        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "AdicionalesLiquidacion")

    End Sub
#End Region

#Region "Consultas"
    ''' <summary>
    ''' Clears the builder before writing the shared column list, so callers must call it first and
    ''' append WHERE or ORDER BY afterwards. Anything appended earlier is lost.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT AL.IdAdicional")
            .AppendLine("      ,AL.NombreAdicional")
            .AppendLine("      ,AL.Monto")
            .AppendLine("      ,AL.Activo")
            .AppendLine("      ,AL.ImprimeVoucher")
            .AppendLine("      ,AL.CantidadMeses")
            .AppendLine("      ,AL.ModificaImporte")
            .AppendLine("      ,AL.CantidadCuotas")
            .AppendLine("      ,AL.CuotaActual")
            .AppendLine(" FROM AdicionalesLiquidacion AL")
        End With
    End Sub

    Public Function Adicionales_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" ORDER BY AL.NombreAdicional ")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    Public Function Adicionales_G1(ByVal idAdicional As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            ' The unqualified IdAdicional resolves against AL because it is the only table in
            ' FROM. An id with no row yields an empty table.
            .AppendLine(" WHERE IdAdicional = " & idAdicional.ToString)
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' columna is pasted in as is and must name a column of the query, such as AL.NombreAdicional.
    ''' valor has its quotes doubled and is wrapped for a contains match, so "O'Neil" becomes LIKE
    ''' '%O''Neil%'. An empty valor gives '%%', which matches every non-null value.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, _
                           ByVal valor As String) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With

        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Matches rows whose ModificaImporte holds the text 'True', the form Adicionales_U writes.
    ''' </summary>
    Public Function AdicionalesModificaImporte() As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE AL.ModificaImporte = 'True'")
        End With
        Return GetDataTable(stb.ToString)
    End Function

#End Region

End Class
