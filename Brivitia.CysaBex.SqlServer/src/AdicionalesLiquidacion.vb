' Builds SQL text for the AdicionalesLiquidacion table and runs it through the Execute and
' GetDataTable members inherited from Brivitia.SqlServer.Comunes, which receives the data access
' object from the constructor. Insert and update take values from an AdicionalLiquidacion entity.
' Column names come from that entity's Columnas enum, and text values are quote-doubled by
' EscaparTexto. Every read starts with SelectTexto, which writes a shared SELECT joined to
' Productos, and then appends its own WHERE or ORDER BY. GetCodigoMaximo reads the highest stored
' id, or 0 when there is none.
Imports System.Globalization
Imports System.Text
Imports Brivitia.CysaBex.Entidades

Public Class AdicionalesLiquidacion
    Inherits Brivitia.SqlServer.Comunes

    Sub New(da As Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Accepts a name only if it matches a member of AdicionalLiquidacion.Columnas, ignoring case,
    ''' so "monto" passes as Monto. Null or empty returns False before the enum is scanned.
    ''' </summary>
    Private Shared Function EsColumnaAdicional(columna As String) As Boolean
        If String.IsNullOrEmpty(columna) Then
            Return False
        End If
        Return Array.Exists([Enum].GetNames(GetType(AdicionalLiquidacion.Columnas)),
                            Function(n) String.Equals(n, columna, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' literal, e.g. O'Brien becomes
    ''' O''Brien. Nothing is passed back as Nothing, because callers inside IIf evaluate this even
    ''' when the value is absent.
    ''' </summary>
    Private Shared Function EscaparTexto(valor As String) As String
        If valor Is Nothing Then
            Return Nothing
        End If
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Writes one INSERT whose column list and VALUES list must keep the same eleven positions in
    ''' the same order.
    ''' </summary>
    Public Sub AdicionalesLiquidacion_I(en As Brivitia.CysaBex.Entidades.AdicionalLiquidacion)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("INSERT INTO AdicionalesLiquidacion")
            .AppendFormat(" ({0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10}) ", AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString, AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString, AdicionalLiquidacion.Columnas.Monto.ToString, AdicionalLiquidacion.Columnas.Activo.ToString, AdicionalLiquidacion.Columnas.ImprimeVoucher.ToString, AdicionalLiquidacion.Columnas.CantidadMeses.ToString, AdicionalLiquidacion.Columnas.ModificaImporte.ToString, AdicionalLiquidacion.Columnas.CantidadCuotas.ToString, AdicionalLiquidacion.Columnas.CuotaActual.ToString, AdicionalLiquidacion.Columnas.ModificaCantidad.ToString, AdicionalLiquidacion.Columnas.IdProducto.ToString).AppendLine()
            .AppendLine(" VALUES ")
            ' Invariant culture makes Monto print with a period as the decimal separator. For
            ' example, 1234.5 stays 1234.5 instead of 1234,5, and a comma would split it into two
            ' values.
            .AppendFormat(CultureInfo.InvariantCulture, " ({0}, '{1}', {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10})",
                          en.IdAdicionalLiquidacion,
                          EscaparTexto(en.NombreAdicionalLiquidacion),
                          en.Monto,
                          GetStringFromBoolean(en.Activo),
                          GetStringFromBoolean(en.ImprimeVoucher),
                          GetStringFromNullable(Me, en.CantidadMeses),
                          GetStringFromBoolean(en.ModificaImporte),
                          GetStringFromNullable(Me, en.CantidadCuotas),
                          IIf(en.CantidadCuotas.HasValue, "0", "NULL").ToString(),
                          GetStringFromBoolean(en.ModificaCantidad),
                          IIf(String.IsNullOrWhiteSpace(en.IdProducto), "NULL", "'" & EscaparTexto(en.IdProducto) & "'")).AppendLine()
        End With
        Execute(stb.ToString())
    End Sub

    ''' <summary>
    ''' Overwrites every column except the id with the entity's values, so fields left null in the
    ''' entity become NULL in the row.
    ''' </summary>
    Public Sub AdicionalesLiquidacion_U(en As Brivitia.CysaBex.Entidades.AdicionalLiquidacion)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("UPDATE AdicionalesLiquidacion SET ")
            .AppendFormat("   {0} = '{1}',", AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString(), EscaparTexto(en.NombreAdicionalLiquidacion)).AppendLine()
            .AppendFormat(CultureInfo.InvariantCulture, "   {0} =  {1},", AdicionalLiquidacion.Columnas.Monto.ToString(), en.Monto).AppendLine()
            .AppendFormat("   {0} =  {1},", AdicionalLiquidacion.Columnas.Activo.ToString(), GetStringFromBoolean(en.Activo)).AppendLine()
            .AppendFormat("   {0} =  {1},", AdicionalLiquidacion.Columnas.ImprimeVoucher.ToString(), GetStringFromBoolean(en.ImprimeVoucher)).AppendLine()
            .AppendFormat("   {0} =  {1},", AdicionalLiquidacion.Columnas.CantidadMeses.ToString(), GetStringFromNullable(Me, en.CantidadMeses)).AppendLine()
            .AppendFormat("   {0} =  {1},", AdicionalLiquidacion.Columnas.ModificaImporte.ToString(), GetStringFromBoolean(en.ModificaImporte)).AppendLine()
            .AppendFormat("   {0} =  {1},", AdicionalLiquidacion.Columnas.CantidadCuotas.ToString(), GetStringFromNullable(Me, en.CantidadCuotas)).AppendLine()
            ' CuotaActual is kept only while CantidadCuotas has a value. Without an installment
            ' count it is reset to NULL.
            .AppendFormat("   {0} =  {1},", AdicionalLiquidacion.Columnas.CuotaActual.ToString(), IIf(en.CantidadCuotas.HasValue, en.CuotaActual, "NULL").ToString).AppendLine()
            .AppendFormat("   {0} =  {1},", AdicionalLiquidacion.Columnas.ModificaCantidad.ToString(), GetStringFromBoolean(en.ModificaCantidad)).AppendLine()
            .AppendFormat("   {0} =  {1} ", AdicionalLiquidacion.Columnas.IdProducto.ToString(), IIf(String.IsNullOrWhiteSpace(en.IdProducto), "NULL", "'" & EscaparTexto(en.IdProducto) & "'")).AppendLine()
            .AppendFormat(" WHERE {0} = {1}", AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString(), en.IdAdicionalLiquidacion)
        End With
        Execute(stb.ToString())
    End Sub

    ''' <summary>
    ''' Changes only CuotaActual for one id and leaves the other columns as they are.
    ''' </summary>
    Public Sub AdicionalesLiquidacion_U(idAdicionalLiquidacion As Integer, cuotaActual As Integer)
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("UPDATE AdicionalesLiquidacion SET ")
            .AppendFormat("   {0} =  {1}", AdicionalLiquidacion.Columnas.CuotaActual.ToString(), cuotaActual).AppendLine()
            .AppendFormat(" WHERE {0} = {1}", AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString(), idAdicionalLiquidacion)
        End With

        Execute(stb.ToString())
    End Sub

    ''' <summary>
    ''' Only IdAdicionalLiquidacion is read from the entity; the rest of it has no effect on which
    ''' row is deleted.
    ''' </summary>
    Public Sub AdicionalesLiquidacion_D(en As Brivitia.CysaBex.Entidades.AdicionalLiquidacion)
        Dim stb As New StringBuilder("")
        With stb
            .Append("DELETE FROM AdicionalesLiquidacion")
            .AppendFormat(" WHERE {0} = {1}", AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString(), en.IdAdicionalLiquidacion)
        End With
        Execute(stb.ToString())
    End Sub

    ''' <summary>
    ''' Clears the builder first, so callers must call this before appending filters, or their text
    ''' is lost. The LEFT JOIN keeps rows with no matching product, and NombreProducto comes back
    ''' NULL for them.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)
        With stb
            .Length = 0
            .AppendFormat("SELECT {0}.{1}, {0}.{2}, {0}.{3}, {0}.{4}, {0}.{5}, {0}.{6}, {0}.{7}, {0}.{8}, {0}.{9}, {0}.{10}, {0}.{11}, P.{12}",
                          "AL", AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString, AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString, AdicionalLiquidacion.Columnas.Monto.ToString, AdicionalLiquidacion.Columnas.Activo.ToString, AdicionalLiquidacion.Columnas.ImprimeVoucher.ToString, AdicionalLiquidacion.Columnas.CantidadMeses.ToString, AdicionalLiquidacion.Columnas.ModificaImporte.ToString, AdicionalLiquidacion.Columnas.CantidadCuotas.ToString, AdicionalLiquidacion.Columnas.CuotaActual.ToString, AdicionalLiquidacion.Columnas.ModificaCantidad.ToString, AdicionalLiquidacion.Columnas.IdProducto.ToString, Brivitia.Entidades.Producto.Columnas.NombreProducto.ToString).AppendLine()
            .AppendFormat(" FROM AdicionalesLiquidacion AS {0}", "AL").AppendLine()
            .AppendFormat(" LEFT JOIN Productos AS P ON P.IdProducto = AL.IdProducto").AppendLine()
        End With
    End Sub

    ''' <summary>
    ''' Returns every row, sorted by name.
    ''' </summary>
    Public Function AdicionalesLiquidacion_GA() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendFormat(" ORDER BY {0}.{1} ", "AL", AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString)
        End With
        Return GetDataTable(stb.ToString())
    End Function

    Public Function AdicionalesLiquidacion_G(idAdicionalLiquidacion As Integer?, nombreAdicionalLiquidacion As String) As DataTable
        Dim stb As New StringBuilder("")

        With stb

            SelectTexto(stb)

            ' The always-true condition lets each optional filter below begin with AND, whether or
            ' not an earlier one was added.
            .AppendLine(" WHERE 1 = 1")
            If idAdicionalLiquidacion.HasValue Then
                .AppendFormat("   AND {0}.{1} = {2}", "AL", AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString(), idAdicionalLiquidacion.Value).AppendLine()
            End If
            If Not String.IsNullOrWhiteSpace(nombreAdicionalLiquidacion) Then
                ' Matches the text anywhere in the name. Only quotes are escaped, so % or _ typed
                ' by the caller still act as LIKE wildcards.
                .AppendFormat("   AND {0}.{1} LIKE '%{2}%'", "AL", AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString(), EscaparTexto(nombreAdicionalLiquidacion)).AppendLine()
            End If
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Filters on the id alone and returns an empty table when no row has it.
    ''' </summary>
    Public Function AdicionalesLiquidacion_G1(idAdicionalLiquidacion As Integer) As DataTable

        Dim stb As New StringBuilder("")

        With stb

            SelectTexto(stb)

            .AppendFormat(" WHERE {0}.{1} = {2}", "AL", AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString(), idAdicionalLiquidacion)
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Only NombreProducto is searched on the Productos alias. Any other name must be a Columnas
    ''' member, and unknown names throw ArgumentException before any SQL is built.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable

        If columna = Brivitia.Entidades.Producto.Columnas.NombreProducto.ToString() Then
            columna = "P." + columna
        ElseIf EsColumnaAdicional(columna) Then
            columna = "AL." + columna
        Else
            Throw New ArgumentException("Columna de búsqueda no válida.", NameOf(columna))
        End If

        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendFormat("  WHERE {0} LIKE '%{1}%' ", columna, EscaparTexto(valor))
        End With

        Return GetDataTable(stb.ToString())

    End Function

    Public Function AdicionalesLiquidacionModificaImporte(idAdicionalLiquidacion As Integer, nombreAdicionalLiquidacion As String) As DataTable

        Dim stb As New StringBuilder("")

        With stb

            SelectTexto(stb)

            ' Keeps only rows where at least one of ModificaImporte or ModificaCantidad holds the
            ' value GetStringFromBoolean gives for True.
            .AppendFormat(" WHERE ({0}.{1} = {2} OR {0}.{3} = {2})", "AL", AdicionalLiquidacion.Columnas.ModificaImporte.ToString(), GetStringFromBoolean(True), AdicionalLiquidacion.Columnas.ModificaCantidad.ToString())
            ' An id of zero or below means no id filter.
            If idAdicionalLiquidacion > 0 Then
                .AppendFormat("   AND {0}.{1} = {2}", "AL", AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString(), idAdicionalLiquidacion)
            End If
            If Not String.IsNullOrWhiteSpace(nombreAdicionalLiquidacion) Then
                ' Without added % signs this LIKE matches the whole name, for example 'Seguro'
                ' does not match 'Seguro extra'. Wildcards apply only if the caller includes them.
                .AppendFormat("   AND {0}.{1} LIKE '{2}'", "AL", AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString(), EscaparTexto(nombreAdicionalLiquidacion))
            End If

        End With

        Return GetDataTable(stb.ToString())
    End Function

    Public Function GetCodigoMaximo() As Integer
        Dim lb As String = "maximo"
        ' The alias lets the result column be read by the name held in lb.
        Dim dt As DataTable = GetDataTable(String.Format("SELECT MAX({1}) as {0} FROM AdicionalesLiquidacion", lb, AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString()))
        Dim valor = 0
        ' On an empty table MAX yields NULL. That value arrives as DBNull, fails this check, and
        ' so the function returns 0.
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)(lb)) AndAlso Not String.IsNullOrEmpty(dt.Rows(0)(lb).ToString()) AndAlso IsNumeric(dt.Rows(0)(lb).ToString()) Then
            valor = Integer.Parse(dt.Rows(0)(lb).ToString())
        End If
        Return valor
    End Function


End Class
