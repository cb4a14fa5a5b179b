' Computes how purchase-side expenses, bed fees, add-ons and rent are charged to clients for a
' settlement period, and writes the settlement header, detail rows and charges. The Get methods
' build in-memory DataSets whose tables are named by the class constants. They use the CreaTabla
' schemas and the Busca find-or-create helpers to accumulate one row per client, bed or add-on
' key. The Guardar methods read tables by those same names and write through SqlServer data
' classes, all sharing the inherited da connection. Both save paths capture one timestamp and end
' with ActualizarMovimientosSinLiquidar for the period; the movement methods shift amounts between
' a purchase line's applied and balance totals.
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.Datos
Imports System.Text
Imports Brivitia.Reglas

''' <summary>
''' Every data class created here receives the inherited da, so work done by several of them lands
''' on one connection and, once begun, one transaction. GuardarLiquidacionCliente and the movement
''' methods open and close da themselves. GuardarLiquidacion and EliminarLiquidacion run through
''' EjecutaConTransaccion. Guarda_Cargos and the underscore methods use da as they find it.
''' </summary>
Public Class ComprasLiquidacion
    Inherits Brivitia.Reglas.Base

#Region "Variables globales"
    ''' <summary>
    ''' These names are the contract between the methods that build DataSets and those that save
    ''' them. The Guardar methods look tables up by these exact strings. If a name is changed on one
    ''' side only, the DataSet lookup returns Nothing and the first Rows access fails.
    ''' </summary>
    Public Const NombreDataTableCargosClientes As String = "CargosClientes"
    Public Const NombreDataTableCargosClientesCamas As String = "CargosClientesCamas"
    ''' <summary>
    ''' CreaTablaCargosClientesDetalle and CreaTablaCargosClientesAdicionales both name their tables
    ''' with this constant. Only one of them can sit in a given DataSet, because DataSet table names
    ''' must be unique and adding the second would throw.
    ''' </summary>
    Public Const NombreDataTableCargosClientesDetalle As String = "CargosClientesDetalle"
    Public Const NombreDataTableLiquidacionDetalle As String = "LiquidacionDetalle"

#End Region


#Region "Constructores "
    ''' <summary>
    ''' Creates its own DataAccess, so an instance built this way works on a connection that no
    ''' other object shares.
    ''' </summary>
    Sub New()
        MyBase.New()

        MyBase.NombreEntidad = "ComprasLiquidacion"
        da = New Brivitia.Datos.DataAccess
    End Sub
    ''' <summary>
    ''' Me.New() runs first and builds a DataAccess that is immediately replaced. The replacement
    ''' lets this rule and the caller share one connection and any transaction the caller has begun.
    ''' </summary>
    Sub New(ByVal accesoDatos As DataAccess)
        Me.New()

        da = accesoDatos
    End Sub
#End Region


#Region "Leer"

#End Region

