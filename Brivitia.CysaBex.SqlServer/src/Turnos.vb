''' <summary>
''' Reads and writes the Turnos table. Its column names come from the ToString of
''' Entidades.Turno.Columnas members, so the SQL text follows those names. Statements are built as
''' text and run with the inherited Execute or GetDataTable, with dates written as yyyyMMdd and
''' times as HH:mm:ss. A delete finds its turno by Fecha and Hora, while marking a turno effective
''' finds it by boat and turno type. Both GetPorRangoFechas overloads join Clientes and
''' Embarcaciones to add names, and the second also takes optional filters.
''' </summary>
Public Class Turnos
    Inherits Comunes


#Region "Constructor"
    Public Sub New(ByVal da As Datos.DataAccess)
        MyBase.New(da)
    End Sub
#End Region

#Region "Metodos de instancia"

#Region "Insert"
    ''' <summary>
    ''' Inserts one turno from the entity. The boat and client ids are read through res.Embarcacion
    ''' and res.Cliente, so both must be set or the property access throws. The fragments are joined
    ''' with Append and no line breaks, so each one starts with spaces to keep SQL words apart.
    ''' </summary>
    Public Sub Turnos_I(ByVal res As Entidades.Turno)
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            .Append("INSERT INTO Turnos ")
            .AppendFormat("      ({0}", Entidades.Turno.Columnas.Fecha.ToString)
            .AppendFormat("      ,{0}", Entidades.Turno.Columnas.Hora.ToString)
            .AppendFormat("      ,{0}", Entidades.Turno.Columnas.IdEmbarcacion.ToString)
            .AppendFormat("      ,{0}", Entidades.Turno.Columnas.IdCliente.ToString)
            .AppendFormat("      ,{0}", Entidades.Turno.Columnas.IdTipoTurno.ToString)
            .AppendFormat("      ,{0}", Entidades.Turno.Columnas.esEfectivo.ToString)
            .AppendFormat("      ,{0}", Entidades.Turno.Columnas.Observacion.ToString)
            .Append("           )")
            .Append("     VALUES")
            ' SQL Server reads yyyyMMdd the same way under any language setting, and the time is
            ' zero-padded, so 9:05 is written as 09:05:00.
            .AppendFormat("           ('{0}'", res.Fecha.ToString("yyyyMMdd"))
            .AppendFormat("           ,'{0}'", res.Hora.ToString("HH:mm:ss"))
            .AppendFormat("           ,{0}", res.Embarcacion.IdEmbarcacion)
            .AppendFormat("           ,{0}", res.Cliente.IdCliente)
            .AppendFormat("           ,'{0}'", Escapar(res.IdTipoTurno))
            .AppendFormat("           ,'{0}'", res.EsEfectivo)
            .AppendFormat("           ,'{0}'", Escapar(res.Observacion))
            .Append("           )")
        End With
        ' Sincroniza_I receives the same SQL text only after the insert has run, so it is not
        ' reached when Execute throws.
        Execute(sbSql.ToString)
        Sincroniza_I(sbSql.ToString, "Turnos")
    End Sub
#End Region
#Region "Update"
    Public Sub Turnos_U(ByVal res As Entidades.Turno)
    End Sub
    ''' <summary>
    ''' Marks as effective each turno of the given boat and type that is still 'False'. Rows already
    ''' 'True' do not match, so a second call changes nothing. The flag is both compared and set as
    ''' the text 'True' or 'False'.
    ''' </summary>
    Public Sub Turnos_UEstado(ByVal IdEmbarcacion As Long, ByVal IdTipoTurno As String)
        Dim sbSql As New System.Text.StringBuilder("")
        sbSql.Length = 0
        With sbSql
            .AppendLine("UPDATE Turnos")
            ' Only the SET line ends with a line break; the WHERE and AND fragments rely on their
            ' leading spaces to stay separate.
            .AppendFormat("   SET {0} = 'True'", Entidades.Turno.Columnas.esEfectivo.ToString).AppendLine()
            .AppendFormat(" WHERE {0} = {1}", Entidades.Turno.Columnas.IdEmbarcacion.ToString, IdEmbarcacion)
            .AppendFormat("   AND {0} = '{1}'", Entidades.Turno.Columnas.IdTipoTurno.ToString, Escapar(IdTipoTurno))
            .AppendFormat("   AND {0} = 'False'", Entidades.Turno.Columnas.esEfectivo.ToString)
        End With
        Execute(sbSql.ToString)
    End Sub
