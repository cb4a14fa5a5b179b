' Business rules for members' current accounts. Report methods build SQL over CtasCtesSocios,
' CtasCtesSociosPagos and related tables, and the other methods delegate reads and writes to the
' data-layer class of the same name, using the DataAccess field da. Public write methods open the
' connection, begin a transaction, call a Friend helper or the data layer, and then commit or roll
' back. Friend helpers and GeneraCuota open nothing, so they must run inside a caller's open
' transaction. Monthly fee generation walks the active members and picks each one's category. It
' then consumes RECIBO balances of the period as advances against the new CUOTA, inserts the fee,
' writes back the receipt balances and finally records the next receipt period as a parameter.
Imports Brivitia.Datos
Imports Brivitia.SiClub.SqlServer
Imports Brivitia.SiClub.Entidades
Imports System.Runtime.CompilerServices
Imports Brivitia.Reglas

Public Class CuentasCorrientesSocios
    Inherits Base

    ''' <summary>
    ''' Creates its own DataAccess, so work done through this instance uses a connection separate
    ''' from other rule objects built the same way.
    ''' </summary>
    Public Sub New()
        NombreEntidad = "CtasCtesSociosPagos"
        da = New Brivitia.Datos.DataAccess()
    End Sub

    ''' <summary>
    ''' Reuses the caller's DataAccess so that calls made through this instance take part in the
    ''' caller's open connection and transaction instead of starting their own.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        NombreEntidad = "CtasCtesSociosPagos"
        da = accesoDatos
    End Sub

    ''' <summary>Retorna el ultimo numero de cuota Existente.</summary>
    Public Function GetMaximoNumeroCuota() As Long
        Dim c As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
        Dim db As DataTable
        Dim Numero As Long = 0
        db = c.MaximoNumeroComprobante( _
                                    "CUOTA" _
                                    )
        ' An empty or null first cell leaves Numero at 0, so GeneraCuotasProceso numbers its first
        ' fee 1. The result must still have at least one row, or Rows(0) throws.
        If Not String.IsNullOrEmpty(db.Rows(0)(0).ToString) Then
            Numero = Long.Parse(db.Rows(0)(0).ToString)
        End If
        Return Numero
    End Function

    ''' <summary>Retorna el ultimo numero de RECIBO Existente.</summary>
    Public Function GetMaximoNumeroRECIBO() As Long
        Dim c As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
        Dim db As DataTable
        Dim Numero As Long = 0
        db = c.MaximoNumeroComprobante("RECIBO")
        ' Same reading as for CUOTA: an empty or null maximum yields 0.
        If Not String.IsNullOrEmpty(db.Rows(0)(0).ToString) Then
            Numero = Long.Parse(db.Rows(0)(0).ToString)
        End If
        Return Numero
    End Function
    ''' <summary>
    ''' Reads the stored number for one voucher type, fiscal letter, issuing point and branch from
    ''' ComprasNumeros and returns it plus one. With no matching row the sequence starts at 1. It
    ''' only reads and does not advance the stored value.
    ''' </summary>
    Public Function GetProximoNumero(ByVal IdSucursal As Integer, ByVal idTipoComprobante As String, ByVal letraFiscal As String, ByVal emisor As Integer) As Integer

        Dim AccesoDatos As Brivitia.Datos.DataAccess = da
        Dim Filtro As New Text.StringBuilder("")
        With Filtro
            .Append("SELECT (Numero + 1) Numero ")
            .Append(" FROM ComprasNumeros")
            ' Single quotes in the text keys are doubled so each value stays inside its SQL string
            ' literal. The numeric keys are formatted directly.
            .Append(" WHERE IdTipoComprobante = '" & Replace(idTipoComprobante, "'", "''") & "'")
            .Append(" AND LetraFiscal = '" & Replace(letraFiscal, "'", "''") & "'")
            .Append(" AND CentroEmisor = " & emisor.ToString)
            .Append(" AND IdSucursal = " & IdSucursal.ToString)
        End With
        Dim db As DataTable = AccesoDatos.GetDataTable(Filtro.ToString)
        If db.Rows.Count > 0 Then
            Return Integer.Parse(db.Rows(0)("Numero").ToString)
        Else
            Return 1
        End If

    End Function
    ''' <summary>
    ''' Inserts one entry through the data layer without opening a connection or transaction, so the
    ''' caller must already have begun one on da, as Insertar and InsertarAuxiliar do.
    ''' EsAuxiliarPagos is forwarded as the last argument: False from Insertar, True from
    ''' InsertarAuxiliar.
    ''' </summary>
    Friend Sub GrabaCuentaCorrienteSocio(ByVal ent As Entidades.CuentaCorrienteSocios, Optional ByVal EsAuxiliarPagos As Boolean = False)

        Dim cta As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
        cta.CtasCtesSocios_I(
                                ent.Socio.TipoDocSocio.TipoDocumento,
                                ent.Socio.NroDocSocio, ent.Periodo, ent.TipoComprobante.IdTipoComprobante,
                                ent.NumeroComprobante,
                                ent.Fecha, ent.FechaVencimiento, ent.idCategoria, ent.ImporteTotal, ent.Saldo, 0, ent.Observacion, ent.TipoComprobante2, ent.NumeroComprobante2, ent.Periodo, EsAuxiliarPagos
                            )


    End Sub
    ''' <summary>
    ''' Deletes a member's auxiliary-payment entries in its own transaction. EliminarTodos is
    ''' forwarded to the data layer, which decides how much is removed.
    ''' </summary>
    Public Sub EliminarAuxiliar(ByVal TipoDocSocio As String, ByVal NroDocSocio As Long, ByVal EliminarTodos As Boolean)

        Dim cta As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
        Try
            da.OpenConection()
            da.BeginTransaction()
            cta.CtasCtesSociosAuxiliar_D(
                           TipoDocSocio, NroDocSocio, EliminarTodos)
            da.CommitTransaction()
        Catch ex As Exception
            ' Rolling back before rethrowing discards any partial delete. Finally closes the
            ' connection on both the success and the failure path.
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the entry keyed by member document, voucher type, number and period. Like
    ''' GrabaCuentaCorrienteSocio it opens nothing, so the caller owns the connection and
    ''' transaction.
    ''' </summary>
    Friend Sub Eliminar(ByVal ent As Entidades.CuentaCorrienteSocios)

        Dim cta As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
        cta.CtasCtesSocios_D(
                        ent.Socio.TipoDocSocio.TipoDocumento, ent.Socio.NroDocSocio,
                        ent.TipoComprobante.IdTipoComprobante, ent.NumeroComprobante, ent.Periodo)
    End Sub

    ''' <summary>
    ''' Writes a new balance for one entry, identified by member, voucher type, number and Periodo,
    ''' together with its second-document link (TipoComprobante2, NumeroComprobante2, Periodo2), all
    ''' in its own transaction. GeneraCuota makes the same call for each receipt, but inside the
    ''' fee-generation transaction.
    ''' </summary>
    Public Sub ActualizaSaldo(ByVal ent As Entidades.CuentaCorrienteSocios)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim comp As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
            comp.Update_Saldo(
                            ent.Socio.TipoDocSocio.TipoDocumento, ent.Socio.NroDocSocio,
                                                ent.TipoComprobante.IdTipoComprobante,
                                                ent.NumeroComprobante, ent.Periodo, ent.Saldo,
                                                ent.TipoComprobante2, ent.NumeroComprobante2, ent.Periodo2
                                                )
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    Friend Sub ActualizaComprobantes(ByVal ent As Entidades.CuentaCorrienteSocios, ByVal cuota As Integer)
        Dim objCC As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)

    End Sub

    Public Function GetListaCategorias() As DataTable
        'Recupera las categorias que existen en socios actualmente
        Dim strb As New System.Text.StringBuilder("")
        ' The query has no WHERE clause, so every category row is returned.
        strb.AppendLine("Select * from categoriasSocios")

        Return da.GetDataTable(strb.ToString)


    End Function


    ''' <summary>
    ''' Builds the statement query over CtasCtesSocios, or over CtasCtesSociosAuxiliarPagos when
    ''' EsCtaCteAuxiliarPagos is True, adding a condition only for each filter that differs from its
    ''' default. The defaults mean no filter: empty strings, NroDocSocio ignored unless TipoDocSocio
    ''' is set, Categoria -1, and dates left at Nothing (Date.MinValue), which the 1901 checks treat
    ''' as absent.
    ''' </summary>
    Public Function GetPorRangoFechas(ByVal Sucursal As Integer, _
                                Optional ByVal Desde As Date = Nothing, _
                                Optional ByVal Hasta As Date = Nothing, _
                                Optional ByVal TipoDocSocio As String = "", _
                                Optional ByVal NroDocSocio As Long = 0, _
                                Optional ByVal TipoComprobante As String = "", _
                                Optional ByVal Saldo As String = "TODOS", _
                                Optional ByVal Vencimiento As String = "TODOS", _
                                Optional ByVal SoloSociosActivos As String = "ACTIVOS", _
                                Optional ByVal Cobrador As String = "", _
                                Optional ByVal OrdenPorCategoria As Boolean = False, _
                                Optional ByVal Categoria As Integer = -1, _
                                Optional ByVal EsCtaCteAuxiliarPagos As Boolean = False _
                                ) As DataTable

        Dim strb As New System.Text.StringBuilder("")
        With strb
            .Length = 0
            .AppendLine("SELECT Soc.NombreSocio")
            .AppendLine("      ,mov.TipoDocSocio")
            .AppendLine("      ,mov.NroDocSocio")
            .AppendLine("      ,mov.Periodo")
            .AppendLine("      ,mov.IdTipoComprobante")
            .AppendLine("      ,TC.DescripcionAbrev AS DescripcionTipoComprobante")
            .AppendLine("      ,mov.NumeroComprobante")
            .AppendLine("      ,mov.Fecha")
            .AppendLine("      ,Cate.NombreCategoriaSocio")
            .AppendLine("      ,mov.FechaVencimiento")
            .AppendLine("      ,mov.ImporteTotal")
            .AppendLine("      ,mov.Saldo")
            .AppendLine("      ,mov.IdCategoria")
            .AppendLine("      ,mov.Observacion")
            .AppendLine("      ,mov.ImportePesos")
            ' Saldo is selected a second time under the alias Pendiente, so the result carries two
            ' columns with the same values.
            .AppendLine("      ,mov.Saldo as Pendiente")
            .AppendLine("      ,mov.Periodo2")
            .AppendLine("      ,mov.IdTipoComprobante2")
            .AppendLine("      ,mov.NumeroComprobante2")
            If Not EsCtaCteAuxiliarPagos Then
                .AppendLine("   FROM CtasCtesSocios MOV")
            Else
                .AppendLine("   FROM CtasCtesSociosAuxiliarPagos MOV")
            End If
            .AppendLine("   INNER JOIN Socios Soc ON Soc.TipoDocSocio = mov.TipoDocSocio ")
            .AppendLine("                        AND soc.NroDocSocio = mov.NroDocSocio ")
            ' Only the exact value SOLOACTIVOS drops members that have a FechaBaja; the default
            ' ACTIVOS adds no condition. Because the join is INNER, putting the test in the ON
            ' clause filters rows just as a WHERE condition would.
            If SoloSociosActivos = "SOLOACTIVOS" Then
                .AppendLine("   AND soc.FechaBaja IS null ")
            End If

            ' LEFT JOINs keep entries whose category or voucher type has no matching row; their
            ' names come back as NULL.
            .AppendLine("   LEFT JOIN CategoriasSocios Cate ON Cate.IdCategoriaSocio = MOV.IdCategoria  ")
            .AppendLine("   LEFT JOIN TiposComprobantes TC ON TC.IdTipoComprobante = MOV.IdTipoComprobante ")
            ' WHERE 1=1 lets every optional condition below start with AND without tracking which
            ' one comes first.
            .AppendLine(" WHERE 1=1 ")

            If Not String.IsNullOrEmpty(TipoComprobante) Then
                .AppendLine("	AND mov.IdTipoComprobante = '" & Replace(TipoComprobante, "'", "''") & "'")
            End If

            ' A document type turns on the member filter, and NroDocSocio is then applied even
            ' when it is 0.
            If Not String.IsNullOrEmpty(TipoDocSocio) Then
                .AppendLine("	AND mov.TipoDocSocio = '" & Replace(TipoDocSocio, "'", "''") & "'")
                .AppendLine("	AND mov.NroDocSocio = " & NroDocSocio.ToString)
            End If

            If Saldo <> "TODOS" Then
                .AppendLine("	AND mov.SALDO <> 0 ")
            End If

            ' An unset date is Date.MinValue, which fails this test, so no lower bound is added.
            ' Style 120 cut to 11 characters keeps only the yyyy-mm-dd part, so the comparison is
            ' by day and a Hasta day includes entries stamped later that same day.
            If Desde > Date.Parse("01/01/1901") Then
                '2014-05-01
                .AppendLine("	 AND CONVERT(varchar(11), mov.Fecha, 120) >= '" & Desde.ToString("yyyy-MM-dd") & "'")
            End If
            If Hasta > Date.Parse("01/01/1901") Then
                .AppendLine("	 AND CONVERT(varchar(11), mov.Fecha, 120) <= '" & Hasta.ToString("yyyy-MM-dd") & "'")
            End If

            ' With a Vencimiento filter, entries due strictly before Hasta are kept, or strictly
            ' before today when no Hasta was given. An entry due on that very day is excluded.
            If Vencimiento <> "TODOS" Then
                If Hasta > Date.Parse("01/01/1901") Then
                    .AppendLine("	 AND Convert(varchar(11), mov.FechaVencimiento, 120) < '" & Hasta.ToString("yyyy-MM-dd") & "'")
                Else
                    .AppendLine("   AND Convert(varchar(11), mov.FechaVencimiento, 120) < Convert(varchar(11), getdate(), 120) ")
                End If
            End If

            If Cobrador <> "" Then
                .AppendLine(" AND soc.idCobrador = '" & Replace(Cobrador, "'", "''") & "'")
            End If
            ' -1 is the sentinel for all categories; 0 and above filter by exact IdCategoria.
            If Categoria > -1 Then
                .AppendLine(" AND mov.IdCategoria = " & Categoria.ToString)
            End If
            ' Both orderings end with member name, document and date, so each member's entries
            ' stay together in date order. The category ordering groups members by category name
            ' first.
            If OrdenPorCategoria = False Then
                .AppendLine(" ORDER BY soc.NombreSocio, MOV.TipoDocSocio, MOV.NroDocSocio, MOV.Fecha")
            Else
                .AppendLine(" ORDER BY Cate.NombreCategoriaSocio, Soc.NombreSocio, MOV.TipoDocSocio, MOV.NroDocSocio, MOV.Fecha")
            End If

        End With
        Return da.GetDataTable(strb.ToString)


    End Function

    ''' <summary>
    ''' Pass-through to the data layer on the shared da. No connection or transaction is opened
    ''' here, so the call runs in whatever state the caller left da.
    ''' </summary>
    Public Function GetComprobantesConSaldo(ByVal TipoDocSocio As String, ByVal NroDocSocio As Long, _
                               ByVal idTipoComprobante As String, ByVal Periodo As Long) As DataTable

        Dim cta As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
        Return cta.GetComprobantesConSaldo(TipoDocSocio, NroDocSocio, idTipoComprobante, Periodo)

    End Function
    ''' <summary>
    ''' Same pass-through pattern as GetComprobantesConSaldo, filtered only by member.
    ''' </summary>
    Public Function GetComprobantesPendientes(ByVal TipoDocSocio As String, ByVal NroDocSocio As Long) As DataTable

        Dim cta As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
        Return cta.GetComprobantesPendientes(TipoDocSocio, NroDocSocio)

    End Function

    ''' <summary>
    ''' Lists the payment rows in CtasCtesSociosPagos, for one branch and member, that refer to a
    ''' given document either as their own document or as the second document they apply to. The two
    ''' key groups are joined by OR inside one parenthesised block, so the branch and member
    ''' conditions hold for both.
    ''' </summary>
    Public Function GetKardexComprobante(ByVal Sucursal As Integer, ByVal TipoDocSocio As String, ByVal NroDocSocio As Long, _
                                ByVal TipoComprobante As String, ByVal Letra As String, ByVal Emisor As Integer, ByVal Numero As Integer) As DataTable


        Dim strb As New Text.StringBuilder("")
        strb.Length = 0

        With strb

            .Append("SELECT CCP.IdSucursal, ")
            .Append("	CCP.IdTipoComprobante, ")
            .Append("	CCP.Letra, ")
            .Append("	CCP.CentroEmisor, ")
            .Append("	CCP.NumeroComprobante, ")
            .Append("	CCP.CuotaNumero, ")
            .Append("	CCP.Fecha, ")
            .Append("	CCP.FechaVencimiento, ")
            .Append("	CCP.ImporteCuota, ")
            .Append("	CCP.Observacion ")
            .Append("	FROM CtasCtesSociosPagos CCP")
            .Append("  WHERE CCP.IdSucursal = " & Sucursal.ToString)
            .Append("	 AND CCP.TipoDocSocio = '" & Replace(TipoDocSocio, "'", "''") & "'")
            ' NroDocSocio, Emisor and Numero are concatenated as numbers, without quotes.
            .Append("	 AND CCP.NroDocSocio = " & NroDocSocio)
            .Append("	 AND (")
            .Append("	 (CCP.IdTipoComprobante = '" & Replace(TipoComprobante, "'", "''") & "'")
            .Append("	 AND CCP.Letra = '" & Replace(Letra, "'", "''") & "'")
            .Append("	 AND CCP.CentroEmisor = " & Emisor)
            .Append("	 AND CCP.NumeroComprobante = " & Numero & ")")
            .Append("	 OR (CCP.IdTipoComprobante2 = '" & Replace(TipoComprobante, "'", "''") & "'")
            .Append("	 AND CCP.Letra2 = '" & Replace(Letra, "'", "''") & "'")
            .Append("	 AND CCP.CentroEmisor2 = " & Emisor)
            .Append("	 AND CCP.NumeroComprobante2 = " & Numero & ")")
            .Append("	 ) ")
            ' Rows come sorted by due date, with ties broken by document key and then by
            ' instalment number.
            .Append("	ORDER BY CCP.FechaVencimiento")
            .Append("	,CCP.IdTipoComprobante")
            .Append("	,CCP.Letra")
            .Append("	,CCP.CentroEmisor")
            .Append("	,CCP.NumeroComprobante")
            .Append("	,CCP.CuotaNumero")
        End With
        Return da.GetDataTable(strb.ToString)


    End Function

    Public Function GetPorCuentaCorriente(ByVal ctacte As Entidades.CuentaCorrienteSocios) As List(Of Entidades.CuentaCorrienteSocios)

        Return Nothing

    End Function
    Private Sub CargarUna(ByVal dr As DataRow, ByVal o As Entidades.CuentaCorrienteSocios)


    End Sub

    ''' <summary>
    ''' Runs the data-layer balance query inside a transaction that is committed right after the
    ''' read. Throw without an argument rethrows with the original stack trace.
    ''' </summary>
    Public Function GetSaldoSocios(ByVal Desde As Date, ByVal Hasta As Date) As DataTable

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim c As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
            Dim Dt As DataTable = c.GetSaldoSocios(Desde, Hasta)
            da.CommitTransaction()
            Return Dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw


        Finally
            da.CloseConection()
        End Try

    End Function

    ''' <summary>
    ''' Summarises the CUOTA entries of one period by category: number of entries, sum of
    ''' ImporteTotal and sum of Saldo. The inner joins drop entries whose category or member has no
    ''' match. With VerSoloCobrados only fees with Saldo 0 count; for example, three fees of 500
    ''' with one paid give cantidad 1, total 500 and saldo 0.
    ''' </summary>
    Public Function GetResumenRecibosEmitidos(ByVal Periodo As Integer, ByVal Cobrador As String, ByVal VerSoloCobrados As Boolean) As DataTable
        Dim strb As New System.Text.StringBuilder("")
        With strb
            .AppendLine(" ")
            .AppendLine(" select MOV.IdCategoria,")
            .AppendLine("       CATE.NombreCategoriaSocio, ")
            .AppendLine(" COUNT(*) cantidad,")
            .AppendLine(" SUM(importeTotal)total,")
            .AppendLine("  SUM(Saldo)saldo from CtasCtesSocios MOV")
            .AppendLine(" ")
            .AppendLine(" inner join CategoriasSocios CATE ON CATE.IdCategoriaSocio = MOV.IdCategoria")
            .AppendLine(" inner join Socios SOC ON SOC.TipoDocSocio = MOV.TipoDocSocio and SOC.NroDocSocio = MOV.NroDocSocio")
            .AppendLine("             where ")
            .AppendLine(" ")
            ' Periodo is an Integer and goes into the SQL unquoted.
            .AppendLine("  Periodo=" & Periodo)
            .AppendLine("  and IdTipoComprobante='CUOTA'")
            If Cobrador <> "" Then
                .AppendLine(" and soc.idCobrador = '" & Replace(Cobrador, "'", "''") & "'")
            End If
            If VerSoloCobrados = True Then .AppendLine("   AND mov.Saldo = 0 ")

            .AppendLine(" GROUP BY MOV.IdCategoria,CATE.NombreCategoriaSocio")
            .AppendLine(" ORDER BY MOV.IdCategoria")

        End With
        Return da.GetDataTable(strb.ToString)
    End Function
    ''' <summary>
    ''' Lists payment rows for one member's documents in a branch. CtasCtesSociosPagos is joined to
    ''' CtasCtesSocios on branch, type, letter, issuing point and number, and CtasCtesSocios to
    ''' Socios on the member document. FechaUtilizada = EMISION filters and sorts by issue date; any
    ''' other value uses the due date.
    ''' </summary>
    Public Function GetCtaCteDetProvDH(ByVal Sucursal As Integer, ByVal Socio As Brivitia.SiClub.Entidades.Socio, ByVal FechaUtilizada As String, _
                                Optional ByVal Desde As Date = Nothing, _
                                Optional ByVal Hasta As Date = Nothing _
                                ) As DataTable

        Dim strb As New System.Text.StringBuilder("")
        With strb
            .Length = 0
            .AppendLine("SELECT CCP.IdSucursal, ")
            .AppendLine("	CCP.IdTipoComprobante, ")
            .AppendLine("	CCP.Letra, ")
            .AppendLine("	CCP.CentroEmisor, ")
            .AppendLine("	CCP.NumeroComprobante, ")
            .AppendLine("	CCP.CuotaNumero, ")
            .AppendLine("	CCP.Fecha, ")
            .AppendLine("	CCP.FechaVencimiento, ")
            .AppendLine("	CCP.ImporteCuota, ")
            .AppendLine("	CCP.SaldoCuota ")
            .AppendLine("	FROM CtasCtesSociosPagos CCP, CtasCtesSocios CC, Socios P")
            .AppendLine("  WHERE CCP.IdSucursal = CC.IdSucursal")
            .AppendLine("    AND CCP.IdTipoComprobante = CC.IdTipoComprobante")
            .AppendLine("    AND CCP.Letra = CC.Letra")
            .AppendLine("    AND CCP.CentroEmisor = CC.CentroEmisor")
            .AppendLine("    AND CCP.NumeroComprobante = CC.NumeroComprobante")


            .AppendLine("    AND CC.TipoDocSocio = P.TipoDocSocio")
            .AppendLine("    AND CC.NroDocSocio = P.NroDocSocio")

            .AppendLine("    AND CCP.IdSucursal = " & Sucursal.ToString)
            ' The range is applied only when Desde is set, and Hasta is then used as given. A
            ' caller passing Desde must therefore pass Hasta too: an unset Hasta becomes
            ' 0001-01-01, and no row can satisfy both bounds.
            If Desde > Date.Parse("01/01/1901") Then
                If FechaUtilizada = "EMISION" Then
                    .AppendLine("	 AND CONVERT(varchar(11), CCP.Fecha, 120) >= '" & Desde.ToString("yyyy-MM-dd") & "'")
                    .AppendLine("	 AND CONVERT(varchar(11), CCP.Fecha, 120) <= '" & Hasta.ToString("yyyy-MM-dd") & "'")

                Else
                    .AppendLine("	 AND CONVERT(varchar(11), CCP.FechaVencimiento, 120) >= '" & Desde.ToString("yyyy-MM-dd") & "'")
                    .AppendLine("	 AND CONVERT(varchar(11), CCP.FechaVencimiento, 120) <= '" & Hasta.ToString("yyyy-MM-dd") & "'")

                End If
            End If
            .AppendLine("	AND CC.TipoDocSocio = '" & Replace(Socio.TipoDocSocio.TipoDocumento, "'", "''") & "'")
            ' The member number is written inside quotes here, unlike in the other queries, so SQL
            ' Server converts the string for the comparison.
            .AppendLine("	AND CC.NroDocSocio = '" & Socio.NroDocSocio & "'")

            .AppendLine(" ORDER BY ")
            If FechaUtilizada = "EMISION" Then
                .AppendLine("	CCP.Fecha")
            Else
                .AppendLine("	CCP.FechaVencimiento")
            End If
            .AppendLine("	,CCP.IdTipoComprobante")
            .AppendLine("	,CCP.Letra")
            .AppendLine("	,CCP.CentroEmisor")
            .AppendLine("	,CCP.NumeroComprobante")
            .AppendLine("	,CCP.CuotaNumero")
        End With
        Return da.GetDataTable(strb.ToString)

    End Function
    ''' <summary>
    ''' Opens the connection without a transaction for a single read. Finally still closes it after
    ''' the Return inside Try, since the DataTable is already held in memory.
    ''' </summary>
    Public Function GetCuotasPendientesAlMomento(ByVal TipoDocSocio As String, ByVal NroDocSocio As Long) As DataTable

        Try
            da.OpenConection()
            Dim objr As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
            Return objr.GetCuotasPendientesAlMomento(TipoDocSocio, NroDocSocio)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function
    Public Overrides Sub Insertar(ByVal entd As Brivitia.Entidades.Entidad)
        ' This narrowing assignment requires the argument to be a CuentaCorrienteSocios; any other
        ' type throws InvalidCastException before the connection is opened.
        Dim ent As Entidades.CuentaCorrienteSocios = entd
        Try
            da.OpenConection()
            ' Wraps GrabaCuentaCorrienteSocio in its own transaction, which is rolled back if the
            ' insert fails.
            da.BeginTransaction()
            GrabaCuentaCorrienteSocio(ent)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Same as Insertar, except that it passes True for EsAuxiliarPagos.
    ''' </summary>
    Public Sub InsertarAuxiliar(ByVal entd As Brivitia.Entidades.Entidad)
        Dim ent As Entidades.CuentaCorrienteSocios = entd
        Try
            da.OpenConection()
            da.BeginTransaction()
            GrabaCuentaCorrienteSocio(ent, True)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Previews a fee run for one period without writing anything. For each active member without
    ''' FechaBaja, it computes the category GeneraCuotasProceso would charge and how much of the fee
    ''' the period's RECIBO balances would cover. The helper rule objects are built with their own
    ''' DataAccess, not da.
    ''' </summary>
    Public Function GeCuotasAGenerar(ByVal Periodo As Integer) As DataTable
        Dim dt As New DataTable
        With dt
            .Columns.Add("Documento", Type.GetType("System.String"))
            .Columns.Add("Socio", Type.GetType("System.String"))
            .Columns.Add("Categoria", Type.GetType("System.String"))
            .Columns.Add("CambioCategoria", Type.GetType("System.String"))
            .Columns.Add("Anticipo", Type.GetType("System.Decimal"))
            .Columns.Add("Cuota", Type.GetType("System.Decimal"))
            .Columns.Add("Saldo", Type.GetType("System.Decimal"))

        End With

        Dim soc As New Socios
        Dim dtsoc As DataTable
        Dim cat As New Categorias
        Dim ctactes As New CuentasCorrientesSocios
        Dim cate As New Entidades.Categoria
        Dim Aplicado As Decimal
        Dim total As Decimal
        Dim Anticipo As Decimal

        dtsoc = soc.GetSoloSociosActivos()
        ' Cut-off for the adult category: a birth date earlier than now minus 18 years means the
        ' member is over 18 at run time. It is measured from the current clock, not from the
        ' period.
        Dim FechaMayoEadDOCE As Date = Date.Now.AddYears(-18)
        For Each r As DataRow In dtsoc.Rows
            If IsDBNull(r("FechaBaja")) Then
                Dim dr As DataRow = dt.NewRow
                ' This query's columns carry client names (TipoDocCliente, NroDocCliente,
                ' NombreCliente), while GeneraCuotasProceso reads IdCliente and loads the member
                ' instead.
                Dim TipoDoc As String = r("TipoDocCliente").ToString
                Dim Nrodoc As Long = Long.Parse(r("NroDocCliente").ToString)
                dr("Documento") = Nrodoc
                dr("Socio") = r("NombreCliente").ToString
                ' A member with an adult category moves to it once older than the cut-off, and the
                ' row is flagged SI. Otherwise the current category and its fee come from the
                ' member row, and CambioCategoria stays empty.
                If Not IsDBNull(r("IdCategoriaMayorEdad")) Then
                    If Date.Parse(r("FechaNacimiento").ToString) < FechaMayoEadDOCE Then
                        cate = cat.GetUno(Integer.Parse(r("IdCategoriaMayorEdad").ToString))
                        dr("CambioCategoria") = "SI"
                    Else
                        cate = New Entidades.Categoria
                        cate.IdCategoria = Integer.Parse(r("IdCategoria").ToString)
                        cate.NombreCategoria = r("NombreCategoria").ToString
                        cate.ImporteCuota = Decimal.Parse(r("ImporteCuota").ToString)
                    End If
                Else
                    cate = New Entidades.Categoria
                    cate.IdCategoria = Integer.Parse(r("IdCategoria").ToString)
                    cate.NombreCategoria = r("NombreCategoria").ToString
                    cate.ImporteCuota = Decimal.Parse(r("ImporteCuota").ToString)
                End If


                dr("Categoria") = cate.NombreCategoria
                ' The period's receipts returned here are treated as credit against the new fee.
                Dim dtpago As DataTable = ctactes.GetComprobantesConSaldo(TipoDoc, Nrodoc, "RECIBO", Periodo)

                Anticipo = 0
                ' Consumes receipt balances in row order until the fee is covered, turning
                ' negative balances positive first. Example with a fee of 1000 and receipts of
                ' -600 and -700: the first adds 600 (400 still due), the second adds 400, so
                ' Anticipo becomes 1000 and Saldo 0.
                If dtpago.Rows.Count > 0 Then
                    Aplicado = cate.ImporteCuota
                    For Each rp As DataRow In dtpago.Rows
                        total = Decimal.Parse(rp("Saldo").ToString)
                        If total < 0 Then total = total * -1
                        If total > Aplicado Then
                            Anticipo += Aplicado
                            total -= Aplicado
                            Aplicado = 0
                        Else
                            Anticipo += total
                            Aplicado -= total
                            total = 0
                        End If
                        ' Anticipo is written to the row only when the fee is fully covered. With
                        ' a single receipt of -600 against 1000 the column stays empty, while
                        ' Saldo still shows 400.
                        If Aplicado = 0 Then
                            dr("Anticipo") = Anticipo
                            Exit For
                        End If
                    Next

                Else
                    Anticipo = 0
                End If

                dr("Cuota") = cate.ImporteCuota
                dr("Saldo") = cate.ImporteCuota - Anticipo
                dt.Rows.Add(dr)
            End If
        Next

        Return dt
    End Function
    ''' <summary>
    ''' Generates the CUOTA entries of one period for the active members in a single transaction on
    ''' da. Numbers continue from the current maximum, a member may move to its adult category,
    ''' receipts are applied as advances, and finally SOCIOS_PERIODO_RECIBOS is set. A failure rolls
    ''' back the work done through da and rethrows.
    ''' </summary>
    Public Sub GeneraCuotasProceso(ByVal Periodo As Integer, FechaGen As Date, FechaVence As Date)

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim soc As New Socios(da)
            Dim dt As DataTable
            Dim cat As New Categorias(da)
            Dim Cancelado As Decimal
            Dim ctacte As Entidades.CuentaCorrienteSocios
            ' Read after BeginTransaction on the same da, so the maximum is taken on this run's
            ' connection.
            Dim Numero As Long = Me.GetMaximoNumeroCuota
            Dim cate As New Entidades.Categoria
            dt = soc.GetSoloSociosActivos()
            Dim FechaMayoEadDOCE As Date = Date.Now.AddYears(-18)
            For Each r As DataRow In dt.Rows
                If IsDBNull(r("FechaBaja")) Then
                    ' Each processed member consumes exactly one number, which becomes both the
                    ' fee number and its NumeroComprobante2.
                    Numero += 1
                    Dim cli As Long = Long.Parse(r("IdCliente").ToString)
                    Dim Socio As New Entidades.Socio
                    If Not IsDBNull(r("IdCategoriaMayorEdad")) Then
                        ' Unlike the preview, an over-18 member with an adult category is actually
                        ' moved. The member is reloaded, given the new category, stamped with the
                        ' current user and saved through soc on the same da before the fee is
                        ' built.
                        If Date.Parse(r("FechaNacimiento").ToString) < FechaMayoEadDOCE Then
                            Socio = soc._GetUno(cli)
                            cate = cat.GetUno(Integer.Parse(r("IdCategoriaMayorEdad").ToString))
                            Socio.Categoria = cate
                            Socio.IdCategoria = cate.IdCategoria
                            Socio.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                            soc.Actualiza(Socio)
                        Else
                            Socio = soc._GetUno(cli)
                            cate = New Entidades.Categoria
                            cate.IdCategoria = Integer.Parse(r("IdCategoria").ToString)
                            cate.NombreCategoria = r("nombreCategoria").ToString
                            cate.ImporteCuota = Decimal.Parse(r("ImporteCuota").ToString)
                        End If
                    Else
                        Socio = soc._GetUno(cli)
                        cate = New Entidades.Categoria
                        cate.IdCategoria = Integer.Parse(r("IdCategoria").ToString)
                        cate.NombreCategoria = r("nombreCategoria").ToString
                        cate.ImporteCuota = Decimal.Parse(r("ImporteCuota").ToString)
                    End If


                    ' The period's RECIBO rows are consumed as advances against this fee. Each one
                    ' touched becomes an entry in Anticipos, linked to this CUOTA through
                    ' TipoComprobante2, NumeroComprobante2 and Periodo2.
                    Dim dtpago As DataTable = Me.GetComprobantesConSaldo(Socio.TipoDocSocio.TipoDocumento, Socio.NroDocSocio, "RECIBO", Periodo)
                    Dim Anticipos As New List(Of Entidades.CuentaCorrienteSocios)
                    Cancelado = 0
                    If dtpago.Rows.Count > 0 Then
                        Dim totalAplicado As Decimal = cate.ImporteCuota
                        For Each rp As DataRow In dtpago.Rows
                            ctacte = New Entidades.CuentaCorrienteSocios
                            ctacte.TipoComprobante = New Brivitia.Entidades.TipoComprobante
                            ctacte.TipoComprobante.IdTipoComprobante = "RECIBO"
                            ctacte.Socio = Socio
                            ctacte.NumeroComprobante = Long.Parse(rp("NumeroComprobante").ToString)
                            ctacte.Periodo = Integer.Parse(rp("Periodo").ToString)
                            ctacte.TipoComprobante2 = "CUOTA"
                            ctacte.NumeroComprobante2 = Numero
                            ctacte.Periodo2 = Periodo
                            ctacte.Observacion = rp("Observacion").ToString
                            ' Same allocation as in the preview. Example with a fee of 1000 and a
                            ' receipt of -1500: 1000 is cancelled, the receipt balance is written
                            ' back as 500 and the loop stops. A receipt of -400 instead adds 400,
                            ' sets its balance to 0 and leaves 600 for the next receipt.
                            Dim SaldoAux As Decimal = Decimal.Parse(rp("Saldo").ToString)
                            If SaldoAux < 0 Then SaldoAux = SaldoAux * -1
                            If SaldoAux > totalAplicado Then
                                Cancelado += totalAplicado
                                SaldoAux -= totalAplicado
                                totalAplicado = 0
                            Else
                                Cancelado += SaldoAux
                                totalAplicado -= SaldoAux
                                SaldoAux = 0
                            End If
                            ' A receipt marked ANTICIPO CUOTA COMPLETA has its balance zeroed and
                            ' sets Cancelado to the full fee at that point, so if the loop ends
                            ' there the CUOTA is saved with Saldo 0.
                            If ctacte.Observacion = "ANTICIPO CUOTA COMPLETA" Then
                                ctacte.Saldo = 0
                                Cancelado = cate.ImporteCuota
                            Else
                                ctacte.Saldo = SaldoAux
                            End If
                            Anticipos.Add(ctacte)
                            If totalAplicado = 0 Then
                                Exit For
                            End If
                        Next

                    Else
                        Cancelado = 0
                    End If
                    ' The fee names itself as its second document (CUOTA with the same number).
                    ' Its Saldo is the fee minus what the advances cancelled, for example 1000 -
                    ' 600 = 400.
                    Dim Cuota As New Entidades.CuentaCorrienteSocios
                    Cuota.TipoComprobante = New Brivitia.Entidades.TipoComprobante
                    Cuota.TipoComprobante.IdTipoComprobante = "CUOTA"
                    Cuota.NumeroComprobante = Numero
                    Cuota.Socio = New Entidades.Socio
                    Cuota.Socio = Socio
                    Cuota.Periodo = Periodo
                    Cuota.Fecha = FechaGen
                    Cuota.FechaVencimiento = FechaVence
                    Cuota.idCategoria = cate.IdCategoria
                    Cuota.ImporteTotal = cate.ImporteCuota
                    Cuota.Saldo = Cuota.ImporteTotal - Cancelado
                    Cuota.TipoComprobante2 = "CUOTA"
                    Cuota.NumeroComprobante2 = Numero
                    GeneraCuota(Cuota, Anticipos)
                End If

            Next
            ' The receipts period parameter is set to the month after FechaGen as yyyyMM, so a
            ' December FechaGen yields January of the next year. Parametros is created with its
            ' default constructor, not with da.
            Dim par As New Brivitia.Reglas.Parametros
            par.SetValor(Brivitia.Entidades.Usuario.Actual.Sucursal.IdEmpresa,
                        "SOCIOS_PERIODO_RECIBOS", FechaGen.AddMonths(1).ToString("yyyyMM"), "")
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try

    End Sub
    ''' <summary>
    ''' Inserts one generated fee, then updates each advance receipt's balance and second-document
    ''' link. It opens no connection or transaction, relying on the caller's, as in
    ''' GeneraCuotasProceso, and any exception propagates so that caller can roll everything back.
    ''' </summary>
    Public Sub GeneraCuota(ByVal entd As Brivitia.Entidades.Entidad, ByVal Anticipos As List(Of Entidades.CuentaCorrienteSocios))
        Dim ent As Entidades.CuentaCorrienteSocios = entd
        Dim dc As New Brivitia.SiClub.SqlServer.CuentasCorrientesSocios(da)
        Try
            dc.CtasCtesSocios_I(
                            ent.Socio.TipoDocSocio.TipoDocumento, ent.Socio.NroDocSocio,
                            ent.Periodo, ent.TipoComprobante.IdTipoComprobante,
                            ent.NumeroComprobante,
                            ent.Fecha, ent.FechaVencimiento,
                            ent.idCategoria, ent.ImporteTotal, ent.Saldo, 0, ent.Observacion,
                            ent.TipoComprobante2, ent.NumeroComprobante2, ent.Periodo, False
                        )
            ' Receipts are updated after the fee insert, in list order. A failing update leaves
            ' the inserted fee for the caller's rollback to undo.
            For Each an As Entidades.CuentaCorrienteSocios In Anticipos
                dc.Update_Saldo(an.Socio.TipoDocSocio.TipoDocumento, an.Socio.NroDocSocio, an.TipoComprobante.IdTipoComprobante, _
                                an.NumeroComprobante, an.Periodo, an.Saldo, an.TipoComprobante2, an.NumeroComprobante2, _
                                an.Periodo2)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
