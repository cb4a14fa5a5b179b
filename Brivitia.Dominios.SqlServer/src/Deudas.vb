' Reads and writes rows of the Deudas table by building SQL text in a StringBuilder and passing it
' to the inherited Execute or GetDataTable members. A row is addressed by Cuenta, IdTipoImpuesto,
' IdMunicipio and Periodo. Each row carries twelve Actualizacion/Importe pairs plus collection,
' payment, write-off and letter date columns. Most read methods take their column list from
' SelectTexto and then append their own WHERE clause, while writes place every value directly in
' the text as a literal. The single-row insert, update and delete, Deudas_UInforme and the two
' bulk ActualizarFecha methods also hand the executed text to Sincroniza_I.
' FechaUltimaModificacion ties the bulk methods together: rows where it is null are the only ones
' ActualizarFechaPago touches, and that method sets it again.
Imports System.Text
Imports Brivitia.Datos

''' <summary>
''' Holds no state of its own; every method composes a fresh statement and relies on the base class
''' to run it against the DataAccess given at construction.
''' </summary>
Public Class Deudas
    Inherits Comunes
    
#Region "Constructores"
    ''' <summary>
    ''' The DataAccess is only forwarded to the Comunes constructor, which the inherited Execute and
    ''' GetDataTable calls depend on.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub
#End Region

#Region "Metodos Generador"
    ''' <summary>
    ''' Inserts one row with the four key columns, the twelve period pairs and
    ''' FechaUltimaModificacion. Columns not listed here (FechaCobro, FechaPago, the import amounts,
    ''' DarDeBaja, letter dates, FechaLiquidacion) are left for the database to fill.
    ''' </summary>
    Public Sub Deudas_I(Cuenta As Long, IdTipoImpuesto As Int32, IdMunicipio As Int32, Periodo As String, Actualizacion1 As DateTime, Importe1 As Decimal, Actualizacion2 As DateTime, Importe2 As Decimal, Actualizacion3 As DateTime, Importe3 As Decimal, Actualizacion4 As DateTime, Importe4 As Decimal, Actualizacion5 As DateTime, Importe5 As Decimal, Actualizacion6 As DateTime, Importe6 As Decimal, Actualizacion7 As DateTime, Importe7 As Decimal, Actualizacion8 As DateTime, Importe8 As Decimal, Actualizacion9 As DateTime, Importe9 As Decimal, Actualizacion10 As DateTime, Importe10 As Decimal, Actualizacion11 As DateTime, Importe11 As Decimal, Actualizacion12 As DateTime, Importe12 As Decimal, FechaUltimaModificacion As DateTime)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .AppendLine("INSERT INTO Deudas (")
            .AppendLine("           Cuenta")
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .AppendLine("           ,Periodo")
            .AppendLine("           ,Actualizacion1")
            .AppendLine("           ,Importe1")
            .AppendLine("           ,Actualizacion2")
            .AppendLine("           ,Importe2")
            .AppendLine("           ,Actualizacion3")
            .AppendLine("           ,Importe3")
            .AppendLine("           ,Actualizacion4")
            .AppendLine("           ,Importe4")
            .AppendLine("           ,Actualizacion5")
            .AppendLine("           ,Importe5")
            .AppendLine("           ,Actualizacion6")
            .AppendLine("           ,Importe6")
            .AppendLine("           ,Actualizacion7")
            .AppendLine("           ,Importe7")
            .AppendLine("           ,Actualizacion8")
            .AppendLine("           ,Importe8")
            .AppendLine("           ,Actualizacion9")
            .AppendLine("           ,Importe9")
            .AppendLine("           ,Actualizacion10")
            .AppendLine("           ,Importe10")
            .AppendLine("           ,Actualizacion11")
            .AppendLine("           ,Importe11")
            .AppendLine("           ,Actualizacion12")
            .AppendLine("           ,Importe12")
            .AppendLine("           ,FechaUltimaModificacion")
            ' Values are appended with AppendFormat, which adds no line break, so each fragment
            ' starts with spaces and the leading comma is what separates it from the previous
            ' value.
            .AppendLine(")     VALUES(")
            .AppendFormat("           {0}", Cuenta)
            .AppendFormat("           ,{0}", IdTipoImpuesto)
            .AppendFormat("           ,{0}", IdMunicipio)
            ' Doubling single quotes keeps the value inside its SQL literal; a Periodo of A'B is
            ' written as 'A''B'.
            .AppendFormat("           ,'{0}'", Replace(Periodo, "'", "''"))
            ' Comparing a DateTime with Nothing tests for the default value 0001-01-01 00:00:00,
            ' so an unset date becomes SQL null instead of a year-1 literal.
            If (Actualizacion1 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                ' yyyyMMdd is the unseparated date form that SQL Server reads the same way under
                ' any language setting.
                .AppendFormat("           ,'{0}'", Actualizacion1.ToString("yyyyMMdd HH:mm:ss"))
            End If
            ' InvariantCulture forces a dot as decimal separator; under a comma culture 1234.5
            ' would otherwise print as 1234,5 and split into two values in the list.
            .AppendFormat("           ,{0}", Importe1.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion2 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion2.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe2.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion3 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion3.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe3.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion4 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion4.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe4.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion5 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion5.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe5.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion6 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion6.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe6.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion7 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion7.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe7.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion8 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion8.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe8.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion9 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion9.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe9.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion10 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion10.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe10.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion11 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion11.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe11.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (Actualizacion12 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Actualizacion12.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("           ,{0}", Importe12.ToString(System.Globalization.CultureInfo.InvariantCulture))
            If (FechaUltimaModificacion = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", FechaUltimaModificacion.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .Append(")")
        End With

        ' If Execute throws, the exception propagates and Sincroniza_I below is not reached, so it
        ' only ever receives statements that ran.
        Execute(stb.ToString)

        Sincroniza_I(stb.ToString(), "Deudas")
    End Sub
    ''' <summary>
    ''' Importa switches between two update shapes: with Importa True only the twelve
    ''' Actualizacion/Importe pairs change, with False the collection, payment, write-off,
    ''' modification and letter columns are rewritten too.
    ''' </summary>
    Public Sub Deudas_U(Cuenta As Long, IdTipoImpuesto As Int32, IdMunicipio As Int32, Periodo As String, Actualizacion1 As DateTime, Importe1 As Decimal, Actualizacion2 As DateTime, Importe2 As Decimal, Actualizacion3 As DateTime, Importe3 As Decimal, Actualizacion4 As DateTime, Importe4 As Decimal, Actualizacion5 As DateTime, Importe5 As Decimal, Actualizacion6 As DateTime, Importe6 As Decimal, Actualizacion7 As DateTime, Importe7 As Decimal, Actualizacion8 As DateTime, Importe8 As Decimal, Actualizacion9 As DateTime, Importe9 As Decimal, Actualizacion10 As DateTime, Importe10 As Decimal, Actualizacion11 As DateTime, Importe11 As Decimal, Actualizacion12 As DateTime, Importe12 As Decimal, FechaCobro As DateTime, FechaPago As DateTime, ImporteAproximado As Decimal, ImporteCobrado As Decimal, DarDeBaja As Boolean, FechaActualizadoAl As DateTime, FechaUltimaModificacion As DateTime, FechaCarta1 As DateTime, FechaCarta2 As DateTime, FechaCarta3 As DateTime, FechaLiquidacion As DateTime, Importa As Boolean)

        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Append("UPDATE Deudas SET ")
            ' Unlike Deudas_I, the period dates here have no Nothing check and are always written
            ' as quoted literals.
            .AppendFormat("      Actualizacion1 = '{0}'", Actualizacion1.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe1 = {0}", Importe1.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion2 = '{0}'", Actualizacion2.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe2 = {0}", Importe2.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion3 = '{0}'", Actualizacion3.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe3 = {0}", Importe3.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion4 = '{0}'", Actualizacion4.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe4 = {0}", Importe4.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion5 = '{0}'", Actualizacion5.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe5 = {0}", Importe5.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion6 = '{0}'", Actualizacion6.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe6 = {0}", Importe6.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion7 = '{0}'", Actualizacion7.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe7 = {0}", Importe7.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion8 = '{0}'", Actualizacion8.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe8 = {0}", Importe8.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion9 = '{0}'", Actualizacion9.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe9 = {0}", Importe9.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion10 = '{0}'", Actualizacion10.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe10 = {0}", Importe10.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion11 = '{0}'", Actualizacion11.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe11 = {0}", Importe11.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("      ,Actualizacion12 = '{0}'", Actualizacion12.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      ,Importe12 = {0}", Importe12.ToString(System.Globalization.CultureInfo.InvariantCulture))

            ' When Importa is True this whole block is skipped, so the stored FechaCobro,
            ' FechaPago, amounts, DarDeBaja and letter dates keep their current values.
            If Importa = False Then
                ' A default DateTime argument clears the column to null here, so a caller must
                ' pass the stored value back to keep it.
                If (FechaCobro = Nothing) Then
                    .Append("      ,FechaCobro = null")
                Else
                    .AppendFormat("      ,FechaCobro = '{0}'", ObtenerFecha(FechaCobro, True))
                End If
                If (FechaPago = Nothing) Then
                    .Append("      ,FechaPago = null")
                Else
                    .AppendFormat("      ,FechaPago = '{0}'", ObtenerFecha(FechaPago, True))
                End If
                .AppendFormat("      ,ImporteAproximado = {0}", ImporteAproximado.ToString(System.Globalization.CultureInfo.InvariantCulture))
                .AppendFormat("      ,ImporteCobrado = {0}", ImporteCobrado.ToString(System.Globalization.CultureInfo.InvariantCulture))
                .AppendFormat("      ,DarDeBaja = {0}", GetStringFromBoolean(DarDeBaja))
                If (FechaActualizadoAl = Nothing) Then
                    .Append("      ,FechaActualizadoAl = null")
                Else
                    .AppendFormat("      ,FechaActualizadoAl = '{0}'", ObtenerFecha(FechaActualizadoAl, True))
                End If
                ' Passing a default FechaUltimaModificacion nulls the column, which makes the row
                ' eligible for the next ActualizarFechaPago run.
                If (FechaUltimaModificacion = Nothing) Then
                    .Append("      ,FechaUltimaModificacion = null")
                Else
                    .AppendFormat("      ,FechaUltimaModificacion = '{0}'", ObtenerFecha(FechaUltimaModificacion, True))
                End If

                If (FechaCarta1 = Nothing) Then
                    .Append("      ,FechaCarta1 = null")
                Else
                    .AppendFormat("      ,FechaCarta1 = '{0}'", ObtenerFecha(FechaCarta1, True))
                End If
                If (FechaCarta2 = Nothing) Then
                    .Append("      ,FechaCarta2 = null")
                Else
                    .AppendFormat("      ,FechaCarta2 = '{0}'", ObtenerFecha(FechaCarta2, True))
                End If
                If (FechaCarta3 = Nothing) Then
                    .Append("      ,FechaCarta3 = null")
                Else
                    .AppendFormat("      ,FechaCarta3 = '{0}'", ObtenerFecha(FechaCarta3, True))
                End If
                If (FechaLiquidacion = Nothing) Then
                    .Append("      ,FechaLiquidacion = null")
                Else
                    .AppendFormat("      ,FechaLiquidacion = '{0}'", ObtenerFecha(FechaLiquidacion, True))
                End If
            End If

            ' The WHERE uses the full four-column key, the same one Deudas_D, Deudas_G1 and
            ' Deudas_Existe use.
            .Append(" WHERE ")
            .AppendFormat("      Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      AND Periodo = '{0}'", Replace(Periodo, "'", "''"))
        End With

        Execute(stb.ToString)

        Sincroniza_I(stb.ToString(), "Deudas")
    End Sub

    ''' <summary>
    ''' Removes one period of an account; the Deuda argument is matched against the Cuenta column.
    ''' </summary>
    Public Sub Deudas_D(ByVal Deuda As Long, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Periodo As String)
	    Dim stb As New System.Text.StringBuilder("")
	
	    With stb
		    .Append("DELETE FROM Deudas WHERE ")
		    .AppendFormat("      Cuenta = {0}", Deuda)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      AND Periodo = '{0}'", Replace(Periodo, "'", "''"))

	    End With
	    Execute(stb.ToString())

        Sincroniza_I(stb.ToString(), "Deudas")
    End Sub
#End Region

#Region "Metodos Agregados"
    ''' <summary>
    ''' Appends the shared SELECT column list and FROM Deudas with no WHERE, so every caller must
    ''' start its own filter text with WHERE.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .AppendLine("SELECT ")
            .AppendLine("           Cuenta")
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .AppendLine("           ,Periodo")
            .AppendLine("           ,Actualizacion1")
            .AppendLine("           ,Importe1")
            .AppendLine("           ,Actualizacion2")
            .AppendLine("           ,Importe2")
            .AppendLine("           ,Actualizacion3")
            .AppendLine("           ,Importe3")
            .AppendLine("           ,Actualizacion4")
            .AppendLine("           ,Importe4")
            .AppendLine("           ,Actualizacion5")
            .AppendLine("           ,Importe5")
            .AppendLine("           ,Actualizacion6")
            .AppendLine("           ,Importe6")
            .AppendLine("           ,Actualizacion7")
            .AppendLine("           ,Importe7")
            .AppendLine("           ,Actualizacion8")
            .AppendLine("           ,Importe8")
            .AppendLine("           ,Actualizacion9")
            .AppendLine("           ,Importe9")
            .AppendLine("           ,Actualizacion10")
            .AppendLine("           ,Importe10")
            .AppendLine("           ,Actualizacion11")
            .AppendLine("           ,Importe11")
            .AppendLine("           ,Actualizacion12")
            .AppendLine("           ,Importe12")
            .AppendLine("           ,FechaCobro")
            .AppendLine("           ,FechaPago")
            .AppendLine("           ,ImporteAproximado")
            .AppendLine("           ,ImporteCobrado")
            ' A null DarDeBaja is returned as 'False', so readers of these result sets get a value
            ' rather than DBNull in that column.
            .AppendLine("           ,CASE WHEN DarDeBaja is null THEN 'False' ELSE DarDeBaja END AS DarDeBaja")
            .AppendLine("           ,FechaActualizadoAl")
            .AppendLine("      ,FechaUltimaModificacion")
            .AppendLine("      ,FechaCarta1")
            .AppendLine("      ,FechaCarta2")
            .AppendLine("      ,FechaCarta3")
            .AppendLine("      ,FechaLiquidacion")
            .AppendLine("  FROM Deudas   ")
        End With
    End Sub

    ''' <summary>
    ''' Returns the unpaid rows of one account, type and municipality; with Periodo given, at most
    ''' the matching period.
    ''' </summary>
    Public Function Deudas_GetDeuda(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, Periodo As String) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE Cuenta = " & Cuenta)
            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
            ' A null or empty Periodo drops the period filter, widening the result to every unpaid
            ' period of the account.
            If Not String.IsNullOrEmpty(Periodo) Then
                .AppendLine("  AND Periodo = '" & Replace(Periodo, "'", "''") & "'")
            End If

            ' Rows with any FechaPago are excluded, so only periods without a recorded payment
            ' come back.
            .AppendLine(" AND FechaPago is null")

        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Lists every row for one tax type and municipality with no payment or write-off filter.
    ''' </summary>
    Public Function Deudas_GetDeudaXImpuestoYMunicipio(ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE ")
            .AppendLine("  IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Returns paid rows for one tax type and municipality, optionally limited to a range of
    ''' payment days.
    ''' </summary>
    Public Function Deudas_GetDeudaExportacion(ByVal FechaDesde As DateTime, ByVal FechaHasta As DateTime, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Titular As String) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE  FechaPago is not null")

            ' A default DateTime has Year 1, so the day range is applied only when the caller
            ' supplied FechaDesde; FechaHasta is used whenever FechaDesde is set.
            If FechaDesde.Year > 1 Then
                ' Style 120 cut to varchar(11) leaves only the day part, so both bounds are
                ' inclusive whole days: a payment at 18:30 on the FechaHasta day still matches.
                .AppendLine("	 AND CONVERT(varchar(11), FechaPago, 120) >= '" & FechaDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("	 AND CONVERT(varchar(11), FechaPago, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If

            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Returns every row of the table with the SelectTexto columns and no filter.
    ''' </summary>
    Public Function Deudas_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")
        SelectTexto(stb)
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Filters by type and municipality, optionally by a FechaCobro day range and by whether an
    ''' amount was collected. It selects all columns directly, so DarDeBaja is not converted from
    ''' null as it is in SelectTexto.
    ''' </summary>
    Public Function GetDeudas(ByVal IdTipoImpuesto As Int32, ByVal IdMunicipalidad As Int32, ByVal Pagos As String, ByVal FechaPagoDesde As DateTime, ByVal FechaPagoHasta As DateTime) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .AppendLine(" select * from deudas ")
            .AppendLine("   WHERE IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("   AND IdMunicipio = " & IdMunicipalidad)

            ' As elsewhere, a FechaPagoDesde of Year 1 means no range; the comparison is on
            ' FechaCobro, day by day and inclusive.
            If FechaPagoDesde.Year > 1 Then
                .AppendLine("	 AND CONVERT(varchar(11), FechaCobro, 120) >= '" & FechaPagoDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("	 AND CONVERT(varchar(11), FechaCobro, 120) <= '" & FechaPagoHasta.ToString("yyyy-MM-dd") & "'")
            End If

            If Pagos <> "TODOS" Then
                ' The outer parentheses keep the OR inside the AND chain; for Pagos "NO" the text
                ' is AND (ImporteCobrado  = 0 or ImporteCobrado is null).
                .AppendLine("      AND (ImporteCobrado  " & IIf(Pagos = "SI", "<> 0", " = 0 or ImporteCobrado is null").ToString() & ")")
            End If

        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Same filters as GetDeudas, but each row also carries the account holder's Nombre from
    ''' Cuentas.
    ''' </summary>
    Public Function InformeDePagos(ByVal IdTipoImpuesto As Int32, ByVal IdMunicipalidad As Int32, ByVal Pagos As String, ByVal FechaPagoDesde As DateTime, ByVal FechaPagoHasta As DateTime) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .AppendLine(" SELECT C.Nombre, D.* FROM Deudas D ")
            ' The join matches on all three of Cuenta, IdTipoImpuesto and IdMunicipio, so a Cuenta
            ' number is paired only with the Cuentas row of the same type and municipality.
            .AppendLine("    INNER JOIN Cuentas C ON C.Cuenta = D.Cuenta")
            .AppendLine("    AND C.IdtipoImpuesto = D.IdtipoImpuesto")
            .AppendLine("    AND C.IdMunicipio = D.IdMunicipio")
            .AppendLine("   WHERE D.IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("   AND D.IdMunicipio = " & IdMunicipalidad)

            If FechaPagoDesde.Year > 1 Then
                .AppendLine("	 AND CONVERT(varchar(11), D.FechaCobro, 120) >= '" & FechaPagoDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("	 AND CONVERT(varchar(11), D.FechaCobro, 120) <= '" & FechaPagoHasta.ToString("yyyy-MM-dd") & "'")
            End If

            If Pagos <> "TODOS" Then
                .AppendLine("      AND (D.ImporteCobrado  " & IIf(Pagos = "SI", "<> 0", " = 0 or D.ImporteCobrado is null").ToString() & ")")
            End If

        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Builds its filter from optional arguments: a date range when FechaDesde has a year above 1,
    ''' text filters when the string is non-empty and numeric filters when the number is nonzero.
    ''' </summary>
    Public Function GetDeudasCartas(ByVal FechaDesde As DateTime, ByVal FechaHasta As DateTime, ByVal Origen As String, ByVal NroActa As Int32, ByVal Rebeldia As Int32, ByVal Dominio As String, ByVal Infractor As String) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("    WHERE  M.Pago <> 'True'  ")
            If FechaDesde.Year > 1 Then
                .AppendLine("	 AND CONVERT(varchar(11), M.FechaEmision, 120) >= '" & FechaDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("	 AND CONVERT(varchar(11), M.FechaEmision, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If

            If Not String.IsNullOrEmpty(Origen) Then
                ' AppendFormat adds no line break, so each optional condition begins with spaces
                ' to stay separate from the text before it.
                .AppendFormat("  AND  M.IdOrigen = '{0}'", Replace(Origen, "'", "''"))
            End If
            If NroActa <> 0 Then
                .AppendFormat("  AND  M.NumeroActa = {0}", NroActa)
            End If
            If Rebeldia <> 0 Then
                .AppendFormat("  AND  M.Rebeldia = {0}", Rebeldia)
            End If
            If Not String.IsNullOrEmpty(Dominio) Then
                .AppendFormat("  AND  M.Dominio = '{0}'", Replace(Dominio, "'", "''"))
            End If
            If Not String.IsNullOrEmpty(Infractor) Then
                ' The Infractor value is wrapped in % on both sides, so it matches as a substring
                ' anywhere in the column.
                .AppendFormat("  AND  M.Infractor  LIKE '%{0}%'", Replace(Infractor, "'", "''"))
            End If

        End With
        Return GetDataTable(stb.ToString())
    End Function


    ''' <summary>
    ''' Fetches one period by the full four-column key, including rows that are paid or written off.
    ''' </summary>
    Public Function Deudas_G1(Deuda As Long, IdTipoImpuesto As Int32, IdMunicipio As Int32, Periodo As String) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            Call SelectTexto(stb)
            .AppendLine("   WHERE Cuenta = " & Deuda)
            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
            .AppendLine("  AND Periodo = '" & Replace(Periodo, "'", "''") & "'")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Returns all periods of an account that are not written off, whether paid or not.
    ''' </summary>
    Public Function Deudas_GDesdeCuenta(Cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            Call SelectTexto(stb)

            .AppendFormat("  WHERE    Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            ' A null DarDeBaja counts as not written off, matching how SelectTexto reports null as
            ' 'False'.
            .AppendLine(" and (DarDeBaja is null or DarDeBaja = 0)")
            ' Periodo is compared as text, so ordering is by character and not by any numeric
            ' meaning.
            .AppendLine("  ORDER BY Periodo")
        End With
        Return GetDataTable(stb.ToString())
    End Function
    ''' <summary>
    ''' Same as Deudas_GDesdeCuenta but further limited to rows without a FechaPago, giving the open
    ''' periods of the account.
    ''' </summary>
    Public Function Deudas_GTotalDeuda(Cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            Call SelectTexto(stb)

            .AppendFormat("  WHERE    Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" and (DarDeBaja is null or DarDeBaja = 0)")
            .AppendLine(" AND FechaPago is null")
            .AppendLine("  ORDER BY Periodo")
        End With
        Return GetDataTable(stb.ToString())
    End Function
    ''' <summary>
    ''' Returns rows with no FechaPago for an account, including those marked as written off, unlike
    ''' Deudas_GTotalDeuda.
    ''' </summary>
    Public Function Deudas_GTotalDeudaPagos(Cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            Call SelectTexto(stb)

            .AppendFormat("  WHERE    Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" AND FechaPago is null")
            .AppendLine("  ORDER BY Periodo")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Updates every period of the account at once, since the WHERE has no Periodo condition.
    ''' </summary>
    Public Sub Deudas_UFechasCartas(Cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32, FechaCarta1 As DateTime, FechaCarta2 As DateTime, FechaCarta3 As DateTime, fechaLiquidacion As DateTime)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Append("UPDATE Deudas")
            .AppendFormat("   SET ")
            ' FechaLiquidacion is always written, so it is the first assignment and the optional
            ' ones that follow can all start with a comma.
            .AppendFormat("      FechaLiquidacion = '{0}'", ObtenerFecha(fechaLiquidacion, True))
            ' A default letter date is skipped instead of nulled, leaving the stored value in
            ' place.
            If Not FechaCarta1 = Nothing Then
                .AppendFormat("      ,FechaCarta1 = '{0}'", ObtenerFecha(FechaCarta1, True))
            End If

            If Not FechaCarta2 = Nothing Then
                .AppendFormat("      ,FechaCarta2 = '{0}'", ObtenerFecha(FechaCarta2, True))
            End If

            If Not FechaCarta3 = Nothing Then
                .AppendFormat("      ,FechaCarta3 = '{0}'", ObtenerFecha(FechaCarta3, True))
            End If
            .AppendFormat("  WHERE    Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With
        Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Clears one letter date on every period of the account. Codes 50 or 100 clear FechaCarta1, 51
    ''' or 200 FechaCarta2, 52 or 300 FechaCarta3.
    ''' </summary>
    Public Sub Deudas_UCancelaFechaCarta(cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32, numeroCarta As Int32)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Append("UPDATE Deudas")
            .AppendFormat("   SET ")
            ' The accepted codes fall into exactly one branch, so the SET list holds a single
            ' assignment and needs no comma; numeroCarta 200 yields SET FechaCarta2 = null.
            If numeroCarta = 50 Or numeroCarta = 100 Then
                .Append("      FechaCarta1 = null")
            End If

            If numeroCarta = 51 Or numeroCarta = 200 Then
                .Append("      FechaCarta2 = null")
            End If

            If numeroCarta = 52 Or numeroCarta = 300 Then
                .Append("      FechaCarta3 = null")
            End If
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With
        Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Returns 0 when no row has the four-column key and the stored Cuenta when exactly one does;
    ''' more than one row is treated as an error.
    ''' </summary>
    Public Function Deudas_Existe(ByVal cuenta As Int64, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Periodo As String) As Int64
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT Cuenta")
            .AppendLine(" FROM Deudas")
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine("   AND Periodo = '" & Replace(Periodo, "'", "''") & "'")
        End With
        dim dt As DataTable = GetDataTable(stb.ToString())
        If dt.Rows.Count = 0 Then
            return 0
        ElseIf dt.Rows.Count = 1 Then
            ' The Cuenta value is parsed back from its text form, so the caller receives the same
            ' number it passed in.
            Return Int64.Parse(dt.Rows(0)("Cuenta").ToString())
        Else
            ' Duplicate rows for one key raise an exception that reports how many were found.
            Throw New Exception ("Existen " & dt.Rows.Count.ToString() & " registros para la Cuenta " & cuenta.ToString() & "en el Periodo '" & Periodo & "'")
        End If
    End Function
    
    ''' <summary>
    ''' Same query and duplicate rule as Deudas_Existe, returning True or False instead of the
    ''' account number.
    ''' </summary>
    Public Function Deudas_ExistePeriodo(ByVal cuenta As Int64, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Periodo As String) As Boolean
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT Cuenta")
            .AppendLine(" FROM Deudas")
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine("   AND Periodo = '" & Replace(Periodo, "'", "''") & "'")
        End With
        dim dt As DataTable = GetDataTable(stb.ToString())
        If dt.Rows.Count = 0 Then
            return False
        ElseIf dt.Rows.Count = 1 Then
            Return True
        Else
            Throw New Exception ("Existen " & dt.Rows.Count.ToString() & " registros para la Cuenta " & cuenta.ToString() & "en el Periodo '" & Periodo & "'")
        End If
    End Function
    
    ''' <summary>
    ''' Records a payment: marks the row written off, stores FechaPago and the collected Importe.
    ''' </summary>
    Public Sub Deudas_UInforme(cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32, Periodo As String, Importe As Decimal, FechaPago As DateTime)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Append("UPDATE Deudas SET ")
            .Append(" DarDeBaja = 'True'")
            .Append(" ,FechaPago = '" & ObtenerFecha(FechaPago, True) & "'")
            .Append(" ,ImporteCobrado = " & Importe.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            ' Only the exact text CONV. followed by two spaces omits the period filter, which
            ' applies the payment to every row of the account.
            If Not Periodo = "CONV.  " Then
                ' Periodo is rebuilt as its first four characters, a slash and its last three
                ' characters before matching; 1234567 becomes 1234/567.
                .AppendLine("   AND Periodo = '" & Replace(Left(Periodo.ToString(), 4) & "/" & Right(Periodo.ToString(), 3), "'", "''") & "'")
            Else
                .Append("")
            End If
        End With
        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Deudas")
    End Sub

    ''' <summary>
    ''' Returns every not-written-off row of an account; the Periodo argument is not part of the
    ''' query.
    ''' </summary>
    Public Function Deudas_GPeriodosPendientes(ByVal cuenta As Int64, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Periodo As String) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" and (DarDeBaja is null or DarDeBaja = 0)")

            ' SQL Server sorts nulls first in ascending order, so periods without a FechaPago come
            ' before paid ones.
            .AppendLine("  ORDER BY FechaPago ASC")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Deletes by three columns only, so every period of the account for that type and municipality
    ''' is removed.
    ''' </summary>
    Public Sub Deudas_DPagos(cuenta As Int64, IdTipoImpuesto As Int32, IdMunicipio As Int32, Periodo As String)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Append("DELETE FROM Deudas")
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With
        Execute(stb.ToString)
    End Sub
#End Region

    ''' <summary>
    ''' Clears FechaUltimaModificacion on every row of one type and municipality, making all of them
    ''' targets for the next ActualizarFechaPago call.
    ''' </summary>
    Public Sub ActualizarFechaUltimaModificacion(ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("UPDATE Deudas")
            .AppendLine(" SET FechaUltimaModificacion = NULL ")
            .AppendFormat("      WHERE IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With

        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Deudas")
    End Sub

    ''' <summary>
    ''' Marks as collected every row of one type and municipality whose FechaUltimaModificacion is
    ''' null.
    ''' </summary>
    Public Sub ActualizarFechaPago(ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("UPDATE Deudas")
            ' DateTime.Now is the local clock of the process running this code, not the database
            ' server's time.
            .AppendFormat(" SET  FechaCobro = '{0}' ", DateTime.Now.ToString("yyyyMMdd HH:mm:ss"))
            ' The collected amount is copied from the row's own Importe1 column, not passed in, so
            ' each row gets its own value.
            .AppendFormat(" ,ImporteCobrado = Importe1 ")
            .AppendFormat(" ,DarDeBaja = 'True' ")
            ' Setting FechaUltimaModificacion removes the row from the null filter below, so a
            ' second call leaves it alone until ActualizarFechaUltimaModificacion or a null-date
            ' insert or update clears it again.
            .AppendFormat(" ,FechaUltimaModificacion = '{0}' ", DateTime.Now.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("      WHERE IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" AND FechaUltimaModificacion IS NULL")
        End With

        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Deudas")
    End Sub

End Class
