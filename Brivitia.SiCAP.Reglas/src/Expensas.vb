' Business rules for expensas, the per-property charges of a liquidation period, built on the
' DataAccess held in da. Insertar and the Get methods open the connection, run one call to
' SqlServer.Expensas, and close the connection in Finally; most also wrap that call in a
' transaction. BorraExpensas opens nothing, so it needs a connection and transaction the caller
' already holds. EliminarExpensasLiquidacionyActMovimientos undoes a whole period in one
' transaction, passing the same da to the other rule classes so every delete and update commits or
' rolls back together.
Imports Brivitia.SiCAP.Entidades

Public Class Expensas
    Inherits Base

#Region "Constructores"

    Public Sub New()
        MyBase.New()
        NombreEntidad = "Expensas"
        da = New Datos.DataAccess()
    End Sub

    ''' <summary>
    ''' The default constructor runs first to set NombreEntidad, then the DataAccess passed in
    ''' replaces the one it created, so this instance joins the caller's connection and transaction.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos "

    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    ''' <summary>
    ''' The cast runs before the connection opens, so an entity that is not an Expensa fails with
    ''' InvalidCastException and the database is never touched. Only TipoSP._I writes anything; any
    ''' other tipo commits an empty transaction.
    ''' </summary>
    Private Overloads Sub EjecutaSP(ByVal entidad As Entidades.Entidad, ByVal tipo As TipoSP)
        Dim ent As Expensa


        ent = DirectCast(entidad, Expensa)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dato As New SqlServer.Expensas(da)
            Select Case tipo
                Case TipoSP._I
                    dato.Expensas_I(ent.IdExpensa,
                                        ent.PeriodoLiquidacion,
                                        ent.IdInmueble,
                                        ent.CoefParticipacion,
                                        ent.ExpensasInmueble,
                                        ent.Propietario.IdCliente,
                                        ent.Propietario.NombreCliente,
                                        ent.PrimerVto,
                                        ent.ImportePrimerVto,
                                        ent.SegundoVto,
                                        ent.ImporteSegundoVto,
                                        ent.TercerVto,
                                        ent.ImporteTercerVto,
                                        ent.CuartoVto,
                                        ent.ImporteCuartoVto,
                                        ent.QuintoVto,
                                        ent.ImporteQuintoVto,
                                        ent.SaldoAnterior,
                                        ent.SaldoConvenio)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try


    End Sub


    ''' <summary>
    ''' Unlike the other reads, this one opens no transaction: it opens the connection, returns the
    ''' data object's table and closes the connection in Finally, and any exception passes straight
    ''' through.
    ''' </summary>
    Public Function GetExpensas(ByVal Periodo As Integer, ByVal idInmueble As Integer, ByVal idcliente As Long) As DataTable
        Try
            da.OpenConection()
            Return New SqlServer.Expensas(da).GetExpensas(Periodo, idInmueble, idcliente)
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' The read runs inside a transaction that is committed once the query succeeds and rolled back
    ''' if it throws. Throw without an argument keeps the original stack trace. GetExpensaImprimir
    ''' and GetExpensaCtaCte follow the same pattern for a single numero.
    ''' </summary>
    Public Function GetInformeExpensas(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, _
                                    ByVal idInmueble As Integer, ByVal IdExpensa As Integer, _
                                    ByVal idCliente As Long) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = New SqlServer.Expensas(da).GetInformeExpensas(PeriodoDesde, PeriodoHasta, idInmueble, IdExpensa, idCliente)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetExpensaImprimir(numero As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = New SqlServer.Expensas(da).GetExpensaImprimir(numero)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetExpensaCtaCte(numero As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = New SqlServer.Expensas(da).GetExpensaCtaCte(numero)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' No connection handling here, so da must already be open inside a transaction, as it is in
    ''' EliminarExpensasLiquidacionyActMovimientos.
    ''' </summary>
    Public Sub BorraExpensas(ByRef Periodo As Integer)

        Dim dato As New SqlServer.Expensas(da)
        dato.BorraExpensas(Periodo)
    End Sub


    ''' <summary>
    ''' adicionales rows need IdExpensa and IdAdicional columns, and infracciones rows need
    ''' IdExpensa and IdMovimientoInfraccion. Each value goes through Integer.Parse, so a blank or
    ''' non-numeric cell throws and rolls back everything done so far.
    ''' </summary>
    Public Sub EliminarExpensasLiquidacionyActMovimientos(periodo As Integer, _
                                                  adicionales As DataTable, _
                                                  infracciones As DataTable)
        Try
            da.OpenConection()
            da.BeginTransaction()


            Dim ctacte As New Brivitia.Reglas.CuentasCorrientesPagos(da)
            Dim ctp As New SqlServer.Pasar_a_SIGA(da)

            'revisamos que no  Hayan pagos
            If ctp.GetPagos(periodo).Rows.Count > 0 Then
                ' This check runs before any delete, so a period with at least one pago row leaves
                ' the database untouched.
                Throw New System.Exception("Hay pagos efectuados para este período. No se puede eliminar la Liquidación")
            End If

            Dim regla As New Brivitia.Reglas.CuentasCorrientes(da)
            Dim ent As New Brivitia.Entidades.CuentaCorriente
            ' Each row identifies one comprobante by sucursal, tipo, letra, centro emisor and
            ' número. It is loaded with _GetUna and then removed through CuentasCorrientes on the
            ' same da.
            Dim rta As DataTable = ctp.CtaCtePagosaBorrar(periodo)
            For Each dr As DataRow In rta.Rows
                ent = regla._GetUna(Integer.Parse(dr("IdSucursal").ToString()), dr("IdTipoComprobante").ToString(), dr("Letra").ToString(), Integer.Parse(dr("CentroEmisor").ToString()), Long.Parse(dr("NumeroComprobante").ToString()))
                regla.EliminarCuentaCorriente(ent)
            Next

            Dim adi As New SqlServer.Adicionales(da)
            Dim expas As New SqlServer.ExpensasAdicionales(da)
            Dim dt As DataTable = expas.GetAdicionalesAsignados(periodo)
            Dim cuota As Integer = 0
            ' Rows whose CantidadCuotas is empty or DBNull are skipped, because ToString gives an
            ' empty string. For the other rows, the adicional's current cuota is stored one below
            ' the row's value: for example, CuotaActual 3 stores 2 for that IdAdicional.
            For Each dr As DataRow In dt.Rows
                If Not String.IsNullOrEmpty(dr("CantidadCuotas").ToString) Then
                    cuota = System.Int32.Parse(dr("CuotaActual").ToString) - 1
                    adi.Adicionales_UCuotaActual(Integer.Parse(dr("IdAdicional").ToString), cuota)
                End If
            Next


            ' Child rows go first: the adicionales and infracciones of each expensa are removed,
            ' then the expensas, then the liquidation detail and header. The movimientos of the
            ' period are updated last.
            Dim ea As New ExpensasAdicionales(da)
            For Each dr As DataRow In adicionales.Rows
                ea.BorraAdicionales(Integer.Parse(dr("IdExpensa").ToString), _
                                    Integer.Parse(dr("IdAdicional").ToString()))
            Next

            Dim ei As New Reglas.ExpensasInfracciones(da)
            For Each dr As DataRow In infracciones.Rows
                ei.BorraInfracciones(Integer.Parse(dr("IdExpensa").ToString), _
                                        Integer.Parse(dr("IdMovimientoInfraccion").ToString()))
            Next

            Dim e As New Expensas(da)
            e.BorraExpensas(periodo)

            Dim ld As New LiquidacionesDetalle(da)
            ld.BorraLiqDetalle(periodo)

            Dim l As New Reglas.Liquidaciones(da)
            l.BorraLiquidacion(periodo)

            Dim mol As New MovimientosLiquidacion(da)
            mol.ActualizarMovimientosLiquidados(periodo)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region

End Class
