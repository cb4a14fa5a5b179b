' Reads reception records from Recepciones in four ways: all rows, one by id, a LIKE search on a
' named column, and a date-range listing joined to clients and boats. It also gives the next free
' Numero. Every read starts from SelectTexto, which resets the builder and writes only the SELECT
' list, so each caller appends its own FROM Recepciones R and conditions.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

Public Class Recepciones
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructor"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#End Region

#Region "Uso General"

    Public Sub Recepciones_I(res As Entidades.Reserva)
        Throw New Exception("Implementado en Embarcaciones")
    End Sub


    Public Sub Recepciones_U(res As Entidades.Reserva)
        Throw New Exception("Implementado en Embarcaciones")
    End Sub


    Public Sub Recepciones_D(ByVal IdReserva As Long)
        Throw New Exception("Implementado en Embarcaciones")
    End Sub

    ''' <summary>
    ''' Column names come from the Recepcion.Columnas member names through ToString, so each member
    ''' name must match a Recepciones column. No FROM is written here.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)

        stb.Length = 0
        With stb
            .AppendLine("SELECT  R." + Recepcion.Columnas.IdRecepcion.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.Numero.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.Fecha.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.Hora.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.IdEmbarcacion.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.IdCliente.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.IdDeposito.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.CantAmarraMetros.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.NroParteProA.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.MesesCorrespondeProA.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.ImporteProA.ToString)
            .AppendLine("      , R." + Recepcion.Columnas.Observaciones.ToString)

        End With

    End Sub

    Public Function Recepciones_GA() As DataTable

        Dim stb As New StringBuilder("")

        SelectTexto(stb)
        stb.AppendLine(" FROM Recepciones R")

        Return Me.GetDataTable(stb.ToString)

    End Function

    Public Function Recepciones_G1(ByVal idRecepcion As Long) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" FROM Recepciones R")
            ' AppendFormat adds no line break, but the leading space of the ORDER BY text keeps
            ' the tokens apart. The id column in WHERE is not qualified.
            .AppendFormat(" WHERE {0} = {1}", Recepcion.Columnas.IdRecepcion.ToString, idRecepcion)
            .AppendLine(" ORDER BY R." + Recepcion.Columnas.Fecha.ToString + " DESC")

        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        ' The column is qualified with R. and bracketed, with any ] doubled so the name stays one
        ' identifier. valor below has its quotes doubled and is matched anywhere in the column.
        columna = "R.[" + Replace(columna, "]", "]]") + "]"
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" FROM Recepciones R")
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Replace(valor, "'", "''"))
            .Append("%'")

        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Returns MAX(Numero) + 1, so 41 gives 42. On an empty table MAX is NULL, whose text is empty,
    ''' so the result is 1.
    ''' </summary>
    Public Function GetProximoId() As Long
        Dim stb As New StringBuilder

        With stb
            .Append("SELECT MAX(" + Recepcion.Columnas.Numero.ToString + ") NRO")
            .Append(" FROM Recepciones")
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
    ''' Both date bounds are inclusive and sent as text in yyyyMMdd HH:mm:ss form. A codigoCliente
    ''' or codigoEmbarcacion of zero or less adds no filter. The filters compare the client's and
    ''' boat's codes, not their ids. When one is set, rows whose LEFT JOIN found no client or boat
    ''' drop out, since NULL never equals the code.
    ''' </summary>
    Public Function GetPorRangoFechas(ByVal Desde As Date, ByVal Hasta As Date, ByVal codigoCliente As Long, ByVal codigoEmbarcacion As Long) As DataTable
        Dim stb As New StringBuilder

        With stb
            SelectTexto(stb)
            ' The client and boat columns are appended after SelectTexto's list, so they follow
            ' the reception columns in the result.
            .AppendLine("  , C." + Cliente.Columnas.CodigoCliente.ToString)
            .AppendLine("  , C." + Cliente.Columnas.NombreCliente.ToString)
            .AppendLine("  , E." + Embarcacion.Columnas.NombreEmbarcacion.ToString)
            .AppendLine("  , E." + Embarcacion.Columnas.CodigoEmbarcacion.ToString)
            .AppendLine(" FROM Recepciones R ")
            .AppendLine(" LEFT JOIN Embarcaciones E ON E.idEmbarcacion = R.idEmbarcacion ")
            .AppendLine(" LEFT JOIN Clientes C ON C.idCliente = R.idCliente ")
            .AppendLine(" WHERE " + Recepcion.Columnas.Fecha.ToString + " >= '" + Desde.ToString("yyyyMMdd HH:mm:ss") + "'")
            .AppendLine("   AND " + Recepcion.Columnas.Fecha.ToString + " <= '" + Hasta.ToString("yyyyMMdd HH:mm:ss") + "'")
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
