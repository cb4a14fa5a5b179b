' Builds SQL statements for per-rubro coparticipation rows, keyed by municipality and period, by
' pasting values into the text, and runs them through the base class. Reads come back as
' DataTables. Insert and delete run the statement first and then pass the same text, with the
' table name, to Sincroniza_I. Every string argument placed inside quotes goes through Texto
' first. The reads join Rubros, Coparticipacion, Municipios and Localidades so they can filter by
' period range, invoice data, user or municipality.
Imports System.Text
Imports System.Globalization
Public Class CoparticipacionRubros
    Inherits Comunes
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub
    ''' <summary>
    ''' Doubles each single quote, so O'Brien becomes O''Brien, which SQL reads back as one quote
    ''' inside a quoted literal. Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function Texto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Inserts one row for a municipality, rubro and period. A zero count or a zero amount is
    ''' stored as NULL rather than 0.
    ''' </summary>
    Public Sub CoparticipacionRubros_I(ByVal IdMunicipio As Integer, ByVal IdRubro As Integer, ByVal Periodo As String, ByVal CantidadBoletas As Integer, ByVal Coparticipacion As Decimal)
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("INSERT INTO CoparticipacionRubros ")
            .AppendLine("   (")
            .AppendLine("    IdMunicipio")
            .AppendLine("   ,IdRubro")
            .AppendLine("   ,Periodo")
            .AppendLine("   ,CantidadBoletas")
            .AppendLine("   ,Coparticipacion")
            .AppendLine(" ) VALUES (")
            ' AppendFormat adds no line break, so the formatted values run on together on the same
            ' line.
            .AppendFormat("    {0}  ", IdMunicipio)
            .AppendFormat("   ,{0}", IdRubro)
            .AppendFormat("   ,'{0}'", Texto(Periodo))
            If CantidadBoletas = 0 Then
                .AppendLine("   ,Null")
            Else
                .AppendFormat("   ,{0}", CantidadBoletas)
            End If
            If Coparticipacion = 0 Then
                .AppendLine("   ,Null")
            Else
                ' Invariant culture keeps a period as the decimal separator, so 1234.5 is written
                ' as 1234.5. Under a comma culture it would be 1234,5, which SQL would read as two
                ' separate values.
                .AppendFormat("   ,{0}", Coparticipacion.ToString(CultureInfo.InvariantCulture))
            End If
            .AppendFormat(")")
        End With
        ' The statement runs here before the identical text is handed to Sincroniza_I.
        MyBase.Execute(sql.ToString)
        MyBase.Sincroniza_I(sql.ToString, "CoparticipacionRubros")
    End Sub
    ''' <summary>
    ''' Removes every rubro row for one municipality and period, whatever the IdRubro.
    ''' </summary>
    Public Sub CoparticipacionRubros_D(ByVal IdMunicipio As Integer, ByVal Periodo As String)
        Dim sql As New StringBuilder("")
        With sql
            .AppendLine("DELETE FROM  ")
            .AppendLine("CoparticipacionRubros ")
            .AppendLine("WHERE  ")
            .AppendLine("IdMunicipio = " & IdMunicipio)
            .AppendLine(" AND Periodo = '" & Texto(Periodo) & "'")
        End With
        MyBase.Execute(sql.ToString)
        MyBase.Sincroniza_I(sql.ToString, "CoparticipacionRubros")
    End Sub
    Public Function CoparticipacionRubros_GetDetalle(ByVal IdMunicipio As Integer, ByVal PeriodoDesde As String, ByVal PeriodoHasta As String, ByVal FechaFactura As Date, ByVal Factura As String, ByVal Facturado As String) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            .AppendLine("SELECT  ")
            .AppendLine("    CR.IdMunicipio")
            .AppendLine("   ,CR.IdRubro")
            ' In SQL Server, SUBSTRING from 0 with length 5 yields the first four characters, and
            ' from 5 yields the rest. So '202403' is displayed as '2024 - 03'.
            .AppendLine("   ,SUBSTRING ( CR.Periodo ,0 , 5 ) " & " + ' - ' + " & "SUBSTRING ( CR.Periodo ,5 , 8 ) AS Periodo2")
            .AppendLine("   ,CR.Periodo")
            .AppendLine("   ,CR.CantidadBoletas")
            .AppendLine("   ,CR.Coparticipacion")
            .AppendLine("   ,R.NombreRubro")
            .AppendLine("FROM CoparticipacionRubros CR")
            .AppendLine(" INNER JOIN Rubros R ON R.IdRubro = CR.IdRubro ")
            .AppendLine(" INNER JOIN Coparticipacion C ON C.IdMunicipio = CR.IdMunicipio")
            .AppendLine(" AND C.Periodo = CR.Periodo")
            ' Both bounds are compared as text and are inclusive.
            .AppendLine("WHERE C.Periodo >= '" & Texto(PeriodoDesde) & "' AND C.Periodo <= '" & Texto(PeriodoHasta) & "'")
            ' Nothing for a Date is its default value, so passing the default date skips this
            ' filter. Any other date must match the stored invoice date exactly.
            If FechaFactura <> Nothing Then .AppendLine(" AND C.Fechafactura = '" & FechaFactura.ToString("yyyyMMdd HH:mm:ss", CultureInfo.InvariantCulture) & "'")
            ' Matches any invoice number that contains the given text.
            If Not String.IsNullOrEmpty(Factura) Then .AppendLine(" AND C.Factura LIKE '%" & Texto(Factura) & "%'")
            ' Zero means all municipalities.
            If IdMunicipio <> 0 Then .AppendLine(" AND C.IdMunicipio = " & IdMunicipio)
            If Facturado <> "TODOS" Then .AppendLine("      AND C.Fechafactura  " & IIf(Facturado = "SI", "is not NULL", "is NULL").ToString)
        End With

        Return MyBase.GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' Sums amounts and counts per municipality and locality over a period range taken from two
    ''' dates. For example, March 2024 to June 2024 becomes '202403' through '202406'.
    ''' </summary>
    Public Function CoparticipacionRubros_GetGestionesResumen(ByVal Usuario As String, ByVal Realizado As DateTime, ByVal idLocalidad As Integer, ByVal FechaHasta As DateTime) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            .AppendLine("SELECT CR.IdMunicipio, M.IdLocalidad, SUM(CR.Coparticipacion) AS TotalRecaudado, SUM(CR.CantidadBoletas) AS CantidadBoletas ")
            .AppendLine(" FROM CoparticipacionRubros CR ")
            .AppendLine(" INNER JOIN Coparticipacion C ON C.IdMunicipio = CR.IdMunicipio  AND C.Periodo = CR.Periodo")
            .AppendLine(" INNER JOIN Municipios M ON M.IdMunicipio = CR.IdMunicipio ")
            .AppendLine(" INNER JOIN Localidades L ON L.IdLocalidad = M.IdLocalidad")
            .AppendLine("WHERE CR.Periodo >= '" + Realizado.ToString("yyyyMM") + "' AND CR.Periodo <= '" + FechaHasta.ToString("yyyyMM") + "'")
            ' Zero or negative skips this filter.
            If idLocalidad > 0 Then
                .AppendLine("     AND M.IdMunicipio = " + idLocalidad.ToString())
            End If
            ' A null or empty user means rows from any user are included.
            If Not String.IsNullOrEmpty(Usuario) Then
                .AppendLine("    AND C.Usuario = '" + Texto(Usuario) + "'")
            End If
            .AppendLine(" GROUP BY CR.IdMunicipio, M.IdLocalidad")
        End With
        Return MyBase.GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' Returns the rubro rows for one municipality and period, sorted by rubro name.
    ''' </summary>
    Public Function CoparticipacionRubros_GetUno(ByVal IdMunicipio As Integer, ByVal Periodo As String) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            .AppendLine("SELECT  ")
            .AppendLine("    CR.IdMunicipio")
            .AppendLine("   ,CR.IdRubro")
            .AppendLine("   ,CR.Periodo")
            .AppendLine("   ,CR.CantidadBoletas")
            .AppendLine("   ,CR.Coparticipacion")
            .AppendLine("   ,R.NombreRubro")
            .AppendLine("FROM CoparticipacionRubros CR")
            .AppendLine(" INNER JOIN Rubros R ON R.IdRubro = CR.IdRubro ")
            .AppendLine("WHERE  ")
            .AppendLine("IdMunicipio = " & IdMunicipio)
            .AppendLine(" AND Periodo = '" & Texto(Periodo) & "'")
            .AppendLine(" ORDER BY R.NombreRubro")
        End With
        Return MyBase.GetDataTable(sql.ToString)
    End Function
End Class
