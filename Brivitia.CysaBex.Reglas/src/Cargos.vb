' Business rules for cargos, built over the SqlServer.Cargos data class and sharing the DataAccess
' held in da. Most writers open the connection, start a transaction, make one data-layer call and
' commit, rolling back and rethrowing on error. ActualizarComprobante instead joins a connection
' that is already open, without beginning, committing or closing anything. The readers for bank,
' PMC and card-debit charges can first look up a snapshot period in the Categorias liquidation
' table and pass it along, with 0 otherwise. GetPorRangoFechas reworks the report rows so the 22
' and 26 share counts never exceed the total.
Imports Brivitia.Reglas
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports CysaBex = Brivitia.CysaBex.Entidades

Public Class Cargos
    Inherits Base
    Public Sub New()
        NombreEntidad = "Cargos"
        da = New DataAccess
    End Sub
    ''' <summary>
    ''' This constructor is public, so any caller can share its DataAccess, and
    ''' ActualizarComprobante then runs inside that caller's open connection.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Cargos"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' These overloads take a period rather than an entity and hand it to EjecutaSP with the
    ''' matching TipoSP.
    ''' </summary>
    Public Overloads Sub Insertar(ByVal Periodo As Integer)
        EjecutaSP(Periodo, TipoSP.Insertar)
    End Sub
    Public Overloads Sub Actualizar(ByVal Periodo As Integer)
        EjecutaSP(Periodo, TipoSP.Actualizar)
    End Sub
    Public Overloads Sub Borrar(ByVal Periodo As Integer)
        EjecutaSP(Periodo, TipoSP.Borrar)
    End Sub

    Private Sub EjecutaSP(ByVal Periodo As Integer, ByVal tipo As TipoSP)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim reg As New Brivitia.CysaBex.SqlServer.Cargos(da)

            ' Only TipoSP.Borrar maps to a data-layer call here, passing the period and Nothing as
            ' the second argument.
            Select Case tipo
                Case TipoSP.Borrar
                    reg.Cargos_D(Periodo, Nothing)
            End Select
            da.CommitTransaction()

        Catch ex As System.Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Works like Camas.GetCodigoMaximo but on Cargos: the brackets around Campo have any ]
    ''' doubled, and the result is 0 when MAX yields NULL.
    ''' </summary>
    Public Function GetCodigoMaximo(ByVal Campo As String) As Integer
        Dim sql As New System.Text.StringBuilder("")
        Dim salida As Integer = 0
        sql.Length = 0

        With sql
            .Append("SELECT MAX([" & Replace(Campo, "]", "]]") & "]) AS Maximo")
            .Append(" FROM Cargos")
        End With

        Dim dt As System.Data.DataTable = da.GetDataTable(sql.ToString)

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("Maximo").ToString()) Then
            salida = Integer.Parse(dt.Rows(0)("Maximo").ToString)
        End If
        Return salida
    End Function

    ''' <summary>
    ''' Solo para Informe de ganancias servicios inversionistas
    ''' </summary>
    Public Function GetPorRangoFechas(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal NombreCategoria As String, ByVal CodigoCliente As Long, ByVal TipoLiquidacion As String) As DataTable
        ' There is no Catch, so errors propagate unchanged, and the Finally closes the connection.
        Try
            da.OpenConection()
            Dim dt = (New SqlServer.Cargos(da)).GetInforme(PeriodoDesde, PeriodoHasta, NombreCategoria, CodigoCliente, TipoLiquidacion)
            'acomodo las cantidades de acciones por tarifa
            For Each dr As DataRow In dt.Rows
                ' The counts are parsed from their string form, so a NULL count makes
                ' Decimal.Parse throw. CantAcciones is the total, and the 26 share is capped
                ' first, then the 22 share takes what remains. The changes stay in the returned
                ' table and are not written back.
                Dim canacciones As Decimal = Decimal.Parse(dr("CantAcciones").ToString)
                Dim canacciones22 As Decimal = Decimal.Parse(dr("CantAcciones22").ToString)
                Dim canacciones26 As Decimal = Decimal.Parse(dr("CantAcciones26").ToString)

                'si la cantidad de acciones es 0 el 22 es 0 el 26 es 0
                If canacciones = 0 Then
                    dr("CantAcciones22") = 0
                    dr("CantAcciones26") = 0
                    Continue For
                End If
                'si la cantidad de acciones total es menor que lo que paga 26 va todo a 26
                If canacciones < canacciones26 Then
                    dr("CantAcciones22") = 0
                    dr("CantAcciones26") = canacciones
                    Continue For
                End If
                'si la cantidad de acciones - 26 es menor que lo que paga 22 va con lo que paga 22
                If canacciones - canacciones26 < canacciones22 Then
                    dr("CantAcciones22") = canacciones - canacciones26
                    Continue For
                End If
            Next
            Return dt
        Finally
            da.CloseConection()
        End Try
    End Function


    Public Sub ActualizarComprobante(ByVal IdCargo As Integer, ByVal Periodo As Integer, ByVal IdCliente As Long, ByVal IdEmbarcacion As Long, ByVal TipoCargo As String, ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer, ByVal numeroComprobante As Long)
        ' IsTransation is True when da already has an open connection. The call then joins it and
        ' leaves begin, commit, rollback and close to that owner, who also receives the rethrown
        ' exception.
        Dim IsTransation As Boolean = da.Connection IsNot Nothing AndAlso da.Connection.State = ConnectionState.Open
        Try
            If Not IsTransation Then
                da.OpenConection()
                da.BeginTransaction()
            End If
            Dim reg As New SqlServer.Cargos(da)
            reg.ActualizarComprobante(IdCargo, Periodo, IdCliente, IdEmbarcacion, TipoCargo, idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante)
            If Not IsTransation Then
                da.CommitTransaction()
            End If
        Catch ex As Exception
            If Not IsTransation Then
                da.RollbakTransaction()
            End If
            Throw
        Finally
            If Not IsTransation Then
                da.CloseConection()
            End If
        End Try
    End Sub

    Public Sub ActualizarComprobantePorComprobante(ByVal TipoCargo As String, ByVal idSucursal As Integer,
        ByVal idTipoComprobanteActual As String, ByVal letraActual As String, ByVal centroEmisorActual As Integer, ByVal numeroComprobanteActual As Long,
        ByVal idTipoComprobanteNuevo As String, ByVal letraNuevo As String, ByVal centroEmisorNuevo As Integer, ByVal numeroComprobanteNuevo As Long)
        ' Passes the current voucher fields (type, letter, emission centre, number) and the new
        ' ones in a single data-layer call. Unlike ActualizarComprobante, it always opens and
        ' closes its own connection and transaction.
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim reg As New SqlServer.Cargos(da)
            reg.ActualizarComprobantePorComprobante(TipoCargo, idSucursal, idTipoComprobanteActual, letraActual, centroEmisorActual, numeroComprobanteActual, idTipoComprobanteNuevo, letraNuevo, centroEmisorNuevo, numeroComprobanteNuevo)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Sub ActualizarComprobanteGananciasInversionistas(ByVal Periodo As Integer, ByVal IdCliente As Long, ByVal IdEmbarcacion As Long, ByVal idCargo As Integer, ByVal TipoCargo As String, ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer, ByVal numeroComprobante As Long, ByVal fechaFirmaMandato As Date)
        ' This overload also passes IdCliente and IdEmbarcacion, while the shorter one below omits
        ' them. Each overload runs in its own transaction and closes the connection afterwards.
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim reg As New SqlServer.Cargos(da)
            reg.ActualizarComprobanteGananciasInversionistas(Periodo, IdCliente, IdEmbarcacion, idCargo, TipoCargo, idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante, fechaFirmaMandato)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Sub ActualizarComprobanteGananciasInversionistas(ByVal Periodo As Integer, ByVal IdCargo As Integer, ByVal TipoCargo As String, ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer, ByVal numeroComprobante As Long, ByVal fechaFirmaMandato As Date)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim reg As New SqlServer.Cargos(da)
            reg.ActualizarComprobanteGananciasInversionistas(Periodo, IdCargo, TipoCargo, idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante, fechaFirmaMandato)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub
    Public Function GetCargosPorPeriodo(ByVal Periodo As Integer, ByVal EsInversionista As String, ByVal Orden As String) As DataTable
        ' Runs the query directly, without opening or closing the connection.
        Return (New SqlServer.Cargos(da)).GetCargosPorPeriodo(Periodo, EsInversionista, Orden)
    End Function

    Public Function GetCargosParaBanco(idCobrador As Integer, tomaFoto As Boolean) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            ' periodoFoto stays 0 unless tomaFoto is set and the Categorias liquidation table has
            ' a row whose TipoLiquidacion is E or U. In that case the first row's
            ' PeriodoLiquidacion is used and must parse as an Integer.
            Dim periodoFoto As Integer = 0
            If tomaFoto Then
                'reviso si existe la foto, si existe tomar la foto
                Dim dtFoto = New SqlServer.LiquidacionesTablas(da).LiquidacionesTablas_G1("Categorias", " (TipoLiquidacion = 'E' OR TipoLiquidacion = 'U') ")
                If dtFoto.Rows.Count > 0 Then
                    'si hay periodo foto
                    periodoFoto = Integer.Parse(dtFoto.Rows(0)("PeriodoLiquidacion").ToString)
                End If
            End If
            ' The same snapshot lookup appears in GetCargosParaPMC and GetCargosDebitosTarjetas.
            ' Here 0 is passed when no snapshot period was asked for or found.
            dt = (New SqlServer.Cargos(da)).GetCargosParaBanco(idCobrador, periodoFoto)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    Public Function GetCargosParaPMC(IdSucursal As Integer, categorias() As Entidades.Categoria, tomaFoto As Boolean) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            Dim periodoFoto As Integer = 0
            If tomaFoto Then
                'reviso si existe la foto, si existe tomar la foto
                Dim dtFoto = New SqlServer.LiquidacionesTablas(da).LiquidacionesTablas_G1("Categorias", " (TipoLiquidacion = 'E' OR TipoLiquidacion = 'U') ")
                If dtFoto.Rows.Count > 0 Then
                    'si hay periodo foto
                    periodoFoto = Integer.Parse(dtFoto.Rows(0)("PeriodoLiquidacion").ToString)
                End If
            End If
            ' The categorias array goes to the data class together with the sucursal and the
            ' snapshot period.
            dt = (New SqlServer.Cargos(da)).GetCargosParaPMC(IdSucursal, periodoFoto, categorias)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    Public Function GetCargosDebitosTarjetas(tarjeta As String, tomaFoto As Boolean) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            Dim periodoFoto As Integer = 0
            If tomaFoto Then
                'reviso si existe la foto, si existe tomar la foto
                Dim dtFoto = New SqlServer.LiquidacionesTablas(da).LiquidacionesTablas_G1("Categorias", " (TipoLiquidacion = 'E' OR TipoLiquidacion = 'U') ")
                If dtFoto.Rows.Count > 0 Then
                    'si hay periodo foto
                    periodoFoto = Integer.Parse(dtFoto.Rows(0)("PeriodoLiquidacion").ToString)
                End If
            End If
            ' tarjeta is passed as given, and the connection is closed in the Finally whether or
            ' not the query succeeds.
            dt = (New SqlServer.Cargos(da)).GetCargosDebitosTarjetas(tarjeta, periodoFoto)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function
End Class