#Region "Guardar"
    ''' <summary>
    ''' Saves a per-client settlement from the CargosClientes summary rows and CargosClientesDetalle
    ''' rows of dsExpensas, inside one transaction. The order is: header, then one detail record per
    ''' detail row, then charges per client, then the movement update. Any exception, including the
    ''' missing-bed check, reaches the Catch, which rolls back through da before rethrowing.
    ''' </summary>
    Public Sub GuardarLiquidacionCliente(ByVal dsExpensas As DataSet, ByVal periodo As Integer)
        Try
            da.OpenConection()
            da.BeginTransaction()

            ' Taken once so that the header row and ActualizarMovimientosSinLiquidar receive the
            ' same timestamp; calling Now again later would give them different values.
            Dim Fecha As DateTime = Now
            Dim rdLiqDetallesClientes As New CysaBex.SqlServer.LiquidacionesDetallesClientes(da)
            Dim rdLiquidaciones As New CysaBex.SqlServer.Liquidaciones(da)
            Dim rdmovsLiquidaciones As New CysaBex.SqlServer.ComprasLiquidacion(da)

            Dim importePasado As Decimal = 0
            Dim importePasadoAlquileres As Decimal = 0

            Dim cantidadCamas As Integer = 0
            ' These totals across the client summary rows feed the header. With two clients
            ' carrying importe 300 and 200 and importeAlquiler 100 and 0, importePasado is 500,
            ' importePasadoAlquileres is 100, and the combined slot below gets 600. Every row
            ' needs numeric importe, importeAlquiler and CantidadCamas, since CDec and CInt throw
            ' on DBNull.
            For Each dr As DataRow In dsExpensas.Tables(NombreDataTableCargosClientes).Rows
                importePasado += CDec(dr("importe"))
                importePasadoAlquileres += CDec(dr("importeAlquiler"))

                cantidadCamas += CInt(dr("CantidadCamas"))
            Next

            ' The header is inserted before any detail or charge, so both are written under a
            ' header that already exists for the period. The bed count is the sum of the rows'
            ' CantidadCamas, and the other numeric slots are written as zero.
            rdLiquidaciones.Liquidaciones_I(periodo, Fecha,
                                            importePasado, 0, 0, importePasadoAlquileres,
                                            0, 0, 0, importePasado + importePasadoAlquileres,
                                            0, 0, 0, cantidadCamas,
                                            0, 0, 0, 0, 0, True, True)

            ' The detail sequence restarts at 1 on every call and follows the row order of the
            ' detail table, so the same rows in a different order get different numbers.
            Dim IdLiqDetCliente As Integer = 0
            For Each dr As DataRow In dsExpensas.Tables(NombreDataTableCargosClientesDetalle).Rows
                IdLiqDetCliente += 1
                ' A detail row whose IdCama comes back as 0 stops the whole save with a message
                ' naming the boat and its code. The header and earlier detail rows are already
                ' written at that point, so the Catch rollback is what removes them.
                If CheckDBNullToNullable(Of Long)(dr(Entidades.LiquidacionDetalleCliente.Columnas.IdCama.ToString)) = 0 Then
                    Throw New Exception(String.Format("La embarcación {0} ({1}) no tiene cama asignada. Es necesario indicar en que cama se encuentra la embarcación." & Environment.NewLine & Environment.NewLine & "Por favor corrija la embarcación y vuelva a intentar.", dr(Entidades.LiquidacionDetalleCliente.Columnas.NombreEmbarcacion.ToString).ToString, CheckDBNullToNullable(Of Long)(dr("CodigoEmbarcacion"))))
                End If

                ' Each detail row is written field by field. Ids and codes that may be DBNull go
                ' through CheckDBNullToNullable. Names go through ToString, which turns DBNull
                ' into an empty string. Every amount goes through CDec, so all six amount columns
                ' must hold values.
                rdLiqDetallesClientes.LiquidacionesDetallesClientes_I(periodo,
                                                                      IdLiqDetCliente,
                                                                      dr(Entidades.LiquidacionDetalleCliente.Columnas.IdCliente.ToString),
                                                                      CheckDBNullToNullable(Of Long)(dr(Entidades.LiquidacionDetalleCliente.Columnas.IdEmbarcacion.ToString)),
                                                                      CheckDBNullToNullable(Of Long)(dr(Entidades.LiquidacionDetalleCliente.Columnas.IdCama.ToString)),
                                                                      CheckDBNullToNullable(Of Long)(dr(Entidades.LiquidacionDetalleCliente.Columnas.IdEmbarcacionAdherente.ToString)),
                                                                      CheckDBNullToNullable(Of Integer)(dr(Entidades.LiquidacionDetalleCliente.Columnas.IdCategoria.ToString)),
                                                                      dr(Entidades.LiquidacionDetalleCliente.Columnas.CodigoCliente.ToString),
                                                                      dr(Entidades.LiquidacionDetalleCliente.Columnas.NombreCliente.ToString).ToString,
                                                                      dr(Entidades.LiquidacionDetalleCliente.Columnas.IdCategoriaEmbarcacion.ToString),
                                                                      dr(Entidades.LiquidacionDetalleCliente.Columnas.NombreCategoriaEmbarcacion.ToString).ToString,
                                                                      CheckDBNullToNullable(Of Long)(dr(Entidades.LiquidacionDetalleCliente.Columnas.CodigoEmbarcacion.ToString)),
                                                                      dr(Entidades.LiquidacionDetalleCliente.Columnas.NombreClienteAdherente.ToString).ToString,
                                                                      CheckDBNullToNullable(Of Integer)(dr(Entidades.LiquidacionDetalleCliente.Columnas.CodigoCama.ToString)),
                                                                      dr(Entidades.LiquidacionDetalleCliente.Columnas.NombreCama.ToString).ToString,
                                                                      dr(Entidades.LiquidacionDetalleCliente.Columnas.NombreCategoria.ToString).ToString,
                                                                      dr(Entidades.LiquidacionDetalleCliente.Columnas.NombreEmbarcacion.ToString).ToString,
                                                                      dr(Entidades.LiquidacionDetalleCliente.Columnas.NombreEmbarcacionAdherente.ToString).ToString,
                                                                      CDec(dr(Entidades.LiquidacionDetalleCliente.Columnas.Importe.ToString)),
                                                                      CDec(dr(Entidades.LiquidacionDetalleCliente.Columnas.ImporteAlquiler.ToString)),
                                                                      CDec(dr(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalEslora.ToString)),
                                                                      CDec(dr(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalAlturaTotal.ToString)),
                                                                      CDec(dr(Entidades.LiquidacionDetalleCliente.Columnas.ImporteAdicionalCategoria.ToString)),
                                                                      CDec(dr(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalAlquileres.ToString)))
            Next

            ' Every charge written by this method carries this same type code, on both branches
            ' below.
            Dim tipoK As String = "U" 'Compra

            ' A second pass over the client rows writes the charges. A client is charged either
            ' per boat, from its detail rows, or once from its summary row. Liquidada records
            ' whether the per-boat branch wrote anything, so a client whose filter finds no detail
            ' rows still falls through to the summary charge.
            For Each dr As DataRow In dsExpensas.Tables(NombreDataTableCargosClientes).Rows
                Dim Liquidada = False

                ' The per-boat branch runs only when the CtaCteEmbarcacion setting is on and the
                ' client has at least one bed. Both operands of And are evaluated, so
                ' cantidadCamas is parsed even when the setting is off.
                If Publicos.CtaCteEmbarcacion And Integer.Parse(dr("cantidadCamas").ToString()) > 0 Then
                    Dim strWhere As String = String.Format("idCliente = {0}", CLng(dr(Entidades.Cliente.Columnas.IdCliente.ToString)))
                    ' The filter text is built by formatting the client id into the expression,
                    ' and Select returns the matching detail rows as an array for the query below.
                    Dim drExpensasCliente As DataRow() = dsExpensas.Tables(NombreDataTableCargosClientesDetalle).Select(strWhere)

                    ' Rows are grouped by the client, boat and category fields, and four amounts
                    ' are summed per group. Two rows for the same boat with Importe 120 and 30 and
                    ' ImporteAlquiler 40 and 0 give one group with Importe 150 and ImporteAlquiler
                    ' 40. Field(Of Long) and Field(Of Integer) throw on DBNull, so every grouping
                    ' column must be filled in these rows.
                    Dim dtResumenClientes = From row In drExpensasCliente
                                            Group By idCliente = row.Field(Of Long)("idCliente"),
                                                CodigoCliente = row.Field(Of Long)("CodigoCliente"),
                                                NombreCliente = row.Field(Of String)("NombreCliente"),
                                                idEmbarcacion = row.Field(Of Long)("idEmbarcacion"),
                                                CodigoEmbarcacion = row.Field(Of Long)("CodigoEmbarcacion"),
                                                NombreEmbarcacion = row.Field(Of String)("NombreEmbarcacion"),
                                                IdCategoria = row.Field(Of Integer)("IdCategoria"),
                                                IdCategoriaEmbarcacion = row.Field(Of Integer)("IdCategoriaEmbarcacion"),
                                                NombreCategoria = row.Field(Of String)("NombreCategoria") Into ClienteGroup = Group
                                            Select idCliente, CodigoCliente, NombreCliente, idEmbarcacion, NombreEmbarcacion, CodigoEmbarcacion, IdCategoria, IdCategoriaEmbarcacion, NombreCategoria, Importe = ClienteGroup.Sum(Function(r) r.Field(Of Decimal)("Importe")), ImporteAlquiler = ClienteGroup.Sum(Function(r) r.Field(Of Decimal)("ImporteAlquiler")), ImporteExpensaAdicionalEslora = ClienteGroup.Sum(Function(r) r.Field(Of Decimal)("ImporteExpensaAdicionalEslora")), ImporteExpensaAdicionalAlturaTotal = ClienteGroup.Sum(Function(r) r.Field(Of Decimal)("ImporteExpensaAdicionalAlturaTotal"))

                    For Each rowResumen In dtResumenClientes
                        ' One charge is written per boat group. The bed count passed is the
                        ' client's whole CantidadCamas from the summary row, so a client with two
                        ' boat groups and 3 beds gets two charges that each state 3.
                        Guarda_Cargos(periodo,
                                      rowResumen.idEmbarcacion,
                                      rowResumen.idCliente,
                                      rowResumen.NombreCategoria,
                                      CInt(dr("CantidadCamas")),
                                      rowResumen.ImporteExpensaAdicionalEslora,
                                      rowResumen.ImporteExpensaAdicionalAlturaTotal,
                                      rowResumen.ImporteAlquiler,
                                      rowResumen.Importe,
                                      tipoK,
                                      rowResumen.IdCategoria,
                                      rowResumen.IdCategoriaEmbarcacion,
                                      rowResumen.CodigoCliente,
                                      rowResumen.NombreCliente,
                                      rowResumen.CodigoEmbarcacion,
                                      rowResumen.NombreEmbarcacion)

                        Liquidada = True
                    Next
                End If

                ' This branch runs when the per-boat branch is off, the client has no beds, or no
                ' detail rows matched. The charge is then built from the summary row alone, with a
                ' boat category id of 0.
                If Liquidada = False Then
                    'Determinar la embarcación principal del cliente y el código
                    Dim rdEmbarcaciones As New CysaBex.SqlServer.EmbarcacionesClientes(da)
                    Dim dtEmbarcaciones As DataTable = rdEmbarcaciones.GetPorCliente(dr(Entidades.Cliente.Columnas.IdCliente.ToString))
                    Dim idEmbarcacion As Long = -1

                    Dim codEmbarcacion As Long = 0
                    Dim nomEmbarcacion As String = String.Empty


                    ' Only the first boat flagged ResponsableCargos is used. If no boat is
                    ' flagged, idEmbarcacion stays -1, codEmbarcacion stays 0 and nomEmbarcacion
                    ' stays empty, and the charge is still written with those values.
                    For Each rError As DataRow In dtEmbarcaciones.Rows
                        If CBool(rError("ResponsableCargos")) Then 'Es la principal
                            idEmbarcacion = CLng(rError("IdEmbarcacion"))
                            nomEmbarcacion = rError("NombreEmbarcacion").ToString
                            codEmbarcacion = CLng(rError("CodigoEmbarcacion"))
                            Exit For
                        End If
                    Next

                    Guarda_Cargos(periodo,
                                  idEmbarcacion,
                                  dr(Entidades.Cliente.Columnas.IdCliente.ToString),
                                  dr(Entidades.Categoria.Columnas.NombreCategoria.ToString).ToString,
                                  CInt(dr("CantidadCamas")),
                                  CDec(dr("ImporteExpensaAdicionalEslora")),
                                  CDec(dr("ImporteExpensaAdicionalAlturaTotal")),
                                  CDec(dr("importeAlquiler")), dr("importe"), tipoK, dr("IdCategoria"), 0, CLng(dr(Entidades.Cliente.Columnas.CodigoCliente.ToString)), dr(Entidades.Cliente.Columnas.NombreCliente.ToString).ToString, codEmbarcacion, nomEmbarcacion)
                End If
            Next

            ' Runs after every charge has been written, under the same transaction and with the
            ' same Fecha as the header.
            rdmovsLiquidaciones.ActualizarMovimientosSinLiquidar(periodo, Fecha)
            da.CommitTransaction()
        Catch ex As Exception
            ' Undoes the header, detail and charge inserts made in this call. Throw then rethrows
            ' the original exception with its stack trace intact.
            da.RollbakTransaction()
            Throw
        Finally
            ' Runs on success and on failure, so the connection opened at the top is closed either
            ' way; callers cannot expect da to stay open after this method.
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Writes one charge through Cargos_I on the current da without opening a connection or
    ''' transaction, so the caller must have done both. The total passed three times is Importe +
    ''' ImporteAlquiler + ImporteExpensaAdicionalEslora + ImporteExpensaAdicionalAlturaTotal: 100,
    ''' 40, 15 and 5 give 160. The two dates come from Today, not from periodo. The first is the
    ''' 15th of the current month. The second is the last day of the current month, found by taking
    ''' the 1st, adding a month and subtracting a day, so the 30th in a 30-day month.
    ''' </summary>
    Public Sub Guarda_Cargos(ByVal periodo As Integer,
                             ByVal idEmbarcacion As Long,
                             ByVal idCliente As Long,
                             ByVal NombreCategoria As String,
                             ByVal CantidadCamas As Integer,
                             ByVal ImporteExpensaAdicionalEslora As Decimal,
                             ByVal ImporteExpensaAdicionalAlturaTotal As Decimal,
                             ByVal ImporteAlquiler As Decimal,
                             ByVal Importe As Decimal,
                             ByVal tipoK As String,
                             ByVal idCategoria As Integer,
                             ByVal idCategoriaEmbarcacion As Integer,
                             ByVal CodigoCliente As Long,
                             ByVal NombreCliente As String,
                             ByVal CodigoEmbarcacion As Long,
                             ByVal NombreEmbarcacion As String)
        ' The data class is created per call, so each charge written in a caller's loop builds a
        ' new Cargos object on the shared da.
        Dim rdCargos As New CysaBex.SqlServer.Cargos(da)
        Try
            'Guardo el Cargo
            rdCargos.Cargos_I(periodo, idEmbarcacion, String.Empty, idCliente, NombreCategoria,
                              CantidadCamas, 0, ImporteExpensaAdicionalEslora,
                              ImporteExpensaAdicionalAlturaTotal, ImporteAlquiler, 0, 0, 0,
                              Importe + ImporteAlquiler + ImporteExpensaAdicionalEslora +
                              ImporteExpensaAdicionalAlturaTotal, New Date(Today.Year, Today.Month, 15),
                              Importe + ImporteAlquiler + ImporteExpensaAdicionalEslora +
                              ImporteExpensaAdicionalAlturaTotal, New Date(Today.Year, Today.Month, 1).AddMonths(1).AddDays(-1),
                              Importe + ImporteAlquiler + ImporteExpensaAdicionalEslora +
                              ImporteExpensaAdicionalAlturaTotal,
                              0, 0, Nothing, String.Empty, Importe, Nothing, tipoK, idCategoria, idCategoriaEmbarcacion, CodigoCliente, NombreCliente, CodigoEmbarcacion, NombreEmbarcacion, Nothing)
        Catch ex As Exception
            ' Rethrows unchanged; the caller's Catch decides on rollback.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs the save as a lambda through the base class's EjecutaConTransaccion;
    ''' _GuardarLiquidacion itself never opens da or begins a transaction.
    ''' </summary>
    Public Sub GuardarLiquidacion(ByVal dsExpensas As DataSet, ByVal periodo As Integer, ByVal tipo As Entidades.Liquidacion.TipoLiquidacion?)
        MyBase.EjecutaConTransaccion(Sub() _GuardarLiquidacion(dsExpensas, periodo, tipo))
    End Sub

    ''' <summary>
    ''' Saves the per-bed settlement whose table names match GetMovimientosLiquidacion. It takes
    ''' totals from CargosClientes and inserts a header only if the period has none. It then writes
    ''' one detail row per LiquidacionDetalle row and one charge per CargosClientesCamas row, and
    ''' finally updates the header. Unlike GuardarLiquidacionCliente, the second total here sums
    ''' importeTasaMunicipal rather than rent, and connection and transaction are left to the
    ''' caller.
    ''' </summary>
    Public Sub _GuardarLiquidacion(ByVal dsExpensas As DataSet, ByVal periodo As Integer, ByVal tipo As Entidades.Liquidacion.TipoLiquidacion?)
        Dim Fecha As DateTime = Now
        Dim rdExpensasClientesAreaDetalle As New CysaBex.SqlServer.LiquidacionesDetalles(MyBase.da)
        Dim rdLiquidaciones As New CysaBex.SqlServer.Liquidaciones(MyBase.da)
        Dim rdCargos As New CysaBex.SqlServer.Cargos(MyBase.da)
        Dim rdmovsLiquidaciones As New CysaBex.SqlServer.ComprasLiquidacion(MyBase.da)
        Dim rLiquidaciones As New Liquidaciones(MyBase.da)

        Dim importePasado As Decimal = 0
        Dim importePasadoAlquileres As Decimal = 0

        Dim cantidadCamas As Integer = 0
        ' With client rows of importe 500 and 250 and importeTasaMunicipal 30 and 20,
        ' importePasado is 750 and importePasadoAlquileres is 50, so the combined total written to
        ' the header is 800.
        For Each dr As DataRow In dsExpensas.Tables(NombreDataTableCargosClientes).Rows
            importePasado += CDec(dr("importe"))
            importePasadoAlquileres += CDec(dr("importeTasaMunicipal"))

            cantidadCamas += CInt(dr("CantidadCamas"))
        Next

        ' An existing header for the period is kept and only updated at the end. A fresh header is
        ' inserted with its last two flags False, and the update further down sets them. Calling
        ' this twice for one period does not insert a second header, but the detail rows and
        ' charges are inserted again.
        If rdLiquidaciones.GetFechaLiqExiste(periodo, Nothing).Rows.Count = 0 Then
            rdLiquidaciones.Liquidaciones_I(periodo, Fecha,
                                            importePasado, importePasadoAlquileres, 0, 0,
                                            0, 0, 0, importePasado + importePasadoAlquileres,
                                            0, 0, importePasado + importePasadoAlquileres,
                                            cantidadCamas,
                                            0, 0, 0, 0, 0, False, False)
        End If

        ' Each purchase-detail row is written with its item, sector, boat, amount, texts and
        ' ImporteDistribuido; the boolean argument is the literal True.
        For Each dr As DataRow In dsExpensas.Tables(NombreDataTableLiquidacionDetalle).Rows
            rdExpensasClientesAreaDetalle.LiquidacionesDetalles_I(periodo,
                                                                  dr(Entidades.LiquidacionDetalle.Columnas.IdItem.ToString),
                                                              dr(Entidades.LiquidacionDetalle.Columnas.IdSector.ToString),
                                                              dr(Entidades.LiquidacionDetalle.Columnas.IdEmbarcacion.ToString),
                                                              dr("importe"),
                                                              dr("Concepto").ToString,
                                                              dr("Rubro").ToString,
                                                              dr("Proveedor").ToString, True, dr("ImporteDistribuido"))
        Next

        Dim tipoK As String = "U" 'Compra
        ' One charge is written per bed row, with idEmbarcacion -1 and a bed count of 1. A
        ' null IdCama is saved as 0, and a null CodigoCama as an empty string. The charge
        ' total is importe + importeTasaMunicipal + the rack's add-ons (ImporteTotalAdicionales).
        For Each dr As DataRow In dsExpensas.Tables(NombreDataTableCargosClientesCamas).Rows
            Dim IdCama As Long = 0
            Dim CodigoCama As String = String.Empty
            If Not IsDBNull(dr("IdCama")) Then
                IdCama = dr("IdCama")
            End If

            If Not IsDBNull(dr("CodigoCama")) Then
                CodigoCama = dr("CodigoCama").ToString
            End If

            'GUARDO CARGOS
            rdCargos.Cargos_I(periodo, -1, String.Empty, dr(Entidades.Cliente.Columnas.IdCliente.ToString),
                              dr(Entidades.Categoria.Columnas.NombreCategoria.ToString).ToString,
                              1, dr("importe"), dr("importeTasaMunicipal"),
                              0, 0, 0, 0, 0,
                              CDec(dr("importe")) + CDec(dr("importeTasaMunicipal")) + CDec(dr("ImporteTotalAdicionales")),
                              New Date(Today.Year, Today.Month, 15),
                              CDec(dr("importe")) + CDec(dr("importeTasaMunicipal")) + CDec(dr("ImporteTotalAdicionales")),
                              New Date(Today.Year, Today.Month, 1).AddMonths(1).AddDays(-1),
                              CDec(dr("importe")) + CDec(dr("importeTasaMunicipal")) + CDec(dr("ImporteTotalAdicionales")),
                              0, 0, IdCama, CodigoCama, Decimal.Parse(dr("ImporteTotalAdicionales").ToString), Nothing, tipoK, dr(Entidades.Categoria.Columnas.IdCategoria.ToString).ToString, 0, CLng(dr(Entidades.Cliente.Columnas.CodigoCliente.ToString)), dr(Entidades.Cliente.Columnas.NombreCliente.ToString).ToString, 0, String.Empty, Nothing)
        Next

        ' With a settlement type given, the header is read back through the Liquidaciones rule.
        ' Every total and count this method does not compute is written back from liq, along with
        ' its ProcesoAlquileres flag, so only the importe, fee, combined totals and bed count
        ' change. Without a type, those other values are written as zero and both flags as True.
        If tipo.HasValue Then
            Dim liq As Entidades.Liquidacion = rLiquidaciones._GetUno(periodo)
            rdLiquidaciones.Liquidaciones_U(periodo, importePasado, importePasadoAlquileres,
                                        liq.TotalExpensaAdicionalAlturaTotal,
                                        liq.TotalAlquiler, liq.TotalServicios,
                                    liq.TotalGastosAdmin,
                                    liq.TotalGastosIntermAlq,
                                    importePasado + importePasadoAlquileres,
                                    liq.TotalAlquilerAnterior,
                                    liq.TotalAlquilerAnteriorCalculos,
                                    importePasado + importePasadoAlquileres,
                                    cantidadCamas, liq.CantAccionesExpensas,
                                    liq.CantAccionesAlquileres, liq.CantAccionesInversionistas,
                                    liq.ImporteGananciasAdicPorAccion,
                                    liq.ImporteAdicionalPorAccionOtros,
                                            liq.ProcesoAlquileres,
                                            True)
        Else
            rdLiquidaciones.Liquidaciones_U(periodo, importePasado, importePasadoAlquileres,
                                           0, 0, 0, 0, 0,
                                           importePasado + importePasadoAlquileres,
                                           0, 0,
                                           importePasado + importePasadoAlquileres,
                                           cantidadCamas, 0, 0, 0, 0, 0, True, True)
        End If

        'Actualizo los que ya fueron pasados
        rdmovsLiquidaciones.ActualizarMovimientosSinLiquidar(periodo, Fecha)
    End Sub


    ''' <summary>
    ''' Same pattern as GuardarLiquidacion: the underscore method does the work inside the base
    ''' class helper.
    ''' </summary>
    Public Sub EliminarLiquidacion(ByVal periodo As Integer, ByVal tipo As Entidades.Liquidacion.TipoLiquidacion?)
        MyBase.EjecutaConTransaccion(Sub() _EliminarLiquidacion(periodo, tipo))
    End Sub

    ''' <summary>
    ''' The settlement and its charges are deleted first, and only then are the period's movements
    ''' updated, so the update sees the state after deletion. Only the inherited da is used, and
    ''' nothing is opened here.
    ''' </summary>
    Public Sub _EliminarLiquidacion(ByVal periodo As Integer, ByVal tipo As Entidades.Liquidacion.TipoLiquidacion?)
        Dim rdLiquidaciones As New Liquidaciones(MyBase.da)
        rdLiquidaciones.EliminarLiquidacionYCargos(periodo, tipo)

        ActualizarMovimientosLiquidados(periodo)
    End Sub

    ''' <summary>
    ''' Registers purchase movements in one transaction. For each movement, a settlement-movement
    ''' record is inserted, then the matching purchase line is read and ImporteALiquidar is moved
    ''' from its balance to its applied amount. MontoAplicado 300 and MontoSaldo 700 with 200 to
    ''' settle become 500 and 500. PasajeMovimientos is set True before the line is saved. A failure
    ''' on any movement rolls back all of them through da.
    ''' </summary>
    Public Sub GrabaMovimientosLiquidaciones(ByVal movimientos As List(Of CysaBex.Entidades.ComprasLiquidacion))
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim rLiquidaciones As New CysaBex.SqlServer.ComprasLiquidacion(da)
            Dim cp As New Brivitia.Entidades.CompraProducto
            Dim rComprasProductos As New ComprasProductos(da)

            For Each mov As CysaBex.Entidades.ComprasLiquidacion In movimientos
                rLiquidaciones.ComprasLiquidaciones_I(mov.Sucursal, mov.TipoComprobante.IdTipoComprobante, mov.Letra, mov.CentroEmisor, mov.NumeroComprobante, mov.Proveedor.IdProveedor, mov.IdConcepto, mov.Orden, mov.ImporteALiquidar, mov.Liquidado)

                'Modifico el monto APlicar de la compra !!!!
                cp = New Brivitia.Entidades.CompraProducto
                cp = rComprasProductos.GetUna(mov.Sucursal, mov.TipoComprobante.IdTipoComprobante, mov.Letra, mov.CentroEmisor, mov.NumeroComprobante, mov.Proveedor.IdProveedor, mov.Orden, mov.IdConcepto)
                cp.PasajeMovimientos = True
                cp.MontoAplicado += mov.ImporteALiquidar
                cp.MontoSaldo -= mov.ImporteALiquidar
                rComprasProductos._ModificarMontoAplicar(cp)
            Next

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Reverses GrabaMovimientosLiquidaciones, doing the steps in the opposite order. The purchase
    ''' line's amounts are restored first, so 500 and 500 go back to 300 and 700 for 200. The
    ''' movement record is deleted afterwards. PasajeMovimientos is set True here as well.
    ''' </summary>
    Public Sub RevierteMovimientosLiquidaciones(ByVal movimientos As List(Of CysaBex.Entidades.ComprasLiquidacion))
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim rLiquidaciones As New CysaBex.SqlServer.ComprasLiquidacion(da)
            Dim cp As New Brivitia.Entidades.CompraProducto
            Dim rComprasProductos As New ComprasProductos(da)

            For Each mov As CysaBex.Entidades.ComprasLiquidacion In movimientos

                'Modifico el monto APlicar de la compra !!!!
                cp = New Brivitia.Entidades.CompraProducto
                cp = rComprasProductos.GetUna(mov.Sucursal, mov.TipoComprobante.IdTipoComprobante, mov.Letra, mov.CentroEmisor, mov.NumeroComprobante, mov.Proveedor.IdProveedor, mov.Orden, mov.IdConcepto)
                cp.PasajeMovimientos = True
                cp.MontoAplicado -= mov.ImporteALiquidar
                cp.MontoSaldo += mov.ImporteALiquidar
                rComprasProductos._ModificarMontoAplicar(cp)

                ' The delete key includes OrdenLiquidacion, so each movement passed in must carry
                ' the OrdenLiquidacion of the record to remove.
                rLiquidaciones.ComprasLiquidaciones_D(mov.Sucursal, mov.TipoComprobante.IdTipoComprobante, mov.Letra, mov.CentroEmisor, mov.NumeroComprobante, mov.Proveedor.IdProveedor, mov.IdConcepto, mov.Orden, mov.OrdenLiquidacion)
            Next

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()

            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region

#Region "Otros Metodos"
    ''' <summary>
    ''' Rescales the importe column in place so that it sums exactly to importePasado while keeping
    ''' each row's share. Each row becomes importePasado times its importe divided by the old total,
    ''' rounded to 2 decimals with Math.Round's round-half-to-even. The leftover goes to the last
    ''' row: 100 over three rows of 1 gives 33.33 each, 99.99 in all, so the last row becomes 33.34.
    ''' The same table instance is returned. An empty table comes back untouched, and rows whose
    ''' importe sums to 0 make the Decimal division throw.
    ''' </summary>
    Private Function ProporcionaExpensas(ByVal importePasado As Decimal, ByVal dtExpensas As DataTable) As DataTable
        If dtExpensas.Rows.Count = 0 Then Return dtExpensas

        ' The old total must be taken before the second loop, which overwrites the values it was
        ' computed from.
        Dim totalAPasar As Decimal = 0
        For Each dr As DataRow In dtExpensas.Rows
            totalAPasar += CDec(dr("importe"))
        Next

        Dim totalPasado As Decimal = 0

        For Each dr As DataRow In dtExpensas.Rows
            dr("importe") = Math.Round(importePasado * CDec(dr("importe")) / totalAPasar, 2)
            totalPasado += CDec(dr("importe"))
        Next

        If importePasado <> totalPasado Then
            'Corrijo al ultimo !!!
            dtExpensas.Rows(dtExpensas.Rows.Count - 1).Item("importe") = CDec(dtExpensas.Rows(dtExpensas.Rows.Count - 1).Item("importe")) + importePasado - totalPasado
        End If

        Return dtExpensas
    End Function

    ''' <summary>
    ''' Adds each row of dtMerge into dtActual. GetDrExpensasAreaComun on reglaD supplies the
    ''' dtActual row for each source row, and that row's importe and importeTasaMunicipal are
    ''' increased by the source's values, so repeated calls accumulate across purchase movements.
    ''' </summary>
    Private Sub MergeConDtActual(ByVal dtActual As DataTable, ByVal dtMerge As DataTable, ByVal reglaD As CysaBexCompras)
        For Each dr As DataRow In dtMerge.Rows
            Dim drNuevo As DataRow = reglaD.GetDrExpensasAreaComun(dtActual, dr)

            drNuevo("importe") = CDec(drNuevo("importe")) + CDec(dr("importe"))
            drNuevo("importeTasaMunicipal") = CDec(drNuevo("importeTasaMunicipal")) + CDec(dr("importeTasaMunicipal"))
        Next
    End Sub

    ''' <summary>
    ''' This and GetComprasLiquidaciones build a data class on da and return its table without
    ''' opening the connection, so they depend on da's current state.
    ''' </summary>
    Public Function GetIvasComprasLiquidaciones(ByVal periodo As Integer) As DataTable
        Return (New CysaBex.SqlServer.ComprasLiquidacion(da).GetIvasComprasLiquidaciones(periodo))
    End Function

    ''' <summary>
    ''' Sums the Importe column of every row returned by GetComprasLiquidaciones by parsing each
    ''' value's text, so 120.50 and 79.50 give 200. No connection is opened here.
    ''' </summary>
    Public Function GetTotalComprasLiquidaciones() As Decimal
        Dim Total As Decimal = 0

        For Each rw As DataRow In (New CysaBex.SqlServer.ComprasLiquidacion(da).GetComprasLiquidaciones().Rows)
            Total += Decimal.Parse(rw("Importe").ToString)
        Next

        Return Total
    End Function

    Public Function GetComprasLiquidaciones() As DataTable
        Return New CysaBex.SqlServer.ComprasLiquidacion(da).GetComprasLiquidaciones()
    End Function

    ''' <summary>
    ''' Builds the per-bed settlement DataSet. For each movement from GetComprasLiquidaciones(0),
    ''' the table GetExpensas returns for its voucher is rescaled to the movement's Importe, passed
    ''' through CalculoExpensasAreasComunes and accumulated into dt. CalculoExpensasCamas then
    ''' spreads dt over the beds, and each bed's result is added to both its client's CargosClientes
    ''' row and its CargosClientesCamas row. A second pass over beds by nave adds municipal fees,
    ''' bed counts and bed add-ons.
    ''' </summary>
    Public Function GetMovimientosLiquidacion(ByVal periodo As Integer, ByVal tipoLiquidacion As Entidades.Liquidacion.TipoLiquidacion?) As DataSet
        Dim dt As DataTable = Brivitia.Reglas.Compras.CreaTablaExpensasAreaComun()
        Dim dtExpensasCamas As DataTable
        Dim ds As New DataSet

        Dim dtLiquidarClientes As DataTable = Me.CreaTablaCargosClientes
        Dim dtLiquidarClientesDetalle As DataTable = Me.CreaTablaCargosClientesDetalle
        Dim dtLiquidarClientesCamas As DataTable = Me.CreaTablaCargosClientesCamasDetalle

        ' The three tables are added empty before the connection opens, so all three are part of
        ' the result with their schemas even when no rows reach them.
        ds.Tables.Add(dtLiquidarClientes)
        ds.Tables.Add(dtLiquidarClientesDetalle)
        ds.Tables.Add(dtLiquidarClientesCamas)

        Try
            da.OpenConection()

            Dim rdMovs As New CysaBex.SqlServer.ComprasLiquidacion(da)
            Dim rdExpensas As New Brivitia.SqlServer.ComprasDistribucionExpensas(da)

            Dim rExpensas As New CysaBexCompras(da)
            ds.Tables.Add(rdMovs.GetComprasLiquidacionesResumido(NombreDataTableLiquidacionDetalle, 0))

            Dim dtMovimientosLiquidacion As DataTable = rdMovs.GetComprasLiquidaciones(0)
            ' The bed table is loaded once and used twice: for spreading expenses over beds and,
            ' later, for counting beds and fees per client.
            Dim dtCamas As DataTable = (New Camas(da).Camas_GA(True, Publicos.CamasClienteParaSinPosesion))
            Dim dtAdicionalesCamas As DataTable = New CysaBex.SqlServer.AdicionalesCamas(da).AdicionalesCamas_GA(False)

            For Each dr As DataRow In dtMovimientosLiquidacion.Rows
                ' Inside this line, GetExpensas loads the voucher's table, ProporcionaExpensas
                ' rescales it to the movement's Importe, CalculoExpensasAreasComunes converts it,
                ' and MergeConDtActual adds the result into dt. A movement of 1000 whose rows hold
                ' 3 and 1 becomes 750 and 250 before the conversion.
                MergeConDtActual(dt, rExpensas.CalculoExpensasAreasComunes(ProporcionaExpensas(CDec(dr("Importe")), rExpensas.GetExpensas(CInt(dr("IdSucursal")), dr("IdTipoComprobante").ToString, dr("Letra").ToString, CInt(dr("CentroEmisor")), CInt(dr("NumeroComprobante")), CInt(dr("idProveedor"))))), rExpensas)
            Next

            ' Runs once, after every movement is merged, so the beds receive the accumulated
            ' amounts rather than per-movement ones.
            dtExpensasCamas = rExpensas.CalculoExpensasCamas(dt, dtCamas)

            For Each drExpensasCamas As DataRow In dtExpensasCamas.Rows
                ' Each bed result must carry an IdCliente, or BuscaCargosClientes throws naming
                ' the bed and nave. The client row and the bed row grow by the same importe here.
                Dim drLiquidarCliente As DataRow = BuscaCargosClientes(dtLiquidarClientes, drExpensasCamas)
                drLiquidarCliente("importe") = CDec(drLiquidarCliente("importe")) + CDec(drExpensasCamas.Item("importe"))

                Dim drLiquidarClienteDetalle As DataRow = BuscaCargosClientesDetalleCamas(dtLiquidarClientesCamas, drExpensasCamas)
                drLiquidarClienteDetalle("importe") = CDec(drLiquidarClienteDetalle("importe")) + CDec(drExpensasCamas.Item("importe"))
            Next

            Dim Naves As List(Of Brivitia.Entidades.Nave) = (New Brivitia.Reglas.Naves(da).GetTodas)

            For Each Nave As Brivitia.Entidades.Nave In Naves
                ' Only beds whose IdNave matches a nave returned by GetTodas are visited, so a bed
                ' of a nave outside that list adds no fee, count or add-on.
                For Each drCama As DataRow In dtCamas.Select("IdNave = " & Nave.IdNave.ToString)
                    Dim drCliente As DataRow = BuscaCargosClientes(dtLiquidarClientes, drCama)

                    ' The fee is added only when the bed's TieneTasaMunicipal flag is true and
                    ' TasaMunicipal holds a value; the running client total is rounded to 2
                    ' decimals after each addition.
                    If CBool(drCama(Entidades.CamaCliente.Columnas.TieneTasaMunicipal.ToString)) AndAlso Not IsDBNull(drCama("TasaMunicipal")) Then
                        drCliente("importeTasaMunicipal") = Math.Round(CDec(drCliente("importeTasaMunicipal")) + CDec(drCama("TasaMunicipal")), 2)
                    End If

                    ' Every visited bed adds 1, including beds that received no expense above;
                    ' GuardarLiquidacion sums this CantidadCamas into the header.
                    drCliente("CantidadCamas") = CInt(drCliente("CantidadCamas")) + 1

                    ' The rack's add-ons (quantity times amount) go to the rack's charge.
                    For Each drAdicional As DataRow In dtAdicionalesCamas.Select("IdCama = " & drCama("IdCama").ToString)
                        ' The per-bed row is looked up here, and created with zero amounts if the
                        ' bed had no expense, only when the bed has at least one add-on.
                        Dim drCargoCama As DataRow = BuscaCargosClientesDetalleCamas(dtLiquidarClientesCamas, drCama)
                        drCargoCama("ImporteTotalAdicionales") = CDec(drCargoCama("ImporteTotalAdicionales")) + CDec(drAdicional("Importe"))
                    Next
                Next
            Next
            ' The DataSet is returned from inside Try, but the Finally still closes the connection
            ' before the caller receives it.
            Return ds
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Find-or-create for a client detail row. The key is the client, the purchase voucher columns
    ''' IdSucursal through OrdenLiquidacion, and IdCama, which is matched with IS NULL when the
    ''' expense row has no bed. Text keys are quoted in the filter, and numeric ones are inserted as
    ''' text. A new row copies those keys and the client and category names and starts both amounts
    ''' at 0; otherwise the first match is returned.
    ''' </summary>
    Private Function BuscaCargosClientesDetalle(ByVal dtClienteDetalle As DataTable, ByVal drExpensas As DataRow, ByVal drCompras As DataRow) As DataRow
        Dim dr As DataRow
        Dim drs As DataRow()

        'Extraigo el IdCama en caso de clientes comunes 
        If Not IsDBNull(drExpensas(Entidades.Cama.Columnas.IdCama.ToString)) Then
            drs = dtClienteDetalle.Select(String.Format("{0} = {1} AND IdSucursal = {2} AND IdTipoComprobante = '{3}' AND Letra = '{4}' AND CentroEmisor = {5} AND NumeroComprobante = {6} AND IdProveedor = {7} AND Orden = {8} AND IdConcepto = '{9}' AND OrdenLiquidacion = {10} AND {11} = {12}", Entidades.Cliente.Columnas.IdCliente.ToString, drExpensas(Entidades.Cliente.Columnas.IdCliente.ToString), drCompras.Item("IdSucursal"), drCompras.Item("IdTipoComprobante"), drCompras.Item("Letra"), drCompras.Item("CentroEmisor"), drCompras.Item("NumeroComprobante"), drCompras.Item("IdProveedor"), drCompras.Item("Orden"), drCompras.Item("IdConcepto"), drCompras.Item("OrdenLiquidacion"), Entidades.Cama.Columnas.IdCama.ToString, drExpensas(Entidades.Cama.Columnas.IdCama.ToString)))
        Else
            drs = dtClienteDetalle.Select(String.Format("{0} = {1} AND IdSucursal = {2} AND IdTipoComprobante = '{3}' AND Letra = '{4}' AND CentroEmisor = {5} AND NumeroComprobante = {6} AND IdProveedor = {7} AND Orden = {8} AND IdConcepto = '{9}' AND OrdenLiquidacion = {10} AND {11} IS NULL", Entidades.Cliente.Columnas.IdCliente.ToString, drExpensas(Entidades.Cliente.Columnas.IdCliente.ToString), drCompras.Item("IdSucursal"), drCompras.Item("IdTipoComprobante"), drCompras.Item("Letra"), drCompras.Item("CentroEmisor"), drCompras.Item("NumeroComprobante"), drCompras.Item("IdProveedor"), drCompras.Item("Orden"), drCompras.Item("IdConcepto"), drCompras.Item("OrdenLiquidacion"), Entidades.Cama.Columnas.IdCama.ToString, drExpensas(Entidades.Cama.Columnas.IdCama.ToString)))
        End If

        If drs.Length = 0 Then
            dr = dtClienteDetalle.NewRow
            ' The row is added before its fields are set, which the schema allows because none of
            ' its columns forbid nulls; later Select calls in the same pass then find it by its
            ' keys.
            dtClienteDetalle.Rows.Add(dr)

            dr.Item(Entidades.Cliente.Columnas.IdCliente.ToString) = drExpensas(Entidades.Cliente.Columnas.IdCliente.ToString)
            dr.Item(Entidades.Cliente.Columnas.NombreCliente.ToString) = drExpensas(Entidades.Cliente.Columnas.NombreCliente.ToString)
            dr.Item(Entidades.Categoria.Columnas.NombreCategoria.ToString) = drExpensas(Entidades.Categoria.Columnas.NombreCategoria.ToString)

            dr.Item("IdSucursal") = drCompras.Item("IdSucursal")
            dr.Item("IdTipoComprobante") = drCompras.Item("IdTipoComprobante")
            dr.Item("Letra") = drCompras.Item("Letra")
            dr.Item("CentroEmisor") = drCompras.Item("CentroEmisor")
            dr.Item("NumeroComprobante") = drCompras.Item("NumeroComprobante")
            dr.Item("IdProveedor") = drCompras.Item("IdProveedor")
            dr.Item("Orden") = drCompras.Item("Orden")
            dr.Item("IdConcepto") = drCompras.Item("IdConcepto")
            dr.Item("OrdenLiquidacion") = drCompras.Item("OrdenLiquidacion")

            dr.Item(Entidades.Cama.Columnas.IdCama.ToString) = drExpensas(Entidades.Cama.Columnas.IdCama.ToString)

            dr.Item("importe") = 0
            dr.Item("importeTasaMunicipal") = 0
        Else
            dr = drs(0)
        End If
        Return dr
    End Function

    ''' <summary>
    ''' Schema matching BuscaCargosClientesDetalle: client and category names, the purchase voucher
    ''' key columns, the bed, and the importe and importeTasaMunicipal amounts.
    ''' </summary>
    Private Function CreaTablaCargosClientesDetalle() As DataTable
        Dim dt As New DataTable(NombreDataTableCargosClientesDetalle)
        With dt
            .Columns.Add(Entidades.Cliente.Columnas.IdCliente.ToString, GetType(Long))
            .Columns.Add(Entidades.Cliente.Columnas.NombreCliente.ToString, GetType(String))
            .Columns.Add(Entidades.Categoria.Columnas.NombreCategoria.ToString, GetType(String))

            .Columns.Add("IdSucursal", GetType(Integer))
            .Columns.Add("IdTipoComprobante", GetType(String))
            .Columns.Add("Letra", GetType(String))
            .Columns.Add("CentroEmisor", GetType(Integer))
            .Columns.Add("NumeroComprobante", GetType(Long))
            .Columns.Add("IdProveedor", GetType(Long))
            .Columns.Add("Orden", GetType(Long))
            .Columns.Add("IdConcepto", GetType(String))
            .Columns.Add("OrdenLiquidacion", GetType(Long))

            .Columns.Add(Entidades.Cama.Columnas.IdCama.ToString, GetType(Integer))
            .Columns.Add("importe", GetType(Decimal))
            .Columns.Add("importeTasaMunicipal", GetType(Decimal))

        End With

        Return dt
    End Function

    ''' <summary>
    ''' Find-or-create for a row of the add-on detail table, keyed by main client, adherent client,
    ''' bed and add-on. Each part that is absent is matched with IS NULL, so a boat's rent row (no
    ''' add-on) and each of its add-on rows stay separate. A new row copies the client, adherent,
    ''' boat and add-on fields that are present and zeros all six amount columns; otherwise the
    ''' first match is returned.
    ''' </summary>
    Private Function BuscaCargosClientesAdicionales(ByVal dtClienteDetalle As DataTable, ByVal drCliente As DataRow, ByVal drClienteAdherente As DataRow, ByVal embarcacion As Entidades.Embarcacion, ByVal drAdicionalLiquidacion As DataRow) As DataRow
        ' An adherent equal to the main client is treated as no adherent, so that client's rows
        ' are keyed with the adherent IS NULL instead of pairing the client with itself.
        If drClienteAdherente IsNot Nothing Then
            If CLng(drCliente(Entidades.Cliente.Columnas.IdCliente.ToString)) = CLng(drClienteAdherente(Entidades.Cliente.Columnas.IdCliente.ToString)) Then
                drClienteAdherente = Nothing
            End If
        End If

        Dim strWhere As String = String.Empty
        If drCliente IsNot Nothing Then
            strWhere = String.Format("{0} = {1}", Entidades.Cliente.Columnas.IdCliente.ToString, drCliente(Entidades.Cliente.Columnas.IdCliente.ToString))
        End If

        If drClienteAdherente IsNot Nothing Then
            ' Adherent columns are named by appending Adherente to the base column name, which
            ' lines up with the IdClienteAdherente-style columns defined in
            ' CreaTablaCargosClientesAdicionales.
            strWhere = strWhere & String.Format(" AND {0} = {1}", Entidades.Cliente.Columnas.IdCliente.ToString & "Adherente", drClienteAdherente(Entidades.Cliente.Columnas.IdCliente.ToString))
        Else
            strWhere = strWhere & String.Format(" AND {0} IS NULL", Entidades.Cliente.Columnas.IdCliente.ToString & "Adherente")
        End If

        If embarcacion IsNot Nothing Then
            ' The bed key comes from the boat's Cama, so embarcacion.Cama must be set whenever a
            ' boat is passed.
            strWhere = strWhere & String.Format(" AND {0} = {1}", Entidades.Cama.Columnas.IdCama.ToString, embarcacion.Cama.IdCama)
        Else
            strWhere = strWhere & String.Format(" AND {0} IS NULL", Entidades.Cama.Columnas.IdCama.ToString)
        End If

        If drAdicionalLiquidacion IsNot Nothing Then
            strWhere = strWhere & String.Format(" AND {0} = {1}", Entidades.AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString, drAdicionalLiquidacion(Entidades.AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString))
        Else
            strWhere = strWhere & String.Format(" AND {0} IS NULL", Entidades.AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString)
        End If

        Dim drs As DataRow() = dtClienteDetalle.Select(strWhere)
        Dim dr As DataRow

        If drs.Length = 0 Then
            dr = dtClienteDetalle.NewRow
            dtClienteDetalle.Rows.Add(dr)

            dr.Item(Entidades.Cliente.Columnas.IdCliente.ToString) = drCliente(Entidades.Cliente.Columnas.IdCliente.ToString)
            dr.Item(Entidades.Cliente.Columnas.CodigoCliente.ToString) = drCliente(Entidades.Cliente.Columnas.CodigoCliente.ToString)
            dr.Item(Entidades.Cliente.Columnas.NombreCliente.ToString) = drCliente(Entidades.Cliente.Columnas.NombreCliente.ToString)
            dr.Item(Entidades.Cliente.Columnas.IdCategoria.ToString) = drCliente(Entidades.Cliente.Columnas.IdCategoria.ToString)
            dr.Item(Entidades.Categoria.Columnas.NombreCategoria.ToString) = drCliente(Entidades.Categoria.Columnas.NombreCategoria.ToString)

            If drClienteAdherente IsNot Nothing Then
                dr.Item(Entidades.Cliente.Columnas.IdCliente.ToString & "Adherente") = drClienteAdherente(Entidades.Cliente.Columnas.IdCliente.ToString)
                dr.Item(Entidades.Cliente.Columnas.CodigoCliente.ToString & "Adherente") = drClienteAdherente(Entidades.Cliente.Columnas.CodigoCliente.ToString)
                dr.Item(Entidades.Cliente.Columnas.NombreCliente.ToString & "Adherente") = drClienteAdherente(Entidades.Cliente.Columnas.NombreCliente.ToString)
                dr.Item(Entidades.Cliente.Columnas.IdCategoria.ToString & "Adherente") = drClienteAdherente(Entidades.Cliente.Columnas.IdCategoria.ToString)
                dr.Item(Entidades.Categoria.Columnas.NombreCategoria.ToString & "Adherente") = drClienteAdherente(Entidades.Categoria.Columnas.NombreCategoria.ToString)
            End If

            If embarcacion IsNot Nothing Then
                dr.Item(Entidades.Cama.Columnas.IdCama.ToString) = embarcacion.Cama.IdCama
                dr.Item(Entidades.Cama.Columnas.CodigoCama.ToString) = embarcacion.Cama.CodigoCama
                dr.Item(Entidades.Embarcacion.Columnas.CodigoEmbarcacion.ToString) = embarcacion.CodigoEmbarcacion
                dr.Item(Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString) = embarcacion.NombreEmbarcacion
                dr.Item(Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString) = embarcacion.IdEmbarcacion
                dr.Item(Entidades.Embarcacion.Columnas.IdCategoria.ToString) = embarcacion.CategoriaEmbarcacion.IdCategoriaEmbarcacion.ToString
            End If

            If drAdicionalLiquidacion IsNot Nothing Then
                dr.Item(Entidades.AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString) = drAdicionalLiquidacion(Entidades.AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString)
                dr.Item(Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString) = drAdicionalLiquidacion(Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString)
            End If

            dr.Item(Entidades.LiquidacionDetalleCliente.Columnas.ImporteAdicionalCategoria.ToString) = 0
            dr.Item(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalAlquileres.ToString) = 0

            dr.Item("importe") = 0
            dr.Item("importeAlquiler") = 0

            dr.Item(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalEslora.ToString) = 0
            dr.Item(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalAlturaTotal.ToString) = 0
        Else
            dr = drs(0)
        End If

        Return dr
    End Function

    ''' <summary>
    ''' Schema for the add-on detail table, named with the CargosClientesDetalle constant, so
    ''' GetMovimientosLiquidacionPorCliente's DataSet exposes it under that name. It holds main and
    ''' adherent client data, bed, boat, add-on, the six amounts and an order column.
    ''' </summary>
    Private Function CreaTablaCargosClientesAdicionales() As DataTable
        Dim dt As New DataTable(NombreDataTableCargosClientesDetalle)
        With dt
            .Columns.Add(Entidades.Cliente.Columnas.IdCliente.ToString, GetType(Long))
            .Columns.Add(Entidades.Cliente.Columnas.CodigoCliente.ToString, GetType(Long))
            .Columns.Add(Entidades.Cliente.Columnas.NombreCliente.ToString, GetType(String))
            .Columns.Add(Entidades.Cliente.Columnas.IdCategoria.ToString, GetType(Integer))
            .Columns.Add(Entidades.Categoria.Columnas.NombreCategoria.ToString, GetType(String))

            .Columns.Add("IdClienteAdherente", GetType(Long))
            .Columns.Add("CodigoClienteAdherente", GetType(Long))
            .Columns.Add("NombreClienteAdherente", GetType(String))
            .Columns.Add("IdCategoriaAdherente", GetType(Integer))
            .Columns.Add("NombreCategoriaAdherente", GetType(String))

            .Columns.Add(Entidades.Cama.Columnas.IdCama.ToString, GetType(Integer))
            .Columns.Add(Entidades.Cama.Columnas.CodigoCama.ToString, GetType(String))

            .Columns.Add(Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString, GetType(Long))
            .Columns.Add(Entidades.Embarcacion.Columnas.CodigoEmbarcacion.ToString, GetType(Long))
            .Columns.Add(Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString, GetType(String))

            .Columns.Add(Entidades.AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString, GetType(Integer))
            .Columns.Add(Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString, GetType(String))

            .Columns.Add(Entidades.LiquidacionDetalleCliente.Columnas.ImporteAdicionalCategoria.ToString, GetType(Decimal))
            .Columns.Add(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalAlquileres.ToString, GetType(Decimal))

            .Columns.Add("importe", GetType(Decimal))
            .Columns.Add("importeAlquiler", GetType(Decimal))

            .Columns.Add(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalEslora.ToString, GetType(Decimal))
            .Columns.Add(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalAlturaTotal.ToString, GetType(Decimal))

            .Columns.Add(Entidades.LiquidacionDetalleCliente.Columnas.LiquidacionOrden.ToString, GetType(Integer))
        End With

        Return dt
    End Function

    ''' <summary>
    ''' Find-or-create for the single CargosClientes row per client. A source row without IdCliente
    ''' throws with its CodigoCama and NombreNave. A new row copies the code, name and category
    ''' name, plus IdCategoria only when the source has that column. It starts CantidadCamas and the
    ''' five amounts at 0, so the importeTotal expression adds numbers rather than nulls. Callers
    ''' pass bed rows, bed results, client rows and saved charges.
    ''' </summary>
    Private Function BuscaCargosClientes(ByVal dtCliente As DataTable, ByVal drExpensas As DataRow) As DataRow
        Dim idCliente As Long? = drExpensas.Field(Of Long?)(Entidades.Cliente.Columnas.IdCliente.ToString)

        If Not idCliente.HasValue Then
            Throw New Exception(String.Format("La Cama '{0}' de la Nave '{1}' no tiene cliente asignado", drExpensas.Field(Of String)(Entidades.Cama.Columnas.CodigoCama.ToString), drExpensas.Field(Of String)(Brivitia.Entidades.Nave.Columnas.NombreNave.ToString)))
        End If

        Dim drs As DataRow() = dtCliente.Select(String.Format("{0} = {1}", Entidades.Cliente.Columnas.IdCliente.ToString, idCliente.Value))
        Dim dr As DataRow

        If drs.Length = 0 Then
            dr = dtCliente.NewRow
            dtCliente.Rows.Add(dr)

            dr.Item(Entidades.Cliente.Columnas.IdCliente.ToString) = idCliente.Value
            dr.Item(Entidades.Cliente.Columnas.CodigoCliente.ToString) = drExpensas(Entidades.Cliente.Columnas.CodigoCliente.ToString)
            dr.Item(Entidades.Cliente.Columnas.NombreCliente.ToString) = drExpensas(Entidades.Cliente.Columnas.NombreCliente.ToString)

            If drExpensas.Table.Columns.Contains(Entidades.Cliente.Columnas.IdCategoria.ToString) Then
                dr.Item(Entidades.Cliente.Columnas.IdCategoria.ToString) = drExpensas(Entidades.Cliente.Columnas.IdCategoria.ToString)
            End If

            dr.Item(Entidades.Categoria.Columnas.NombreCategoria.ToString) = drExpensas(Entidades.Categoria.Columnas.NombreCategoria.ToString)

            dr.Item("CantidadCamas") = 0
            dr.Item("importe") = 0
            dr.Item("importeAlquiler") = 0
            dr.Item("ImporteExpensaAdicionalEslora") = 0
            dr.Item("ImporteExpensaAdicionalAlturaTotal") = 0
            dr.Item("importeTasaMunicipal") = 0
        Else
            dr = drs(0)
        End If
        Return dr
    End Function

    ''' <summary>
    ''' Schema for the per-client summary. importeTotal is a computed column: importe 100,
    ''' importeTasaMunicipal 10, importeAlquiler 50, ImporteExpensaAdicionalEslora 5 and
    ''' ImporteExpensaAdicionalAlturaTotal 5 give 170. ImporteExpensas is not part of the
    ''' expression. A null operand makes the expression null, so rows created outside
    ''' BuscaCargosClientes need those five columns filled.
    ''' </summary>
    Private Function CreaTablaCargosClientes() As DataTable
        Dim dt As New DataTable(NombreDataTableCargosClientes)
        With dt
            .Columns.Add(Entidades.Cliente.Columnas.IdCliente.ToString, GetType(Long))
            .Columns.Add(Entidades.Cliente.Columnas.CodigoCliente.ToString, GetType(Long))
            .Columns.Add(Entidades.Cliente.Columnas.NombreCliente.ToString, GetType(String))
            .Columns.Add(Entidades.Cliente.Columnas.IdCategoria.ToString, GetType(Integer))
            .Columns.Add(Entidades.Categoria.Columnas.NombreCategoria.ToString, GetType(String))

            .Columns.Add("CantidadCamas", GetType(Integer))
            .Columns.Add("importe", GetType(Decimal))
            .Columns.Add("importeTasaMunicipal", GetType(Decimal))
            .Columns.Add("importeAlquiler", GetType(Decimal))
            .Columns.Add("ImporteExpensaAdicionalEslora", GetType(Decimal))
            .Columns.Add("ImporteExpensaAdicionalAlturaTotal", GetType(Decimal))
            .Columns.Add("ImporteExpensas", GetType(Decimal))

            .Columns.Add("importeTotal", GetType(Decimal)).Expression = "importe + importeTasaMunicipal + importeAlquiler + ImporteExpensaAdicionalEslora + ImporteExpensaAdicionalAlturaTotal"
        End With

        Return dt
    End Function

    ''' <summary>
    ''' Find-or-create for the per-bed row, keyed by client and IdCama, with IdCama IS NULL when the
    ''' source has no bed. Unlike BuscaCargosClientes, it reads IdCategoria and CodigoCama
    ''' unconditionally, so the source row must have both columns. New rows start every amount,
    ''' including ImporteTotalAdicionales, at 0.
    ''' </summary>
    Private Function BuscaCargosClientesDetalleCamas(ByVal dtCliente As DataTable, ByVal drExpensas As DataRow) As DataRow
        Dim drs As DataRow()
        If Not IsDBNull(drExpensas(Entidades.Cama.Columnas.IdCama.ToString)) Then
            drs = dtCliente.Select(String.Format("{0} = {1} AND {2} = {3}", Entidades.Cliente.Columnas.IdCliente.ToString, drExpensas(Entidades.Cliente.Columnas.IdCliente.ToString), Entidades.Cama.Columnas.IdCama.ToString, drExpensas(Entidades.Cama.Columnas.IdCama.ToString)))
        Else
            drs = dtCliente.Select(String.Format("{0} = {1} AND {2} IS NULL", Entidades.Cliente.Columnas.IdCliente.ToString, drExpensas(Entidades.Cliente.Columnas.IdCliente.ToString), Entidades.Cama.Columnas.IdCama.ToString, drExpensas(Entidades.Cama.Columnas.IdCama.ToString)))
        End If
        Dim dr As DataRow

        If drs.Length = 0 Then
            dr = dtCliente.NewRow
            dtCliente.Rows.Add(dr)

            dr.Item(Entidades.Cliente.Columnas.IdCliente.ToString) = drExpensas(Entidades.Cliente.Columnas.IdCliente.ToString)
            dr.Item(Entidades.Cliente.Columnas.CodigoCliente.ToString) = drExpensas(Entidades.Cliente.Columnas.CodigoCliente.ToString)
            dr.Item(Entidades.Cliente.Columnas.NombreCliente.ToString) = drExpensas(Entidades.Cliente.Columnas.NombreCliente.ToString)
            dr.Item(Entidades.Cliente.Columnas.IdCategoria.ToString) = drExpensas(Entidades.Cliente.Columnas.IdCategoria.ToString)
            dr.Item(Entidades.Categoria.Columnas.NombreCategoria.ToString) = drExpensas(Entidades.Categoria.Columnas.NombreCategoria.ToString)
            dr.Item(Entidades.Cama.Columnas.IdCama.ToString) = drExpensas(Entidades.Cama.Columnas.IdCama.ToString)
            dr.Item(Entidades.Cama.Columnas.CodigoCama.ToString) = drExpensas(Entidades.Cama.Columnas.CodigoCama.ToString)

            dr.Item("importe") = 0
            dr.Item("importeAlquiler") = 0
            dr.Item("ImporteExpensaAdicionalEslora") = 0
            dr.Item("ImporteExpensaAdicionalAlturaTotal") = 0
            dr.Item("importeTasaMunicipal") = 0

            dr.Item("ImporteTotalAdicionales") = 0
        Else
            dr = drs(0)
        End If
        Return dr
    End Function

    ''' <summary>
    ''' Schema for per-bed charges. importeTotal adds only importe, importeTasaMunicipal and
    ''' importeAlquiler, leaving out the Eslora and AlturaTotal amounts and ImporteTotalAdicionales.
    ''' A bed with 200, 30, 0 rent and add-ons of 20 shows 230 here, while GuardarLiquidacion
    ''' charges it 250.
    ''' </summary>
    Private Function CreaTablaCargosClientesCamasDetalle() As DataTable
        Dim dt As New DataTable(NombreDataTableCargosClientesCamas)
        With dt
            .Columns.Add(Entidades.Cliente.Columnas.IdCliente.ToString, GetType(Long))
            .Columns.Add(Entidades.Cliente.Columnas.CodigoCliente.ToString, GetType(Long))
            .Columns.Add(Entidades.Cliente.Columnas.NombreCliente.ToString, GetType(String))
            .Columns.Add(Entidades.Cliente.Columnas.IdCategoria.ToString, GetType(Integer))
            .Columns.Add(Entidades.Categoria.Columnas.NombreCategoria.ToString, GetType(String))
            .Columns.Add(Entidades.Cama.Columnas.IdCama.ToString, GetType(Integer))
            .Columns.Add(Entidades.Cama.Columnas.CodigoCama.ToString, GetType(String))

            .Columns.Add("importe", GetType(Decimal))
            .Columns.Add("importeTasaMunicipal", GetType(Decimal))
            .Columns.Add("importeAlquiler", GetType(Decimal))
            .Columns.Add("ImporteExpensaAdicionalEslora", GetType(Decimal))
            .Columns.Add("ImporteExpensaAdicionalAlturaTotal", GetType(Decimal))

            .Columns.Add("ImporteTotalAdicionales", GetType(Decimal))

            .Columns.Add("importeTotal", GetType(Decimal)).Expression = "importe + importeTasaMunicipal + importeAlquiler"
        End With

        Return dt
    End Function

    ''' <summary>
    ''' Rebuilds the DataSet of a period that is already saved. Its detail rows become
    ''' LiquidacionDetalle and its saved charges become CargosClientesCamas. A CargosClientes
    ''' summary is accumulated from those charges, and each charge row must have IdCliente, importe,
    ''' importeExpensas and importeTasaMunicipal.
    ''' </summary>
    Public Function GetUltimaLiquidacion(ByVal Periodo As Integer) As DataSet
        Dim dsLiqCliente As DataSet
        dsLiqCliente = New DataSet

        Try
            da.OpenConection()

            Dim rLiquidaciones As New CysaBex.SqlServer.ComprasLiquidacion(da)

            Dim dtLiquidacionDetalle As DataTable
            dtLiquidacionDetalle = rLiquidaciones.GetUltimaLiquidacion(Periodo)
            dtLiquidacionDetalle.TableName = NombreDataTableLiquidacionDetalle
            dsLiqCliente.Tables.Add(dtLiquidacionDetalle)

            dtLiquidacionDetalle = rLiquidaciones.GetCargosUltimaLiquidacion(Periodo)
            dtLiquidacionDetalle.TableName = NombreDataTableCargosClientesCamas
            dsLiqCliente.Tables.Add(dtLiquidacionDetalle)

            'Obtengo la estructura de los cargos por Clientes, cuerda a arriba
            dtLiquidacionDetalle = Me.CreaTablaCargosClientes
            dtLiquidacionDetalle.TableName = NombreDataTableCargosClientes
            dsLiqCliente.Tables.Add(dtLiquidacionDetalle)

            For Each dr As DataRow In dsLiqCliente.Tables(NombreDataTableCargosClientesCamas).Rows
                Dim drTmp As DataRow = BuscaCargosClientes(dtLiquidacionDetalle, dr)
                ' The client total is raised using the charge's original importe plus
                ' importeExpensas before the charge's own importe is overwritten with that sum;
                ' swapping the two lines would add importeExpensas twice. A charge with importe 80
                ' and importeExpensas 20 adds 100 to its client and then shows 100 itself.
                drTmp.Item("importe") = CDec(drTmp.Item("importe")) + CDec(dr.Item("importe")) + CDec(dr.Item("importeExpensas"))
                dr.Item("importe") = CDec(dr.Item("importe")) + CDec(dr.Item("importeExpensas"))

                drTmp.Item("importeTasaMunicipal") = CDec(drTmp.Item("importeTasaMunicipal")) + CDec(dr.Item("importeTasaMunicipal"))

                ' Each saved charge counts as one bed for its client.
                drTmp.Item("CantidadCamas") = CInt(drTmp.Item("CantidadCamas")) + 1
            Next

            Return dsLiqCliente
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Wraps a single read in an explicit transaction that is committed straight away. On error the
    ''' transaction is rolled back and the exception rethrown, and the connection closes either way;
    ''' GetLiquidacionDetallada and GetComparativoMensual follow the same pattern.
    ''' </summary>
    Public Function GetLiquidacionInforme(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dtDatos As DataTable = (New CysaBex.SqlServer.ComprasLiquidacion(da).GetLiquidacionInforme(PeriodoDesde, PeriodoHasta))

            da.CommitTransaction()

            Return dtDatos
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' The period, concept and voucher key go through unchanged, so any filtering happens in the
    ''' data class.
    ''' </summary>
    Public Function GetLiquidacionDetallada(ByVal Periodo As Integer, ByVal IdConcepto As Integer, ByVal IdProveedor As Long, ByVal IdTipoComprobante As String, ByVal Letra As String, ByVal EmisorComprobante As Integer, ByVal NumeroComprobante As Long) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dtDatos As DataTable = (New CysaBex.SqlServer.ComprasLiquidacion(da).GetLiquidacionDetallada(Periodo, IdConcepto, IdProveedor, IdTipoComprobante, Letra, EmisorComprobante, NumeroComprobante))

            da.CommitTransaction()

            Return dtDatos
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetComparativoMensual(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal IdConcepto As Integer, ByVal TipoDocProveedor As String, ByVal NroDocProveedor As Long) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dtDatos As DataTable = (New CysaBex.SqlServer.ComprasLiquidacion(da).GetComparativoMensual(PeriodoDesde, PeriodoHasta, IdConcepto, TipoDocProveedor, NroDocProveedor))

            da.CommitTransaction()

            Return dtDatos
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Opens nothing, so callers must have da open, as both save methods do before their final
    ''' step; Friend keeps it inside this assembly.
    ''' </summary>
    Friend Sub ActualizarMovimientosSinLiquidar(ByVal PeriodoLiquidacion As Integer, ByVal FechaLiquidacion As DateTime)
        Dim rMov As New SqlServer.ComprasLiquidacion(da)
        rMov.ActualizarMovimientosSinLiquidar(PeriodoLiquidacion, FechaLiquidacion)
    End Sub

    ''' <summary>
    ''' _EliminarLiquidacion calls this after its deletion; like the Friend variant, it relies on da
    ''' already being usable.
    ''' </summary>
    Public Sub ActualizarMovimientosLiquidados(ByVal periodo As Integer)
        Dim rMov As New SqlServer.ComprasLiquidacion(da)
        rMov.ActualizarMovimientosLiquidados(periodo)
    End Sub

    ''' <summary>
    ''' Reads the settlement-movement records of one purchase line with SQL, in ascending
    ''' OrdenLiquidacion order. Each row builds a new entity that replaces the previous one, so the
    ''' result reflects the last row, the one with the highest OrdenLiquidacion. When no rows match,
    ''' Nothing is returned.
    ''' </summary>
    Public Function GetUna(ByVal IdSucursal As Integer, ByVal IdTipoComprobante As String, ByVal Letra As String, ByVal CentroEmisor As Integer, ByVal NumeroComprobante As Long, ByVal TipoDocProveedor As String, ByVal NroDocProveedor As Long, ByVal Orden As Long, ByVal IdConcepto As Integer) As Entidades.ComprasLiquidacion
        Dim Tabla As DataTable
        Dim Sql As New StringBuilder("")
        Dim Fila As DataRow
        Dim Entidad As CysaBex.Entidades.ComprasLiquidacion

        Sql.Length = 0

        With Sql
            .AppendLine("SELECT IdSucursal, ")
            .AppendLine(vbTab & "IdTipoComprobante,")
            .AppendLine(vbTab & "Letra,")
            .AppendLine(vbTab & "CentroEmisor,")
            .AppendLine(vbTab & "NumeroComprobante,")
            .AppendLine(vbTab & "TipoDocProveedor,")
            .AppendLine(vbTab & "NroDocProveedor,")
            .AppendLine("  IdConcepto,")
            .AppendLine("  Orden,")
            .AppendLine("  OrdenLiquidacion,")
            .AppendLine("  Liquidado")
            .AppendLine("  FROM MovimientosLiquidaciones ML")
            ' String values go in with single quotes doubled, so a letter such as O'X stays one
            ' literal; integer values go in through ToString.
            .AppendLine(" WHERE IdSucursal = " & IdSucursal.ToString)
            .AppendLine("   AND IdTipoComprobante = '" & Replace(IdTipoComprobante, "'", "''") & "'")
            .AppendLine("   AND Letra = '" & Replace(Letra, "'", "''") & "'")
            .AppendLine("   AND CentroEmisor = " & CentroEmisor.ToString)
            .AppendLine("   AND NumeroComprobante = " & NumeroComprobante.ToString)
            .AppendLine("   AND TipoDocProveedor = '" & Replace(TipoDocProveedor, "'", "''") & "'")
            .AppendLine("   AND NroDocProveedor = " & NroDocProveedor)
            .AppendLine("   AND Orden = " & Orden)
            .AppendLine("  AND IdConcepto = " & IdConcepto.ToString)
            .AppendLine(" ORDER BY OrdenLiquidacion")
        End With

        Tabla = da.GetDataTable(Sql.ToString)
        Entidad = Nothing

        For Each Fila In Tabla.Rows
            Entidad = New CysaBex.Entidades.ComprasLiquidacion

            Entidad.Sucursal = Integer.Parse(Fila("IdSucursal").ToString)
            ' The voucher type is loaded through the TiposComprobantes rule for every row read,
            ' adding one lookup per record.
            Entidad.TipoComprobante = (New Brivitia.Reglas.TiposComprobantes(da)).GetUno(Fila("IdTipoComprobante").ToString)
            Entidad.Letra = Fila("Letra").ToString
            Entidad.CentroEmisor = Short.Parse(Fila("CentroEmisor").ToString)
            Entidad.NumeroComprobante = Long.Parse(Fila("NumeroComprobante").ToString)
            With Entidad
                ' The supplier fields are read from the first row; every row carries the same
                ' values because the WHERE clause fixes TipoDocProveedor and NroDocProveedor.
                .Proveedor.TipoDocProveedor = Tabla.Rows(0).Item("TipoDocProveedor").ToString
                .Proveedor.NroDocProveedor = Long.Parse(Tabla.Rows(0).Item("NroDocProveedor").ToString)
            End With
            Entidad.Orden = Long.Parse(Fila("Orden").ToString)
            Entidad.IdConcepto = Integer.Parse(Fila("IdConcepto").ToString)
            Entidad.Liquidado = Boolean.Parse(Fila("Liquidado").ToString)
        Next

        Return Entidad
    End Function

    Friend Sub EliminarMovLiquidacion(ByVal ent As CysaBex.Entidades.ComprasLiquidacion)
        Dim rComprasLiquidacion As New SqlServer.ComprasLiquidacion(da)
        ' Deletes one movement record by its full key, including the supplier document and
        ' OrdenLiquidacion, on da as it stands.
        rComprasLiquidacion.EliminarMovLiquidacion(ent.Sucursal, ent.TipoComprobante.IdTipoComprobante, ent.Letra, ent.CentroEmisor, ent.NumeroComprobante, ent.Proveedor.TipoDocProveedor, ent.Proveedor.NroDocProveedor, ent.IdConcepto, ent.Orden, ent.OrdenLiquidacion)
    End Sub

    ''' <summary>
    ''' Builds a per-client DataSet for a period from master data: clients, boats with situation
    ''' ALTA, client add-ons and bed add-ons. Each client is mapped to the CargosClientes row that
    ''' pays its charges. That row, and keyed rows of the add-on table, then receive the client's
    ''' add-ons, its flagged boats' bed add-ons, rent, Eslora and AlturaTotal amounts, and bed
    ''' counts. A payer row left with zero importe and zero rent is removed.
    ''' </summary>
    Public Function GetMovimientosLiquidacionPorCliente(ByVal periodoLiquidacion As Integer) As DataSet
        Dim ds As New DataSet
        Dim dtLiquidarClientes As DataTable = Me.CreaTablaCargosClientes
        Dim dtLiquidarClientesAdicionales As DataTable = Me.CreaTablaCargosClientesAdicionales

        ds.Tables.Add(dtLiquidarClientes)
        ds.Tables.Add(dtLiquidarClientesAdicionales)

        Try
            da.OpenConection()

            Dim dtClientes As DataTable = (New Clientes(da)).GetAll(True)
            Dim dtEmbarcacionesCliente As DataTable = (New CysaBex.Reglas.EmbarcacionesClientes(da)).GetAll(True, False, True, Entidades.Embarcacion.Situaciones.ALTA)
            Dim dtAdicionalesClientes As DataTable = (New CysaBex.Reglas.AdicionalesClientes(da)).GetAll(True)
            Dim dtAdicionalesCama As DataTable = (New CysaBex.Reglas.AdicionalesCamas(da)).GetAll(True)

            Dim drNew As DataRow

            ' When CtaCteEmbarcacion is on, any boat with IdCama 0 stops the build before any
            ' client is processed, and the message lists every such boat by name. Both operands of
            ' And are evaluated.
            Dim drError() As DataRow = dtEmbarcacionesCliente.Select("IdCama = 0")
            If drError.Length > 0 And Publicos.CtaCteEmbarcacion Then
                Dim sbr As New StringBuilder("")
                For Each row As DataRow In drError
                    sbr.AppendFormatLine(" Embarcación = {0}", row.Item("NombreEmbarcacion").ToString)
                Next
                Throw New Exception(String.Format("Una o mas Embarcaciones no poseen Cama asignada. {0}{1}{0} Se cancela la Liquidación. !!!", Environment.NewLine, sbr))
            End If

            For Each drCliente As DataRow In dtClientes.Rows
                Dim dr As DataRow = Nothing

                'El IdEmbarcacion determina la cama del Cliente
                If Not IsDBNull(drCliente(Entidades.Cliente.Columnas.IdEmbarcacion.ToString)) Then
                    ' For a client with IdEmbarcacion set, the payer row is found by using that
                    ' IdEmbarcacion value as an IdCliente in dtClientes, so the charges accumulate
                    ' under that client; drs(0) throws if no client has that id.
                    Dim drs() As DataRow = dtClientes.Select(String.Format("{0} = {1}", Entidades.Cliente.Columnas.IdCliente.ToString, drCliente.Item(Entidades.Cliente.Columnas.IdEmbarcacion.ToString)))

                    dr = BuscaCargosClientes(dtLiquidarClientes, drs(0))
                Else
                    'Sino tiene IdEmbarcacion busco si tiene British y si lo tiene Camas
                    Dim drsEmbarcaciones As DataRow() = dtEmbarcacionesCliente.Select(String.Format("{0} = {1}", Entidades.EmbarcacionCliente.Columnas.IdCliente.ToString, drCliente.Item(Entidades.Cliente.Columnas.IdCliente.ToString)))

                    ' A client without boats pays for itself.
                    If drsEmbarcaciones.Length = 0 Then
                        dr = BuscaCargosClientes(dtLiquidarClientes, drCliente)
                    Else
                        'TIENE EMBARCACIONES, BUSCO SI ALGUNA ES RESPONSABLE DE CARGOS
                        Dim principalEncontrada As Boolean = False

                        ' If any of the client's boats is flagged ResponsableCargos, the client
                        ' pays for itself; a second flagged boat gets the same row back from
                        ' BuscaCargosClientes.
                        For Each drEmbarcacion As DataRow In drsEmbarcaciones
                            If CBool(drEmbarcacion(Entidades.EmbarcacionCliente.Columnas.ResponsableCargos.ToString)) Then
                                principalEncontrada = True

                                dr = BuscaCargosClientes(dtLiquidarClientes, drCliente)
                            End If
                        Next

                        'Si ninguna es responsable, envio el mensaje de error
                        If Not principalEncontrada Then
                            ' No boat of this client is flagged, so for each boat the code looks
                            ' for another client's record of the same boat that is flagged
                            ' ResponsableCargos, and bills that client's row. The first boat with
                            ' no flagged record at all throws with its name and code. When every
                            ' boat finds a payer, the one found for the last boat is kept.
                            For Each drEmbarcacion As DataRow In drsEmbarcaciones
                                Dim principalExiste As Boolean = False

                                For Each drEmbarcacionPrincipal As DataRow In dtEmbarcacionesCliente.Select(String.Format("{0} = {1} AND {2} = {3}", Entidades.EmbarcacionCliente.Columnas.IdEmbarcacion.ToString, drEmbarcacion.Item(Entidades.EmbarcacionCliente.Columnas.IdEmbarcacion.ToString), Entidades.EmbarcacionCliente.Columnas.ResponsableCargos.ToString, Boolean.TrueString))
                                    If CBool(drEmbarcacionPrincipal(Entidades.EmbarcacionCliente.Columnas.ResponsableCargos.ToString)) Then
                                        principalExiste = True

                                        Dim drCargoPrincipal() As DataRow = dtClientes.Select(String.Format("{0} = {1}", Entidades.Cliente.Columnas.IdCliente.ToString, drEmbarcacionPrincipal(Entidades.EmbarcacionCliente.Columnas.IdCliente.ToString)))

                                        If drCargoPrincipal.Length > 0 Then
                                            dr = BuscaCargosClientes(dtLiquidarClientes, drCargoPrincipal(0))
                                            Exit For
                                        End If
                                    End If
                                Next

                                If Not principalExiste Then
                                    Dim embarcacion As Entidades.Embarcacion = (New Embarcaciones(da))._GetUno(CLng(drEmbarcacion.Item(Entidades.EmbarcacionCliente.Columnas.IdEmbarcacion.ToString)), True)
                                    Throw New Exception(String.Format("La embarcación {0} ({1}) no tiene responsable de cargos asignado. Por favor verifique.", embarcacion.NombreEmbarcacion, embarcacion.CodigoEmbarcacion))
                                End If
                            Next
                        End If
                    End If
                End If

                ' dr is Nothing only when the responsible client found for a shared boat is
                ' missing from dtClientes; such a client adds no amounts and skips the removal
                ' check.
                If dr IsNot Nothing Then
                    'Tratamiento de los adicionales clientes
                    For Each drAdicional As DataRow In dtAdicionalesClientes.Select(String.Format("{0} = {1}", Entidades.AdicionalCliente.Columnas.IdCliente.ToString, drCliente.Item(Entidades.Cliente.Columnas.IdCliente.ToString)))
                        dr.Item("importe") = CDec(dr.Item("importe")) + (CDec(drAdicional(Entidades.AdicionalCliente.Columnas.ImporteAdicional.ToString)) * CDec(drAdicional(Entidades.AdicionalCliente.Columnas.CantidadAdicional.ToString)))

                        Dim principal As Entidades.Embarcacion = Nothing

                        ' The principal boat is looked up only when CtaCteEmbarcacion is on and
                        ' the client has a flagged boat, and the first selected one is used.
                        ' Otherwise the add-on row is keyed with IdCama IS NULL.
                        If Publicos.CtaCteEmbarcacion Then
                            If dtEmbarcacionesCliente.Select(String.Format("IdCliente = {0} AND ResponsableCargos = {1}", drCliente(Entidades.EmbarcacionCliente.Columnas.IdCliente.ToString), Boolean.TrueString)).Length > 0 Then
                                principal = (New Embarcaciones(da))._GetUno(CLng(dtEmbarcacionesCliente.Select(String.Format("{0} = {1} AND {2} = {3}", Entidades.EmbarcacionCliente.Columnas.IdCliente.ToString, drCliente(Entidades.EmbarcacionCliente.Columnas.IdCliente.ToString), Entidades.EmbarcacionCliente.Columnas.ResponsableCargos.ToString, Boolean.TrueString))(0)("IdEmbarcacion").ToString), True)
                            Else
                                principal = Nothing
                            End If
                        End If

                        drNew = BuscaCargosClientesAdicionales(dtLiquidarClientesAdicionales, dr, drCliente, principal, drAdicional)

                        drNew(Entidades.LiquidacionDetalleCliente.Columnas.ImporteAdicionalCategoria.ToString) = CDec(drNew(Entidades.LiquidacionDetalleCliente.Columnas.ImporteAdicionalCategoria.ToString)) + CDec(drAdicional(Entidades.AdicionalCliente.Columnas.CantidadAdicional.ToString))
                        drNew(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalAlquileres.ToString) = CDec(drNew(Entidades.LiquidacionDetalleCliente.Columnas.ImporteExpensaAdicionalAlquileres.ToString)) + CDec(drAdicional(Entidades.AdicionalCliente.Columnas.ImporteAdicional.ToString))
                        drNew("importe") = CDec(drNew("importe")) + (CDec(drAdicional(Entidades.AdicionalCliente.Columnas.ImporteAdicional.ToString)) * CDec(drAdicional(Entidades.AdicionalCliente.Columnas.CantidadAdicional.ToString)))
                    Next

                    'Determino el Britsh principal del Cliente
                    For Each drEmbarcacionPrincipal As DataRow In dtEmbarcacionesCliente.Select(String.Format("{0} = {1} AND {2} = {3}", Entidades.EmbarcacionCliente.Columnas.IdCliente.ToString, drCliente.Item(Entidades.EmbarcacionCliente.Columnas.IdCliente.ToString), Entidades.EmbarcacionCliente.Columnas.ResponsableCargos.ToString, Boolean.TrueString))

                        ' Each of the client's own flagged boats is loaded in full, and the steps
                        ' below run once per boat. A client with two flagged boats therefore gets
                        ' two sets of bed add-ons, two rents and two beds counted.
                        Dim EmbarcacionPrincipal = (New Embarcaciones(da))._GetUno(CLng(drEmbarcacionPrincipal.Item(Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString)), True)
                        Dim dtAdicionalesEmbCama As DataRow()

                        'Tratamiento de los adicionales cama
                        dtAdicionalesEmbCama = dtAdicionalesCama.Select(String.Format("{0} = {1}", Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString, drEmbarcacionPrincipal.Item(Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString)))

                        ' Bed add-ons are matched by boat id. Quantity times amount goes to the
                        ' payer row and to an add-on row keyed by this client with no adherent,
                        ' the boat's bed and the add-on. The bed add-on row must also carry
                        ' IdAdicionalLiquidacion and NombreAdicionalLiquidacion, because
                        ' BuscaCargosClientesAdicionales reads both from it.
                        For Each drAdicionalCama As DataRow In dtAdicionalesEmbCama
                            dr.Item("importe") = CDec(dr.Item("importe")) + (CDec(drAdicionalCama(Entidades.AdicionalCama.Columnas.ImporteAdicional.ToString)) * CDec(drAdicionalCama(Entidades.AdicionalCama.Columnas.CantidadAdicional.ToString)))

                            drNew = BuscaCargosClientesAdicionales(dtLiquidarClientesAdicionales, drCliente, Nothing, EmbarcacionPrincipal, drAdicionalCama)
                            drNew("importe") = CDec(drNew("importe")) + (CDec(drAdicionalCama(Entidades.AdicionalCliente.Columnas.ImporteAdicional.ToString)) * CDec(drAdicionalCama(Entidades.AdicionalCliente.Columnas.CantidadAdicional.ToString)))
                        Next

                        ' Rent is computed only when the boat and its category are present. The
                        ' category's rent is the default, and the boat's own rent replaces it when
                        ' the period lies in the boat's rent range, both ends inclusive. The rent
                        ' discount and then the extra discount apply when their ranges include the
                        ' period: 1000 with 10% and 5% gives 1000 × 0.90 × 0.95 = 855.
                        If EmbarcacionPrincipal IsNot Nothing AndAlso EmbarcacionPrincipal.CategoriaEmbarcacion IsNot Nothing Then
                            Dim ImporteAlquilerEmb As Decimal = EmbarcacionPrincipal.CategoriaEmbarcacion.ImporteAlquiler
                            Dim ImporteExpAdicEslora As Decimal = EmbarcacionPrincipal.ImporteAdicionalEslora
                            Dim ImporteExpAdicAltura As Decimal = EmbarcacionPrincipal.ImporteAdicionalAlturaTotal

                            'Vigencia del importe de alquiler
                            If EmbarcacionPrincipal.PeriodoDesdeImpAlquiler <= periodoLiquidacion And EmbarcacionPrincipal.PeriodoHastaImpAlquiler >= periodoLiquidacion Then
                                ImporteAlquilerEmb = EmbarcacionPrincipal.ImporteAlquiler
                            End If

                            'Descuento Alquiler
                            If EmbarcacionPrincipal.PeriodoDesdeDescAlquiler <= periodoLiquidacion And EmbarcacionPrincipal.PeriodoHastaDescAlquiler >= periodoLiquidacion Then ImporteAlquilerEmb = ImporteAlquilerEmb * (1 - (EmbarcacionPrincipal.PorcDescAlquiler / 100))

                            'Descuento Extra
                            If EmbarcacionPrincipal.PeriodoDesdeDescExtra <= periodoLiquidacion And EmbarcacionPrincipal.PeriodoHastaDescExtra >= periodoLiquidacion Then ImporteAlquilerEmb = ImporteAlquilerEmb * (1 - (EmbarcacionPrincipal.PorcDescExtra / 100))

                            ' The rent, Eslora and AlturaTotal amounts go to both the payer row
                            ' and a boat row of the add-on table keyed with no adherent and no
                            ' add-on, which keeps it apart from the add-on rows of the same bed.
                            dr.Item("importeAlquiler") = CDec(dr.Item("importeAlquiler")) + ImporteAlquilerEmb
                            drNew = BuscaCargosClientesAdicionales(dtLiquidarClientesAdicionales, drCliente, Nothing, EmbarcacionPrincipal, Nothing)
                            drNew.Item("importeAlquiler") = CDec(drNew.Item("importeAlquiler")) + ImporteAlquilerEmb

                            dr.Item("ImporteExpensaAdicionalEslora") = CDec(dr.Item("ImporteExpensaAdicionalEslora")) + ImporteExpAdicEslora
                            dr.Item("ImporteExpensaAdicionalAlturaTotal") = CDec(dr.Item("ImporteExpensaAdicionalAlturaTotal")) + ImporteExpAdicAltura

                            drNew.Item("ImporteExpensaAdicionalEslora") = CDec(drNew.Item("ImporteExpensaAdicionalEslora")) + ImporteExpAdicEslora
                            drNew.Item("ImporteExpensaAdicionalAlturaTotal") = CDec(drNew.Item("ImporteExpensaAdicionalAlturaTotal")) + ImporteExpAdicAltura
                        End If

                        ' Counts one bed per flagged boat, whether or not the boat had a category;
                        ' the Decimal sum is converted back into the Integer column.
                        dr.Item("CantidadCamas") = CDec(dr.Item("CantidadCamas")) + Decimal.One
                    Next
                End If

                ' The removal test looks only at importe and importeAlquiler, so a payer row
                ' holding only Eslora or AlturaTotal amounts is removed too, while rows already in
                ' the add-on table stay. When several clients share a payer, the test runs after
                ' each of them, and a later client reaching the same payer gets a fresh zeroed row
                ' from BuscaCargosClientes.
                If dr IsNot Nothing AndAlso (CDec(dr.Item("importe")) = 0 And CDec(dr.Item("importeAlquiler")) = 0) Then
                    dtLiquidarClientes.Rows.Remove(dr)
                End If
            Next

            Return ds
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Loads a saved period for per-client viewing. The saved client detail rows become
    ''' CargosClientesDetalle and the saved charges become CargosClientes. The loaded charges table
    ''' must have importe, importeTasaMunicipal and importeAlquiler columns for the total column
    ''' added below, and a null in any of them yields a null total.
    ''' </summary>
    Public Function GetUltimaLiquidacionPorCliente(ByVal periodo As Integer) As DataSet
        Dim ds As DataSet
        ds = New DataSet

        Try
            da.OpenConection()
            Dim rdLiqClientesDetalles As New SqlServer.LiquidacionesDetallesClientes(da)
            Dim rComprasLiquidacion As New CysaBex.SqlServer.ComprasLiquidacion(da)

            Dim dtDatos As DataTable
            dtDatos = rdLiqClientesDetalles.LiquidacionesDetallesClientes_GA(periodo)
            dtDatos.TableName = NombreDataTableCargosClientesDetalle
            ds.Tables.Add(dtDatos)

            dtDatos = rComprasLiquidacion.GetCargosUltimaLiquidacion(periodo)
            dtDatos.TableName = NombreDataTableCargosClientes
            ds.Tables.Add(dtDatos)

            ' Added after the table is filled; the expression is evaluated per row, so the rows
            ' already loaded get totals as well.
            dtDatos.Columns.Add("importeTotal", GetType(Decimal)).Expression = "importe + importeTasaMunicipal + importeAlquiler"

            Return ds
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
#End Region

End Class
