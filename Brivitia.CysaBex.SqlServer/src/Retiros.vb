' Reads withdrawal records from Retiros in the same shape as Recepciones, with three extra
' columns: Tipo, IdMotivoRetiro and DocumentoAduanero. SelectTexto resets the builder and writes
' the SELECT list, and each reader appends FROM Retiros R and its conditions. GetPorRangoFechas
' adds the reason name from MotivosRetiros plus client and boat details. GetProximoId gives the
' next Numero.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

Public Class Retiros
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructor"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#End Region

#Region "Uso General"

    Public Sub Retiros_I(res As Entidades.Reserva)
        Throw New Exception("Implementado en Embarcaciones")
    End Sub


    Public Sub Retiros_U(res As Entidades.Reserva)
        Throw New Exception("Implementado en Embarcaciones")
    End Sub


    Public Sub Retiros_D(ByVal IdReserva As Long)
        Throw New Exception("Implementado en Embarcaciones")
    End Sub

    ''' <summary>
    ''' Column names are the Retiro.Columnas member names, so each member listed here needs a
    ''' Retiros column of the same name.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)

        stb.Length = 0
        With stb
            .AppendLine("SELECT  R." + Retiro.Columnas.IdRetiro.ToString)
            .AppendLine("      , R." + Retiro.Columnas.Numero.ToString)
            .AppendLine("      , R." + Retiro.Columnas.Fecha.ToString)
            .AppendLine("      , R." + Retiro.Columnas.Hora.ToString)
            .AppendLine("      , R." + Retiro.Columnas.IdEmbarcacion.ToString)
            .AppendLine("      , R." + Retiro.Columnas.IdCliente.ToString)
            .AppendLine("      , R." + Retiro.Columnas.IdDeposito.ToString)
            .AppendLine("      , R." + Retiro.Columnas.CantAmarraMetros.ToString)
            .AppendLine("      , R." + Retiro.Columnas.NroParteProA.ToString)
            .AppendLine("      , R." + Retiro.Columnas.MesesCorrespondeProA.ToString)
            .AppendLine("      , R." + Retiro.Columnas.ImporteProA.ToString)
            .AppendLine("      , R." + Retiro.Columnas.Observaciones.ToString)
            .AppendLine("      , R." + Retiro.Columnas.Tipo.ToString)
            .AppendLine("      , R." + Retiro.Columnas.IdMotivoRetiro.ToString)
            .AppendLine("      , R." + Retiro.Columnas.DocumentoAduanero.ToString)
        End With

    End Sub

    Public Function Retiros_GA() As DataTable

        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        stb.AppendLine(" FROM Retiros R")

        Return Me.GetDataTable(stb.ToString)

    End Function

    Public Function Retiros_G1(ByVal idRetiro As Long) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" FROM Retiros R")
            ' AppendFormat writes no line break; the space before ORDER BY keeps the two clauses
            ' apart.
            .AppendFormat(" WHERE {0} = {1}", Retiro.Columnas.IdRetiro.ToString, idRetiro)
            .AppendLine(" ORDER BY R." + Recepcion.Columnas.Fecha.ToString + " DESC")
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function


    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        ' The column is qualified with R. and bracketed, with any ] doubled. valor below has its
        ' quotes doubled and is matched anywhere in the column, with % and _ keeping their LIKE
        ' meaning.
        columna = "R.[" + Replace(columna, "]", "]]") + "]"
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" FROM Retiros R")
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Returns MAX(Numero) + 1, so 41 gives 42. On an empty table NULL comes back as empty text,
    ''' which gives 1.
    ''' </summary>
    Public Function GetProximoId() As Long
        Dim stb As New StringBuilder

        With stb
            .Append("SELECT MAX(" + Retiro.Columnas.Numero.ToString + ") NRO")
            .Append(" FROM Retiros")
        End With

        Dim dt As DataTable = Me.GetDataTable(stb.ToString)

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0).Item("NRO").ToString) Then
                Return Long.Parse(dt.Rows(0).Item("NRO").ToString) + 1
            Else
                Return 1
            End If
        Else
            Return 1
        End If

    End Function

    ''' <summary>
    ''' Filters on an inclusive date range on Fecha, then on optional conditions. Each of these
    ''' skips its condition: an empty or Nothing idTipoRetiro, an idMotivoRetiro of zero or less,
    ''' and a codigoCliente or codigoEmbarcacion of zero or less.
    ''' </summary>
    Public Function GetPorRangoFechas(ByVal Desde As Date, ByVal Hasta As Date, ByVal codigoCliente As Long, ByVal codigoEmbarcacion As Long, ByVal idTipoRetiro As String, ByVal idMotivoRetiro As Integer) As DataTable
        Dim stb As New StringBuilder

        With stb
            SelectTexto(stb)
            ' Motivo is NULL for withdrawals whose reason has no row in MotivosRetiros, because
            ' the join is LEFT.
            .AppendLine("      ,RM.NombreMotivoRetiro as Motivo")
            .AppendLine("      ,R.IdCliente")
            .AppendLine("      ,C.CodigoCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,E.CodigoEmbarcacion")
            .AppendLine("      ,E.NombreEmbarcacion")
            .AppendLine("      FROM Retiros R ")
            .AppendLine("      LEFT JOIN MotivosRetiros RM ON RM.idMotivoRetiro = R.idMotivoRetiro ")
            .AppendLine("      LEFT JOIN Embarcaciones E ON E.idEmbarcacion = R.idEmbarcacion ")
            .AppendLine("      LEFT JOIN Clientes C ON C.idCliente = R.idCliente")
            .AppendLine(" WHERE " + Retiro.Columnas.Fecha.ToString + " >= '" + Desde.ToString("yyyyMMdd HH:mm:ss") + "'")
            .AppendLine("   AND " + Retiro.Columnas.Fecha.ToString + " <= '" + Hasta.ToString("yyyyMMdd HH:mm:ss") + "'")
            If Not String.IsNullOrEmpty(idTipoRetiro) Then
                ' AppendFormat adds no line break, so the trailing space keeps the next AND apart.
                ' Quotes are doubled, so a tipo of O'X becomes 'O''X'.
                .AppendFormat("   AND R.Tipo = '{0}' ", Replace(idTipoRetiro, "'", "''"))
            End If
            If idMotivoRetiro > 0 Then
                .AppendFormat("   AND R.IdMotivoRetiro = {0} ", idMotivoRetiro)
            End If
            ' Filtering on the joined code drops rows whose client or boat was not found, since
            ' NULL never equals a value.
            If codigoCliente > 0 Then
                .AppendLine("   AND C." + Cliente.Columnas.CodigoCliente.ToString + " = " + codigoCliente.ToString)
            End If
            If codigoEmbarcacion > 0 Then
                .AppendLine("   AND E." + Embarcacion.Columnas.CodigoEmbarcacion.ToString + " = " + codigoEmbarcacion.ToString)
            End If
            .AppendLine(" ORDER BY " + Recepcion.Columnas.Fecha.ToString)
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function
#End Region

End Class