#End Region
#Region "Delete"
    ''' <summary>
    ''' Deletes by Fecha and Hora only, so every turno at that date and time is removed, whatever
    ''' its boat or client.
    ''' </summary>
    Public Sub Turnos_D(ByVal res As Entidades.Turno)
        Dim sbSql As New System.Text.StringBuilder("")
        With sbSql
            .Append("DELETE Turnos ")
            .AppendFormat(" WHERE Fecha = '{0}'", res.Fecha.ToString("yyyyMMdd"))
            .AppendFormat("   AND Hora = '{0}'", res.Hora.ToString("HH:mm:ss"))
        End With
        Execute(sbSql.ToString)
    End Sub
#End Region
#Region "Get"
    ''' <summary>
    ''' Lists turnos from Desde to Hasta, both days included, with client and boat names. Only the
    ''' date part of each bound is written, so their times of day play no part. The LEFT JOINs keep
    ''' turnos whose client or boat is missing, with NULL names.
    ''' </summary>
    Public Function GetPorRangoFechas(Desde As Date, Hasta As Date) As DataTable
        Dim sbSql As New System.Text.StringBuilder()
        With sbSql
            .Length = 0
            .AppendLine("SELECT T." & Entidades.Turno.Columnas.Fecha.ToString)
            .AppendLine("      ,T." & Entidades.Turno.Columnas.Hora.ToString)
            .AppendLine("      ,T." & Entidades.Turno.Columnas.IdEmbarcacion.ToString)
            .AppendLine("      ,E." & Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString)
            .AppendLine("      ,T." & Entidades.Turno.Columnas.IdCliente.ToString)
            .AppendLine("      ,C." & Entidades.Cliente.Columnas.NombreCliente.ToString)
            .AppendLine("      ,T." & Entidades.Turno.Columnas.IdTipoTurno.ToString)
            .AppendLine("      ,T." & Entidades.Turno.Columnas.esEfectivo.ToString)
            .AppendLine("      ,T." & Entidades.Turno.Columnas.Observacion.ToString)
            .AppendLine("  FROM Turnos T")
            .AppendLine("  LEFT JOIN Clientes C ON C." & Entidades.Turno.Columnas.IdCliente.ToString & " = T." & Entidades.Turno.Columnas.IdCliente.ToString)
            .AppendLine("  LEFT JOIN Embarcaciones E ON E." & Entidades.Turno.Columnas.IdEmbarcacion.ToString & " = T." & Entidades.Turno.Columnas.IdEmbarcacion.ToString)
            .AppendLine(" WHERE T." & Entidades.Turno.Columnas.Fecha.ToString & " >= '" + Desde.ToString("yyyyMMdd") + "'")
            .AppendLine("   AND T." & Entidades.Turno.Columnas.Fecha.ToString & " <= '" + Hasta.ToString("yyyyMMdd") + "'")
            .AppendLine(" ORDER BY " + Entidades.Turno.Columnas.Fecha.ToString)
            .AppendLine("        , " + Entidades.Turno.Columnas.Hora.ToString)
        End With
        Return GetDataTable(sbSql.ToString)
    End Function
    ''' <summary>
    ''' Lists turnos between two moments, with optional filters. A codEmbarcacion or codCliente of
    ''' zero or less, or a tipoTurno or esEfectivo that is Nothing or empty, leaves that filter out.
    ''' For example, codCliente 0 with tipoTurno set filters by type only.
    ''' </summary>
    Public Function GetPorRangoFechas(Desde As Date, Hasta As Date, codEmbarcacion As Long, codCliente As Long, tipoTurno As String, esEfectivo As String) As DataTable
        Dim sbSql As New System.Text.StringBuilder()
        With sbSql
            .Length = 0
            .AppendLine("SELECT T." & Entidades.Turno.Columnas.Fecha.ToString)
            ' Hora comes back as the first five characters of its text form, still named Hora.
            .AppendLine("      ,CONVERT(varchar(5), T." & Entidades.Turno.Columnas.Hora.ToString & ") AS Hora")
            .AppendLine("      ,T." & Entidades.Turno.Columnas.IdEmbarcacion.ToString)
            .AppendLine("      ,E." & Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString)
            .AppendLine("      ,E." & Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString)
            .AppendLine("      ,T." & Entidades.Turno.Columnas.IdCliente.ToString)
            .AppendLine("      ,C." & Entidades.Cliente.Columnas.IdCliente.ToString)
            .AppendLine("      ,C." & Entidades.Cliente.Columnas.NombreCliente.ToString)
            .AppendLine("      ,T." & Entidades.Turno.Columnas.IdTipoTurno.ToString)
            .AppendLine("      ,T." & Entidades.Turno.Columnas.esEfectivo.ToString)
            .AppendLine("      ,T." & Entidades.Turno.Columnas.Observacion.ToString)
            .AppendLine("  FROM Turnos T")
            .AppendLine("  LEFT JOIN Embarcaciones E ON E." & Entidades.Turno.Columnas.IdEmbarcacion.ToString & " = T." & Entidades.Turno.Columnas.IdEmbarcacion.ToString)
            .AppendLine("  LEFT JOIN Clientes C ON C." & Entidades.Turno.Columnas.IdCliente.ToString & " = T." & Entidades.Turno.Columnas.IdCliente.ToString)
            ' The range test joins each row's Fecha and Hora into text and compares it with Desde
            ' and Hasta written as yyyy-MM-dd HH:mm, so unlike the other overload the times of the
            ' bounds count, down to the minute.
            .AppendLine(" WHERE CONVERT(varchar(11), T." & Entidades.Turno.Columnas.Fecha.ToString & ", 120) + ' ' + CONVERT(varchar(5), T." & Entidades.Turno.Columnas.Hora.ToString & ") >= '" + Desde.ToString("yyyy-MM-dd HH:mm") + "'")
            .AppendLine("   AND CONVERT(varchar(11), T." & Entidades.Turno.Columnas.Fecha.ToString & ", 120) + ' ' + CONVERT(varchar(5), T." & Entidades.Turno.Columnas.Hora.ToString & ") <= '" + Hasta.ToString("yyyy-MM-dd HH:mm") + "'")
            ' The boat and client filters test the joined E and C ids, so once a filter is set,
            ' turnos whose boat or client has no match drop out despite the LEFT JOIN.
            If codEmbarcacion > 0 Then
                .AppendLine("   AND E." & Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString & " = " + codEmbarcacion.ToString)
            End If
            If codCliente > 0 Then
                .AppendLine("   AND C." & Entidades.Cliente.Columnas.IdCliente.ToString & " = " + codCliente.ToString)
            End If
            If Not String.IsNullOrEmpty(tipoTurno) Then
                .AppendLine("   AND T." & Entidades.Turno.Columnas.IdTipoTurno.ToString & " = '" + Escapar(tipoTurno) + "'")
            End If
            ' esEfectivo is compared as quoted text, such as 'True'.
            If Not String.IsNullOrEmpty(esEfectivo) Then
                .AppendLine("   AND T." & Entidades.Turno.Columnas.esEfectivo.ToString & " = '" + Escapar(esEfectivo) + "'")
            End If
            .AppendLine(" ORDER BY " + Entidades.Turno.Columnas.Fecha.ToString)
            .AppendLine("        , " + Entidades.Turno.Columnas.Hora.ToString)
        End With
        Return GetDataTable(sbSql.ToString)
    End Function
#End Region

#End Region

End Class
