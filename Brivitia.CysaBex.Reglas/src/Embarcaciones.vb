' Business rules for boats: each public operation wraps calls to the SQL-layer class of the same
' name and to other rules and SQL classes, almost all built on the data-access object given to the
' constructor, so they share its connection and transaction. Inserts, updates and deletes all go
' through EjecutaSP, which writes client links, motors, berth state, state history, photos,
' expirations and audit rows in one transaction, opening the connection and transaction only when
' the caller has not. Recording a reception or withdrawal updates the boat's situation, state and
' dates, its turnos and the clients' share balances. Queries either return DataTables from the SQL
' layer or rebuild Embarcacion, Recepcion and Retiro objects from rows through the CargarUno
' family.
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.SqlServer
Imports System.Text
Imports System.Windows.Forms
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Entidades.Filtros
Imports Brivitia.Reglas

Partial Public Class Embarcaciones
    Inherits Base

#Region " Constructores "

    ''' <summary>
    ''' Delegates with a newly created data-access object. Use the other constructor when the work
    ''' must join a connection or transaction that was already opened elsewhere, as the helpers
    ''' created throughout this class do with the object they receive.
    ''' </summary>
    Public Sub New()
        Me.New(New Datos.DataAccess)
    End Sub

    ''' <summary>
    ''' The stored data-access object is handed to every SQL and rules helper created with it in
    ''' this class, so their reads and writes run on its connection and inside any transaction begun
    ''' on it.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "Embarcaciones"
        da = accesoDatos
    End Sub

#End Region

#Region " Overrides "

    ''' <summary>
    ''' The Entidad argument is narrowed to Embarcacion when it is handed to _Insertar, so any other
    ''' entity type fails at run time with an invalid cast. Actualizar and Borrar below behave the
    ''' same way.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me._Insertar(entidad)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me._Actualizar(entidad)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me._Borrar(entidad)
    End Sub

    ''' <summary>
    ''' The search value is converted to text before it reaches the SQL layer, so a Nothing Valor
    ''' throws here. The column name is passed through unchanged.
    ''' </summary>
    Public Overrides Function Buscar(entidad As Buscar) As DataTable
        Return New SqlServer.Embarcaciones(da).Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

    ''' <summary>
    ''' No connection is opened here; GetTodos opens one before it calls this.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Return New SqlServer.Embarcaciones(da).Embarcaciones_GA()
    End Function

#End Region

#Region " Procedimientos Internos "

    ''' <summary>
    ''' Performs one insert, update or delete of a boat together with every row that depends on it.
    ''' The connection and the transaction are opened only when they are not already open, and this
    ''' call commits, rolls back or closes only what it opened itself. When a caller already holds a
    ''' transaction, as the Odoo import does for each record, every write here joins it and the
    ''' caller decides the outcome. Any exception is rethrown with its original stack after the
    ''' rollback.
    ''' </summary>
    Private Sub EjecutaSP(ByVal en As Embarcacion, ByVal tipo As Base.TipoSP)
        ' These flags record what this call owns, so a nested call never commits or closes a
        ' connection or transaction that an outer caller opened.
        Dim cerrarConexion As Boolean = False
        Dim terminarTransaccion As Boolean = False
        Try
            If da.Connection.State <> ConnectionState.Open Then
                da.OpenConection()
                cerrarConexion = True
            End If

            If da.Transaction Is Nothing Then
                da.BeginTransaction()
                terminarTransaccion = True
            End If

            ' Every helper receives the same data-access object, so all their writes fall inside
            ' the transaction begun above.
            Dim rE As New SqlServer.Embarcaciones(da)
            Dim rC As New SqlServer.Camas(da)
            Dim rA As New Brivitia.SqlServer.Auditorias(da)
            Dim r3 As New Brivitia.Reglas.Auditorias(da)
            Dim dtAuditoria As DataTable
            Dim operacionAuditoria As OperacionesAuditorias
            Dim rEV As New EmbarcacionesVencimientos(da)

            Select Case tipo
                Case TipoSP.Insertar
                    ' The new id is the current maximum plus one, read under update and range
                    ' locks inside this transaction (see GetCodigoMaximo). An empty table yields
                    ' 0, so the first boat gets 1. Any IdEmbarcacion the caller set is
                    ' overwritten.
                    en.IdEmbarcacion = Me.GetCodigoMaximo("IdEmbarcacion") + 1
                    rE.Embarcaciones_I(en)
                    ' Client links, motors and berth updates run after the boat row is written, so
                    ' they all use the id assigned just above.
                    Me.GrabarEmbarcacionClientes(en)
                    rE.GrabarMotores(en)
                    ' A positive IdCama marks an assigned berth: the berth is set to OCUPADO and
                    ' tied to the given nave. Zero or a negative value skips berth handling. Cama
                    ' itself must not be Nothing, because IdCama is read unconditionally.
                    If en.Cama.IdCama > 0 Then
                        rC.Camas_UEstado(en.Cama.IdCama, Cama.Estados.OCUPADO.ToString())
                        rC.ActualizarNave(en.Cama.IdCama, en.Cama.IdNave)
                    End If

                    ' Every insert writes an initial state-history row stamped with the current
                    ' time and the logged-in user, whatever user the entity carries.
                    Dim ee As New EmbarcacionEstado()
                    ee.IdEmbarcacion = en.IdEmbarcacion
                    ee.Fecha = Date.Now
                    ee.Estado = en.Estado
                    ee.Situacion = en.Situacion
                    ee.IdUsuario = Usuario.Actual.Nombre
                    rE.InsertarEmbarcacionEstados(ee)

                    rE.GrabarFoto(en, Publicos.NombreBaseEmbarcacionesFotos)
                    'Comienzo CysaBex_NET_R883
                    If DirectCast(en, IEmbarcacionConVencimientos).Vencimientos IsNot Nothing Then
                        rEV._Borrar(DirectCast(en, IEmbarcacionConVencimientos).Vencimientos.Borrados)
                    End If
                    ' The merge runs even when Vencimientos is Nothing; in that case only the
                    ' deletion of removed items is skipped. Both DirectCast calls require the
                    ' entity to implement IEmbarcacionConVencimientos, otherwise they throw.
                    rEV._MergeDesdeEmbarcacion(en)
                    'Fin CysaBex_NET_R883

                    'Auditorias
                    r3.Insertar("Embarcaciones", OperacionesAuditorias.Alta, en.Usuario, "IdEmbarcacion = " & en.IdEmbarcacion.ToString(), False)

                Case TipoSP.Actualizar
                    ' The stored row is read before any write, so the previous berth and state are
                    ' still available for the comparisons below. Rows(0) throws if no boat has
                    ' this id.
                    Dim dt As DataTable = rE.Embarcaciones_G1(en.IdEmbarcacion)
                    ' The previous berth goes back to ALTA only when GetAsignacionDeCama returns
                    ' exactly 1; any other value leaves it alone. If the boat keeps the same
                    ' berth, that release is overwritten a few steps later when the berth is set
                    ' to OCUPADO again.
                    If Not String.IsNullOrEmpty(dt.Rows(0)("IdCama").ToString()) Then
                        Dim asignacion As Integer = rE.GetAsignacionDeCama(Long.Parse(dt.Rows(0)("IdCama").ToString()))
                        If asignacion = 1 Then
                            rC.Camas_UEstado(Integer.Parse(dt.Rows(0)("IdCama").ToString()), Cama.Estados.ALTA.ToString())
                        End If
                    End If
                    rE.Embarcaciones_U(en)
                    Me.GrabarEmbarcacionClientes(en)
                    rE.GrabarMotores(en)
                    If en.Cama.IdCama > 0 Then
                        rC.Camas_UEstado(en.Cama.IdCama, Cama.Estados.OCUPADO.ToString())
                        rC.ActualizarNave(en.Cama.IdCama, en.Cama.IdNave)
                    End If
                    rE.GrabarFoto(en, Publicos.NombreBaseEmbarcacionesFotos)
                    ' A state-history row is added only when the Estado text differs from the
                    ' stored one; a change to Situacion alone adds nothing. For example, stored
                    ' ACTIVO with incoming INACTIVO adds a row, while ACTIVO to ACTIVO with a new
                    ' situation does not.
                    If en.Estado <> dt.Rows(0)("Estado").ToString() Then
                        Dim ee As New EmbarcacionEstado()
                        ee.IdEmbarcacion = en.IdEmbarcacion
                        ee.Fecha = Date.Now
                        ee.Estado = en.Estado
                        ee.Situacion = en.Situacion
                        ee.IdUsuario = Usuario.Actual.Nombre
                        rE.InsertarEmbarcacionEstados(ee)
                    End If

                    'Comienzo CysaBex_NET_R883
                    If DirectCast(en, IEmbarcacionConVencimientos).Vencimientos IsNot Nothing Then
                        rEV._Borrar(DirectCast(en, IEmbarcacionConVencimientos).Vencimientos.Borrados)
                    End If
                    rEV._MergeDesdeEmbarcacion(en)
                    'Fin CysaBex_NET_R883

                    'Auditorias
                    dtAuditoria = rA.Auditorias_G1("Embarcaciones", "IdEmbarcacion = " & en.IdEmbarcacion.ToString())
                    ' The audit operation compares the incoming Activo with the Activo of the
                    ' first audit row returned, not with the boat table. BOOL_INACTIVO is always
                    ' True, so the tests reduce to plain checks: stored True and incoming False
                    ' gives Baja, stored False and incoming True gives Alta, equal values give
                    ' Modificacion, and no audit row at all gives Alta.
                    If dtAuditoria.Rows.Count > 0 Then
                        Dim BOOL_INACTIVO As Boolean = True
                        If BOOL_INACTIVO = (Not en.Activo And Boolean.Parse(dtAuditoria.Rows(0)("Activo").ToString())) Then
                            operacionAuditoria = OperacionesAuditorias.Baja
                        ElseIf BOOL_INACTIVO = (en.Activo And Not Boolean.Parse(dtAuditoria.Rows(0)("Activo").ToString())) Then
                            operacionAuditoria = OperacionesAuditorias.Alta
                        Else
                            operacionAuditoria = OperacionesAuditorias.Modificacion
                        End If
                    Else
                        operacionAuditoria = OperacionesAuditorias.Alta
                    End If
                    r3.Insertar("Embarcaciones", operacionAuditoria, en.Usuario, "IdEmbarcacion = " & en.IdEmbarcacion.ToString(), False)

                Case TipoSP.Borrar
                    ' The recorded user is always the logged-in one. The deletion audit row is
                    ' written before any data is removed, inside the same transaction, so it is
                    ' undone together with everything else if that transaction is rolled back.
                    en.Usuario = Usuario.Actual.Nombre
                    r3.Insertar("Embarcaciones", OperacionesAuditorias.Eliminacion, en.Usuario, "IdEmbarcacion = " & en.IdEmbarcacion.ToString(), False)

                    ' Uses the same berth-release rule as an update, but it is driven by the
                    ' IdCama the entity carries rather than by the stored row.
                    If en.Cama.IdCama > 0 Then
                        Dim asignacion As Integer = rE.GetAsignacionDeCama(en.Cama.IdCama)
                        If asignacion = 1 Then
                            rC.Camas_UEstado(en.Cama.IdCama, Cama.Estados.ALTA.ToString())
                        End If
                    End If

                    'Comienzo CysaBex_NET_R883
                    rEV._Borrar(New EmbarcacionVencimiento With {.IdEmbarcacion = en.IdEmbarcacion})
                    'Fin CysaBex_NET_R883
                    Me.BorrarEmbarcacionClientes(en)
                    ' Together with the expiration and client-link removals just above, every
                    ' dependent row (motors, photos, state history, receptions, withdrawals) is
                    ' deleted before Embarcaciones_D, which runs last.
                    rE.BorrarMotores(en)
                    rE.BorrarFotos(en, Publicos.NombreBaseEmbarcacionesFotos)
                    rE.BorrarEmbarcacionEstados(en.IdEmbarcacion)
                    rE.BorrarRecepcion(en.IdEmbarcacion)
                    rE.BorrarRetiro(en.IdEmbarcacion)
                    rE.Embarcaciones_D(en.IdEmbarcacion)
            End Select

            ' Commits only a transaction begun by this call; otherwise the outer caller commits.
            If terminarTransaccion Then da.CommitTransaction()
        Catch ex As Exception
            ' Rolls back only its own transaction. With an outer transaction, the bare Throw
            ' leaves the rollback decision to that caller.
            If terminarTransaccion Then da.RollbakTransaction()
            Throw
        Finally
            ' Closes the connection only if this call opened it, and does so even after a failure.
            If cerrarConexion Then da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Lightweight loader used by GetPorCama. It fills only the id, code and name through typed
    ''' Field access, so a DBNull id or code throws, while a DBNull name becomes Nothing.
    ''' </summary>
    Private Sub CargarUno(ByVal o As EmbarcacionLiviana, ByVal dr As DataRow)
        With o
            o.IdEmbarcacion = dr.Field(Of Long)(Embarcacion.Columnas.IdEmbarcacion.ToString())
            .CodigoEmbarcacion = dr.Field(Of Long)(Embarcacion.Columnas.CodigoEmbarcacion.ToString())
            .NombreEmbarcacion = dr.Field(Of String)(Embarcacion.Columnas.NombreEmbarcacion.ToString())
        End With
    End Sub

    ''' <summary>
    ''' Full loader. Most columns are read as text and then parsed, so a DBNull in an unguarded
    ''' parsed column such as Anio, Eslora or Activo throws a format error. Columns guarded by
    ''' IsNullOrEmpty or IsNumeric simply keep whatever the new object already holds. Category,
    ''' brand, model and berth are resolved through their own rules classes on the same data-access
    ''' object. Motors and photos are not loaded here; _GetUno adds them separately.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Embarcacion, ByVal dr As DataRow)
        With o
            o.IdEmbarcacion = Long.Parse(dr(Embarcacion.Columnas.IdEmbarcacion.ToString()).ToString())
            .CodigoEmbarcacion = Long.Parse(dr(Embarcacion.Columnas.CodigoEmbarcacion.ToString()).ToString())
            .NombreEmbarcacion = dr(Embarcacion.Columnas.NombreEmbarcacion.ToString()).ToString()
            .CategoriaEmbarcacion = New CategoriasEmbarcaciones(da).GetUno(Integer.Parse(dr(Embarcacion.Columnas.IdCategoriaEmbarcacion.ToString()).ToString()))
            .Matricula = dr(Embarcacion.Columnas.Matricula.ToString()).ToString()
            .MarcaEmbarcacion = New MarcasEmbarcaciones(da).GetUno(Integer.Parse(dr(Embarcacion.Columnas.IdMarcaEmbarcacion.ToString()).ToString()))
            .ModeloEmbarcacion = New ModelosEmbarcaciones(da).GetUno(Integer.Parse(dr(Embarcacion.Columnas.IdModeloEmbarcacion.ToString()).ToString()))
            .Color = dr(Embarcacion.Columnas.Color.ToString()).ToString()
            .Anio = Integer.Parse(dr(Embarcacion.Columnas.Anio.ToString()).ToString())
            .Eslora = Decimal.Parse(dr(Embarcacion.Columnas.Eslora.ToString()).ToString())
            .Manga = Decimal.Parse(dr(Embarcacion.Columnas.Manga.ToString()).ToString())
            .Puntal = Decimal.Parse(dr(Embarcacion.Columnas.Puntal.ToString()).ToString())
            .Eslora = Decimal.Parse(dr(Embarcacion.Columnas.Eslora.ToString()).ToString())
            .Manga = Decimal.Parse(dr(Embarcacion.Columnas.Manga.ToString()).ToString())
            .Puntal = Decimal.Parse(dr(Embarcacion.Columnas.Puntal.ToString()).ToString())
            .NumeroSerieCasco = dr(Embarcacion.Columnas.NumeroSerieCasco.ToString()).ToString()
            .Observacion = dr(Embarcacion.Columnas.Observacion.ToString()).ToString()
            .FechaAlta = Date.Parse(dr(Embarcacion.Columnas.FechaAlta.ToString()).ToString())
            .Activo = Boolean.Parse(dr(Embarcacion.Columnas.Activo.ToString()).ToString())
            .EnMantenimiento = Boolean.Parse(dr(Embarcacion.Columnas.EnMantenimiento.ToString()).ToString())
            .UtilizaCamaDeCortesia = Boolean.Parse(dr(Embarcacion.Columnas.UtilizaCamaDeCortesia.ToString()).ToString())
            .KilosEnSeco = Integer.Parse(dr(Embarcacion.Columnas.KilosEnSeco.ToString()).ToString())
            .Estado = dr(Embarcacion.Columnas.Estado.ToString()).ToString()
            .Situacion = dr(Embarcacion.Columnas.Situacion.ToString()).ToString()
            ' An empty IdCama leaves Cama untouched, so later reads of Cama.IdCama see whatever
            ' the Embarcacion object held before loading.
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.IdCama.ToString()).ToString()) Then
                .Cama = New Camas(da).GetUno(Integer.Parse(dr(Embarcacion.Columnas.IdCama.ToString()).ToString()))
            End If

            .ImporteAdicionalEslora = Decimal.Parse(dr(Embarcacion.Columnas.ImporteAdicionalEslora.ToString()).ToString())
            .ImporteAdicionalAlturaTotal = Decimal.Parse(dr(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString()).ToString())

            .PorcDescExpensas = Decimal.Parse(dr(Embarcacion.Columnas.PorcDescExpensas.ToString()).ToString())
            ' For each discount range, Hasta is read only when Desde is present, and it is then
            ' parsed unconditionally, so a row with Desde but an empty Hasta throws. The alquiler,
            ' importe de alquiler and extra ranges below follow the same pattern.
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString()).ToString) Then
                .PeriodoDesdeDescExpensas = Integer.Parse(dr(Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString()).ToString())
                .PeriodoHastaDescExpensas = Integer.Parse(dr(Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString()).ToString())
            End If
            .PorcDescAlquiler = Decimal.Parse(dr(Embarcacion.Columnas.PorcDescAlquiler.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString()).ToString) Then
                .PeriodoDesdeDescAlquiler = Integer.Parse(dr(Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString()).ToString())
                .PeriodoHastaDescAlquiler = Integer.Parse(dr(Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString()).ToString())
            End If
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.FechaRecepcion.ToString()).ToString()) Then
                .FechaRecepcion = Date.Parse(dr(Embarcacion.Columnas.FechaRecepcion.ToString()).ToString())
            End If
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.FechaRetiro.ToString()).ToString()) Then
                .FechaRetiro = Date.Parse(dr(Embarcacion.Columnas.FechaRetiro.ToString()).ToString())
            End If
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.AlturaTotal.ToString()).ToString()) Then
                .AlturaTotal = Decimal.Parse(dr(Embarcacion.Columnas.AlturaTotal.ToString()).ToString())
            End If
            .ImporteAlquiler = Decimal.Parse(dr(Embarcacion.Columnas.ImporteAlquiler.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString()).ToString) Then
                .PeriodoDesdeImpAlquiler = Integer.Parse(dr(Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString()).ToString())
                .PeriodoHastaImpAlquiler = Integer.Parse(dr(Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString()).ToString())
            End If
            .PorcDescExtra = Decimal.Parse(dr(Embarcacion.Columnas.PorcDescExtra.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString()).ToString) Then
                .PeriodoDesdeDescExtra = Integer.Parse(dr(Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString()).ToString())
                .PeriodoHastaDescExtra = Integer.Parse(dr(Embarcacion.Columnas.PeriodoHastaDescExtra.ToString()).ToString())
            End If
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.FechaVtoMatricTramite.ToString()).ToString()) Then
                .FechaVtoMatricTramite = Date.Parse(dr(Embarcacion.Columnas.FechaVtoMatricTramite.ToString()).ToString())
            End If
            .DatosSeguro = dr(Embarcacion.Columnas.DatosSeguro.ToString()).ToString()
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.FechaVtoElemSeguridad.ToString()).ToString()) Then
                .FechaVtoElemSeguridad = Date.Parse(dr(Embarcacion.Columnas.FechaVtoElemSeguridad.ToString()).ToString())
            End If
            .BotadoRestringidoPrefectura = Boolean.Parse(dr(Embarcacion.Columnas.BotadoRestringidoPrefectura.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Embarcacion.Columnas.FechaVtoPoliza.ToString()).ToString()) Then
                .FechaVtoPoliza = Date.Parse(dr(Embarcacion.Columnas.FechaVtoPoliza.ToString()).ToString())
            End If
            .ImporteAsegurado = Decimal.Parse(dr(Embarcacion.Columnas.ImporteAsegurado.ToString()).ToString())
            .IdMonedaImporteAsegurado = dr.Field(Of Integer)(Embarcacion.Columnas.IdMonedaImporteAsegurado.ToString())
            ' IsNumeric returns False for DBNull, so a null value leaves ValorTotalEnDolares
            ' unchanged instead of failing to parse. The cotización fields below use the same
            ' guard.
            Dim ValorTot = dr(Embarcacion.Columnas.ValorTotalEnDolares.ToString())
            If IsNumeric(ValorTot) Then
                .ValorTotalEnDolares = Decimal.Parse(dr(Embarcacion.Columnas.ValorTotalEnDolares.ToString()).ToString())
            End If
            ' Field(Of Boolean) throws on DBNull, while the Date? reads below accept nulls and
            ' yield Nothing.
            .PeriodoContrato = dr.Field(Of Boolean)(Embarcacion.Columnas.PeriodoContrato.ToString())
            .PeriodoContratoDesde = dr.Field(Of Date?)(Embarcacion.Columnas.PeriodoContratoDesde.ToString())
            .PeriodoContratoHasta = dr.Field(Of Date?)(Embarcacion.Columnas.PeriodoContratoHasta.ToString())

            .TieneObservacionesTurno = dr.Field(Of Boolean)(Embarcacion.Columnas.TieneObservacionesTurno.ToString())
            .ObservacionesTurno = dr.Field(Of String)(Embarcacion.Columnas.ObservacionesTurno.ToString())

            .BloqueaTurno = dr.Field(Of Boolean)(Embarcacion.Columnas.BloqueaTurno.ToString())

            Dim cs = dr(Embarcacion.Columnas.CotizacionSeguroCasco.ToString())
            If IsNumeric(cs) Then
                .CotizacionSeguroCasco = Decimal.Parse(dr(Embarcacion.Columnas.CotizacionSeguroCasco.ToString()).ToString())
            End If
            Dim csm = dr(Embarcacion.Columnas.CotizacionSeguroMotor.ToString())
            If IsNumeric(csm) Then
                .CotizacionSeguroMotor = Decimal.Parse(dr(Embarcacion.Columnas.CotizacionSeguroMotor.ToString()).ToString())
            End If
            Dim cso = dr(Embarcacion.Columnas.CotizacionSeguroOtros.ToString())
            If IsNumeric(cso) Then
                .CotizacionSeguroOtros = Decimal.Parse(dr(Embarcacion.Columnas.CotizacionSeguroOtros.ToString()).ToString())
            End If
            Dim cst = dr(Embarcacion.Columnas.CotizacionSeguroTotal.ToString())
            If IsNumeric(cst) Then
                .CotizacionSeguroTotal = Decimal.Parse(dr(Embarcacion.Columnas.CotizacionSeguroTotal.ToString()).ToString())
            End If
            Dim cms = dr(Embarcacion.Columnas.IdMonedaCotizacionSeguro.ToString())
            If IsNumeric(cms) Then
                .IdMonedaCotizacionSeguro = Integer.Parse(dr(Embarcacion.Columnas.IdMonedaCotizacionSeguro.ToString()).ToString())
            End If
        End With
    End Sub

    Private Sub GrabarEmbarcacionClientes(ByVal en As Embarcacion)
        Dim r3 As New Brivitia.Reglas.Auditorias(da)
        Dim rEC As New SqlServer.EmbarcacionesClientes(da)
        Dim rC As New SqlServer.Clientes(da)
        Dim rCli As New Clientes(da)

        ' Read before the links are deleted, so clients who lose their link still have their
        ' balance normalised at the end.
        Dim cEC As DataTable = rEC.GetPorEmbarcacion(en.IdEmbarcacion)
        Dim Eliminados As List(Of EmbarcacionCliente)
        Dim Existente As EmbarcacionCliente
        Try
            Dim rEmbClte As New EmbarcacionesClientes(da)
            ' This holds the complete previous set. It is used here to spot removals, and again
            ' below to tell modified links from new ones after the rewrite.
            Eliminados = rEmbClte._GetTodosPorEmbarcacion(en.IdEmbarcacion)
            For Each o As EmbarcacionCliente In Eliminados
                If Not en.Clientes.Any(Function(e) e.Equals(o)) Then
                    r3.Insertar("EmbarcacionesClientes", OperacionesAuditorias.Eliminacion, en.Usuario, "IdCliente = " & o.IdCliente.ToString & " And IdEmbarcacion = " & en.IdEmbarcacion.ToString(), True)
                End If
            Next
            ' All links are deleted and then rewritten from en.Clientes, so the audit rows are the
            ' only record of which individual links changed.
            rEC.BorrarPorEmbarcacion(en)
            rEC.GrabarPorEmbarcacion(en)
            ' Example: previous links {A, B}, new list {B', C}, where B' equals B but differs in
            ' an attribute. A was audited as Eliminacion above, B' is audited as Modificacion and
            ' C as Alta.
            For Each o As EmbarcacionCliente In en.Clientes
                Existente = Eliminados.FirstOrDefault(Function(e) e.Equals(o))
                If Existente IsNot Nothing Then 'Existia 
                    If Not Existente.TodosLosAtributosIguales(o) Then
                        r3.Insertar("EmbarcacionesClientes", OperacionesAuditorias.Modificacion, en.Usuario, "IdCliente = " & o.IdCliente.ToString & " And IdEmbarcacion = " & en.IdEmbarcacion.ToString(), True)
                    End If
                Else 'Es nuevo
                    r3.Insertar("EmbarcacionesClientes", OperacionesAuditorias.Alta, en.Usuario, "IdCliente = " & o.IdCliente.ToString & " And IdEmbarcacion = " & en.IdEmbarcacion.ToString(), True)
                End If
            Next
        Catch ex As Exception
            Throw
        End Try

        'Actualizar Saldos de Acciones
        rC.ActualizarEstadoSinEmbarcacion()
        rC.ActualizarTodosConEmbarcacion()
        ' Balances are recalculated for every client linked before the change and again for every
        ' client linked after it. A client who stays linked is therefore processed twice, and one
        ' who was removed is still recalculated. The two bulk client updates just above run before
        ' any per-client normalisation.
        For Each dr As DataRow In cEC.Rows
            rCli.NormalizaSaldoAcciones(Long.Parse(dr("IdCliente").ToString()), True)
        Next
        'Mantener La tabla actualizada para el cliente vinculado
        For Each Cli In en.Clientes
            rCli.NormalizaSaldoAcciones(Cli.IdCliente, True)
        Next
    End Sub

    ''' <summary>
    ''' Counterpart used by the delete path of EjecutaSP. It removes all links without writing audit
    ''' rows for them, then normalises the balances of the clients read just before the deletion.
    ''' </summary>
    Private Sub BorrarEmbarcacionClientes(ByVal en As Embarcacion)
        Dim rEC As New SqlServer.EmbarcacionesClientes(da)
        Dim rC As New SqlServer.Clientes(da)
        Dim rCli As New Clientes(da)

        Dim cEC As DataTable = rEC.GetPorEmbarcacion(en.IdEmbarcacion)
        rEC.BorrarPorEmbarcacion(en)

        rC.ActualizarEstadoSinEmbarcacion()
        rC.ActualizarTodosConEmbarcacion()
        For Each dr As DataRow In cEC.Rows
            rCli.NormalizaSaldoAcciones(Long.Parse(dr("IdCliente").ToString()), True)
        Next
    End Sub

#End Region

#Region " Metodos generador "

    ''' <summary>
    ''' Typed entry points that accept only Embarcacion. The Odoo inactivation pass calls
    ''' _Actualizar directly inside its own per-record transaction.
    ''' </summary>
    Public Sub _Insertar(ByVal entidad As Embarcacion)
        Me.EjecutaSP(entidad, Base.TipoSP.Insertar)
    End Sub

    Public Sub _Actualizar(ByVal entidad As Embarcacion)
        Me.EjecutaSP(entidad, Base.TipoSP.Actualizar)
    End Sub

    Public Sub _Borrar(ByVal entidad As Embarcacion)
        Me.EjecutaSP(entidad, Base.TipoSP.Borrar)
    End Sub

#End Region

#Region " Metodos Agregados "

#Region " Recepciones "

    Public Sub GrabarRecepcion(ByVal recepcion As Recepcion, ByVal situacion As String, ByVal tipoRetiro As String)
        EjecutaConTransaccion(Sub() Me._GrabarRecepcion(recepcion, situacion, tipoRetiro))
    End Sub

    ''' <summary>
    ''' Records a reception. It takes the next IdRecepcion from the Recepciones table, sets the boat
    ''' to ALTA and ACTIVO, updates its reception and withdrawal dates, audits the change, marks
    ''' turnos, saves the boat's photos and normalises the balance of every linked client.
    ''' recepcion.Embarcacion is read throughout, so it must carry at least the boat id.
    ''' </summary>
    Private Sub _GrabarRecepcion(ByVal recepcion As Recepcion, ByVal situacion As String, ByVal tipoRetiro As String)
        Dim r As New SqlServer.Embarcaciones(da)
        recepcion.IdRecepcion = r.GetCodigoMaximo(Recepcion.Columnas.IdRecepcion.ToString(), "Recepciones") + 1
        r.GrabarRecepcion(recepcion)
        r.ActualizarSituacion(recepcion.Embarcacion.IdEmbarcacion, Embarcacion.Situaciones.ALTA.ToString())
        r.ActualizarEstado(recepcion.Embarcacion.IdEmbarcacion, Embarcacion.Estados.ACTIVO.ToString())

        Dim dt As DataTable = New SqlServer.Embarcaciones(da).GetRetiroPorEmbarcacion(recepcion.Embarcacion.IdEmbarcacion)
        ' FechaRecepcion is left alone only when the boat's withdrawal row has Tipo "T". With "D",
        ' any other type, or no withdrawal row at all, it is set to the reception date.
        If dt.Rows.Count <> 0 Then
            '195493 -  Para que no pise Temporada
            If dt.Rows(0)("Tipo").ToString() <> "T" Then
                r.ActualizarFecha(recepcion.Embarcacion.IdEmbarcacion, Embarcacion.Columnas.FechaRecepcion.ToString(), recepcion.Fecha)
            End If
        Else
            r.ActualizarFecha(recepcion.Embarcacion.IdEmbarcacion, Embarcacion.Columnas.FechaRecepcion.ToString(), recepcion.Fecha)
        End If
        ' The withdrawal date is always overwritten with Date.MinValue, whichever branch ran
        ' above.
        r.ActualizarFecha(recepcion.Embarcacion.IdEmbarcacion, Embarcacion.Columnas.FechaRetiro.ToString(), Date.MinValue)

        Dim rAud As New Brivitia.Reglas.Auditorias(da)
        rAud.Insertar("Embarcaciones", OperacionesAuditorias.Modificacion, recepcion.IdUsuario, "IdEmbarcacion = " & recepcion.Embarcacion.IdEmbarcacion.ToString(), True)

        'Marca las embarcacion a TEMPORADA --R854
        Dim rTur As New Brivitia.SqlServer.TurnosCalendarios(da, Brivitia.Reglas.Publicos.IDAplicacionSinergia)
        ' Uses the reception turno type from Publicos; the withdrawal path passes the salida type
        ' instead.
        rTur.Turnos_U_EsEfectivo(recepcion.Embarcacion.IdEmbarcacion, Publicos.TipoTurnoParaRecepcion)

        r.GrabarFoto(recepcion.Embarcacion, Publicos.NombreBaseEmbarcacionesFotos)

        Dim rEC As New SqlServer.EmbarcacionesClientes(da)
        ' Balances are normalised with True here, whereas the definitive-withdrawal path passes
        ' False.
        For Each dr As DataRow In rEC.GetPorEmbarcacion(recepcion.Embarcacion.IdEmbarcacion).Rows
            Dim rCli As New Clientes(da)
            rCli.NormalizaSaldoAcciones(Long.Parse(dr("IdCliente").ToString()), True)
        Next
    End Sub

    Public Sub GrabarRetiro(ByVal retiro As Retiro, ByVal situacion As String, ByVal tipoRetiro As String, ByVal TipoControlDeuda As Retiro.ControlaDeuda)
        EjecutaConTransaccion(Sub() Me._GrabarRetiro(retiro, situacion, tipoRetiro, TipoControlDeuda))
    End Sub

    ''' <summary>
    ''' The debt check applies in three cases: the setting is AMBOS; or it is
    ''' DEFINITIVO with a definitive withdrawal ("D"); or it is
    ''' TRANSITORIO with a season withdrawal ("T"). Otherwise no debt is checked.
    ''' </summary>
    Private Sub _GrabarRetiro(ByVal retiro As Retiro, ByVal situacion As String, ByVal tipoRetiro As String, ByVal TipoControlDeuda As Retiro.ControlaDeuda)
        If (Publicos.RetiroControlaDeudaCliente = Retiro.ControlaDeudaCliente.AMBOS Or _
           (Publicos.RetiroControlaDeudaCliente = Retiro.ControlaDeudaCliente.DEFINITIVO And tipoRetiro = "D") Or _
           (Publicos.RetiroControlaDeudaCliente = Retiro.ControlaDeudaCliente.TRANSITORIO And tipoRetiro = "T")) Then
            ' The debt is looked up by the withdrawal's client only when TipoControlDeuda is
            ' CLIENTE; any other value looks it up by the boat.
            Dim rCCPagos As New CuentasCorrientesPagos(da)
            Dim dtSaldos As DataTable
            If TipoControlDeuda = Retiro.ControlaDeuda.CLIENTE Then ''Esto viene porque en la web se puede retirar por cliente o embarcacion
                dtSaldos = rCCPagos._GetSaldosCtaCte(Nothing, retiro.IdCliente, Nothing, Nothing)
            Else
                dtSaldos = rCCPagos._GetSaldosCtaCte(Nothing, Nothing, Nothing, retiro.Embarcacion.IdEmbarcacion)
            End If

            ' Assigning Nothing to a Decimal gives 0, so when no balance row comes back the total
            ' stays 0 and the withdrawal proceeds. Only the first row counts: its Saldo, plus
            ' IMPORTE2 when the invoicing setting includes it. For example, Saldo 150 with
            ' IMPORTE2 50 gives 200 and blocks the withdrawal, while Saldo -30 with the setting
            ' off gives -30 and allows it.
            Dim TotalImporte As Decimal = Nothing
            If dtSaldos.Count > 0 Then
                TotalImporte = dtSaldos.Rows(0).Field(Of Decimal?)("Saldo").IfNull()
                If Brivitia.Reglas.Publicos.Facturacion.FacturacionSaldoCtaCteIncluyeCh3ros Then
                    TotalImporte = TotalImporte + dtSaldos.Rows(0).Field(Of Decimal?)("IMPORTE2").IfNull()
                End If
            End If

            ' Any positive total aborts with an exception before anything is written. The client
            ' and boat are loaded only to build the message. A total of zero or less lets the
            ' withdrawal continue.
            If TotalImporte > 0 Then
                Dim rCL As New Clientes(da)
                Dim rEMB As New Embarcaciones(da)
                Dim EMedR As Entidades.Cliente
                Dim EMed As Embarcacion

                EMedR = rCL._GetUno(retiro.IdCliente)
                EMed = rEMB._GetUno(retiro.Embarcacion.IdEmbarcacion)

                Throw New Exception($"El cliente {EMedR.CodigoCliente} - {EMedR.NombreCliente} tiene una deuda de {TotalImporte} no es posible retirar la embarcación {EMed.CodigoEmbarcacion} - {EMed.NombreEmbarcacion}")
            End If
        End If

        Dim r As New SqlServer.Embarcaciones(da)
        retiro.IdRetiro = r.GetCodigoMaximo(Retiro.Columnas.IdRetiro.ToString(), "Retiros") + 1
        r.GrabarRetiro(retiro)
        ' Only a definitive withdrawal ("D") moves Situacion to BAJA. Every withdrawal sets Estado
        ' to INACTIVO and stamps FechaRetiro with the withdrawal date.
        If tipoRetiro = "D" Then
            r.ActualizarSituacion(retiro.Embarcacion.IdEmbarcacion, Embarcacion.Situaciones.BAJA.ToString())
        End If
        r.ActualizarEstado(retiro.Embarcacion.IdEmbarcacion, Embarcacion.Estados.INACTIVO.ToString())
        r.ActualizarFecha(retiro.Embarcacion.IdEmbarcacion, Embarcacion.Columnas.FechaRetiro.ToString(), retiro.Fecha)
        Dim rAud As New Brivitia.Reglas.Auditorias(da)
        rAud.Insertar("Embarcaciones", OperacionesAuditorias.Modificacion, retiro.IdUsuario, "IdEmbarcacion = " & retiro.Embarcacion.IdEmbarcacion.ToString(), True)

        'Marca las embarcacion a TEMPORADA --R854
        Dim rTur As New Brivitia.SqlServer.TurnosCalendarios(da, Brivitia.Reglas.Publicos.IDAplicacionSinergia)
        rTur.Turnos_U_EsEfectivo(retiro.Embarcacion.IdEmbarcacion, Publicos.TipoTurnoParaSalida)

        ' The condition uses And, so both sides are evaluated and Cama must not be Nothing even
        ' for a non-definitive withdrawal. For a definitive withdrawal of a boat with a berth, the
        ' berth is detached from the boat and set back to ALTA. The client responsible for charges
        ' then gets one berth fewer and one share more.
        If tipoRetiro = "D" And retiro.Embarcacion.Cama.IdCama > 0 Then
            r.ActualizarCama(retiro.Embarcacion.IdEmbarcacion, Nothing)  'R1701
            Dim rC As New SqlServer.Camas(da)
            rC.Camas_UEstado(retiro.Embarcacion.Cama.IdCama, Cama.Estados.ALTA.ToString())

            Dim rEmbCte As New SqlServer.EmbarcacionesClientes(da)
            Dim idClienteEmb As Long
            Dim RespDeCargos As DataTable
            Dim objRdC As DataRow
            ' The responsible client's id comes from the link table. If Clientes_G1 returns no row
            ' for it, the counters are left untouched.
            idClienteEmb = rEmbCte.GetResponsableDeCargos(retiro.Embarcacion.IdEmbarcacion)

            Dim rCli As New SqlServer.Clientes(da)
            RespDeCargos = rCli.Clientes_G1(idClienteEmb)
            If RespDeCargos.Rows.Count > 0 Then
                objRdC = RespDeCargos.Rows(0)

                'Valores Nuevos
                Dim AcciAdquiridas As Integer = objRdC.ValorNumericoPorDefecto(Of Integer)("AccionesAdquiridas", 0)
                ' Each counter is read with 0 as its fallback value. Example: AccionesAdquiridas
                ' 3, CamasAsignadas 2 and SaldoAcciones 1 are written back as 3, 1 and 2. A client
                ' whose CamasAsignadas falls back to 0 ends at -1.
                Dim CamAsignadas As Integer = objRdC.ValorNumericoPorDefecto(Of Integer)("CamasAsignadas", 0) - 1
                Dim SaldoAcciones As Integer = objRdC.ValorNumericoPorDefecto(Of Integer)("SaldoAcciones", 0) + 1

                rCli.Clientes_UAcciones(idClienteEmb, AcciAdquiridas, CamAsignadas, SaldoAcciones)
            End If

            ' Balances are normalised with False here, unlike the True passed after saving links
            ' or a reception.
            For Each dr As DataRow In rEmbCte.GetPorEmbarcacion(retiro.Embarcacion.IdEmbarcacion).Rows
                Dim r2 As New Clientes(da)
                r2.NormalizaSaldoAcciones(Long.Parse(dr("IdCliente").ToString()), False)
            Next
            ' The client audit row uses whatever id GetResponsableDeCargos returned, even when
            ' Clientes_G1 found no row for it.
            rAud.Insertar("Clientes", OperacionesAuditorias.Modificacion, retiro.IdUsuario, "IdCliente = " & idClienteEmb.ToString(), False)
        End If
    End Sub

#End Region

#Region " Consultas "

    ''' <summary>
    ''' Opens and closes the connection around _GetUno without checking its state. Code already
    ''' inside a connection or transaction calls _GetUno directly instead, as the withdrawal and
    ''' Odoo paths do.
    ''' </summary>
    Public Function GetUno(ByVal idEmbarcacion As Long, Optional ByVal liviano As Boolean = False) As Embarcacion
        Try
            da.OpenConection()
            Return _GetUno(idEmbarcacion, liviano)
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Returns a fresh, unfilled Embarcacion rather than Nothing when no row matches, so callers
    ''' detect a missing boat by its IdEmbarcacion; the Odoo import tests for 0. With liviano set to
    ''' True, photos and motors are not loaded.
    ''' </summary>
    Friend Function _GetUno(ByVal idEmbarcacion As Long, Optional ByVal liviano As Boolean = False) As Embarcacion
        Dim rE As New SqlServer.Embarcaciones(da)
        Dim dt As DataTable = rE.Embarcaciones_G1(idEmbarcacion)
        Dim o As New Embarcacion
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            CargarUno(o, dr)
            If Not liviano Then
                CargarFotos(idEmbarcacion, o)
                CargarMotores(idEmbarcacion, o)
            End If
        End If
        Return o
    End Function
    ''' <summary>
    ''' Looks the boat up by exact code rather than by id, then loads photos and motors using the id
    ''' read from the row. A missing code behaves as in _GetUno.
    ''' </summary>
    Friend Function _GetUnoPorCodigo(ByVal codigoEmbarcacion As Long, Optional ByVal liviano As Boolean = False) As Embarcacion

        Dim rE As New SqlServer.Embarcaciones(da)
        Dim dt As DataTable = rE.Embarcaciones_GPorCodigo(codigoEmbarcacion.ToString, True)
        Dim o As New Embarcacion
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            CargarUno(o, dr)
            If Not liviano Then
                CargarFotos(o.IdEmbarcacion, o)
                CargarMotores(o.IdEmbarcacion, o)
            End If
        End If

        Return o
    End Function

    ''' <summary>
    ''' Appends to o.Fotos without clearing it first. A DBNull Foto cannot be cast to Byte() and
    ''' throws.
    ''' </summary>
    Private Sub CargarFotos(ByVal idEmbarcacion As Long, ByVal o As Embarcacion)
        Dim rE As New SqlServer.Embarcaciones(da)
        Dim dtF As DataTable = rE.EmbarcacionFotos(idEmbarcacion, Publicos.NombreBaseEmbarcacionesFotos)
        Dim [oF] As New EmbarcacionFoto
        Dim drF As DataRow

        For Each drF In dtF.Rows
            [oF] = New EmbarcacionFoto
            With [oF]
                .IdFoto = Integer.Parse(drF(EmbarcacionFoto.Columnas.IdFoto.ToString()).ToString)
                .Foto = CType(drF(EmbarcacionFoto.Columnas.Foto.ToString()), Byte())
            End With
            o.Fotos.Add([oF])
        Next
    End Sub

    ''' <summary>
    ''' Guarantees one principal motor in memory: if no row is flagged Principal, the first motor
    ''' loaded is marked principal. For example, two motors both flagged False end with the first
    ''' one True. Nothing is written back to the database. Anio is set only when the stored year is
    ''' numeric.
    ''' </summary>
    Private Sub CargarMotores(ByVal idEmbarcacion As Long, ByVal o As Embarcacion)
        Dim rE As New SqlServer.Embarcaciones(da)
        Dim dt As DataTable = rE.EmbarcacionMotores(idEmbarcacion)
        Dim oM As New EmbarcacionMotor
        Dim dr As DataRow

        Dim TienePrincipal As Boolean
        For Each dr In dt.Rows
            oM = New EmbarcacionMotor

            With oM
                .IdEmbarcacion = Integer.Parse(dr(EmbarcacionMotor.Columnas.IdEmbarcacion.ToString()).ToString())
                .IdMotor = Integer.Parse(dr(EmbarcacionMotor.Columnas.IdMotor.ToString()).ToString())
                .IdMarcaMotor = Integer.Parse(dr(EmbarcacionMotor.Columnas.IdMarcaMotor.ToString()).ToString())
                .MarcaMotor = New MarcasMotores(da).GetUno(Integer.Parse(dr(EmbarcacionMotor.Columnas.IdMarcaMotor.ToString()).ToString()))

                ' The brand and model names come from columns of the joined query, not from
                ' EmbarcacionMotor's own columns.
                .NombreMarcaMotor = dr(MarcaMotor.Columnas.NombreMarcaMotor.ToString()).ToString()
                .IdModeloMotor = dr.Field(Of Integer)(EmbarcacionMotor.Columnas.IdModeloMotor.ToString())

                .NombreModeloMotor = dr.Field(Of String)(ModeloMotor.Columnas.NombreModeloMotor.ToString())
                .PotenciaMotor = Integer.Parse(dr(EmbarcacionMotor.Columnas.PotenciaMotor.ToString()).ToString())
                .NumeroSerieMotor = dr(EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString()).ToString()
                .Principal = Boolean.Parse(dr(EmbarcacionMotor.Columnas.Principal.ToString()).ToString())
                If IsNumeric(dr(EmbarcacionMotor.Columnas.Anio.ToString())) Then
                    .Anio = Integer.Parse(dr(EmbarcacionMotor.Columnas.Anio.ToString()).ToString())
                End If
                ' CInt on the raw value throws when IdTipoMotor is DBNull.
                .TipoMotor = New Brivitia.Reglas.TiposMotores(da).GetUno(CInt(dr(EmbarcacionMotor.Columnas.IdTipoMotor.ToString())))
                .IdTipoCombustible = dr.Field(Of Integer)(EmbarcacionMotor.Columnas.IdTipoCombustible.ToString())
                .DescripcionTipoCombustible = dr.Field(Of String)("DescripcionTipoCombustible")

                If .Principal Then
                    TienePrincipal = True
                End If
            End With

            o.Motores.Add(oM)
        Next
        If Not TienePrincipal And o.Motores.Count > 0 Then
            o.Motores(0).Principal = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the connection and loads every boat through the full CargarUno, which also runs the
    ''' category, brand, model and berth lookups for each row. The connection is always closed
    ''' afterwards. Motors and photos are not loaded.
    ''' </summary>
    Public Function GetTodos() As List(Of Embarcacion)
        Dim dt As DataTable
        Dim o As Embarcacion
        Dim dr As DataRow
        Dim oC As New List(Of Embarcacion)

        Try
            da.OpenConection()
            dt = Me.GetAll()
            For Each dr In dt.Rows
                o = New Embarcacion
                Me.CargarUno(o, dr)
                oC.Add(o)
            Next
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try

        Return oC
    End Function

    Public Function GetFiltradoPorNombre(ByVal nombre As String) As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetFiltradoPorNombre(nombre)
    End Function

    ''' <summary>
    ''' Returns the largest value of the given column in Embarcaciones, or 0 when the table is
    ''' empty, because MAX then yields NULL. Closing brackets in the column name are doubled so it
    ''' stays one quoted identifier; for example, Id]x becomes [Id]]x]. UPDLOCK with HOLDLOCK keeps
    ''' the scanned range locked until the enclosing transaction ends, so another transaction doing
    ''' the same read waits until this one commits or rolls back.
    ''' </summary>
    Public Function GetCodigoMaximo(ByVal campo As String) As Long
        Dim sql As New StringBuilder
        With sql
            .Append("SELECT MAX([" & campo.Replace("]", "]]") & "]) AS Maximo ")
            .Append(" FROM Embarcaciones WITH (UPDLOCK, HOLDLOCK)")
        End With
        Dim dt As DataTable = da.GetDataTable(sql.ToString())
        Dim Maximo As Long = 0
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("Maximo").ToString()) Then
                Maximo = Long.Parse(dt.Rows(0)("Maximo").ToString())
            End If
        End If
        Return Maximo
    End Function

    ''' <summary>
    ''' When the SQL layer returns no value, the fallback is the current four-digit year with 1000
    ''' appended, an eight-digit number. Otherwise the stored maximum is returned unchanged.
    ''' </summary>
    Public Function GetCodigoMaximoAnual() As Long
        Dim r As New SqlServer.Embarcaciones(da)
        Dim dt As DataTable = r.GetCodigoMaximoAnual()
        Dim Maximo As Long = Long.Parse(DateTime.Now.Year.ToString + "1000")
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("Maximo").ToString()) Then
                Maximo = Long.Parse(dt.Rows(0)("Maximo").ToString())
            End If
        End If
        Return Maximo
    End Function

    ''' <summary>
    ''' The String overloads call Embarcaciones_GPorCodigo through EjecutaConConexion and are
    ''' non-exact by default. The Long overload further down calls a different SQL method and reuses
    ''' an already open connection.
    ''' </summary>
    Public Function GetPorCodigo(ByVal codigo As String) As DataTable
        Return GetPorCodigo(codigo, False)
    End Function

    Public Function GetPorCodigo(ByVal codigo As String, ByVal codigoExacto As Boolean) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Embarcaciones(da).Embarcaciones_GPorCodigo(codigo, codigoExacto))
    End Function

    ''' <summary>
    ''' Devuelve un datatable con las embarcaciones vinculadas al cliente, en especial responsable de cargos
    ''' </summary>
    ''' <param name="codigoCliente">Código del cliente</param>
    ''' <param name="Situacion">Posibles Alta/Baja para filtrar, dejar vacio si se quieren todos</param>
    ''' <param name="activo">Posibles True/False para filtrar, dejar vacio si se quieren todas</param>
    ''' <returns>datatable de las embarcaciones</returns>
    ''' <remarks>Se llama desde el webservice CysaBex.SyncTurnos</remarks>
    Public Function GetPorCodigoCliente(ByVal codigoCliente As Long, ByVal Situacion As String, ByVal activo As Boolean?) As DataTable
        Return EjecutaConConexion(Function() _GetPorCodigoCliente(codigoCliente, Situacion, activo))
    End Function
    Friend Function _GetPorCodigoCliente(ByVal codigoCliente As Long, ByVal Situacion As String, ByVal activo As Boolean?) As DataTable
        Return New SqlServer.Embarcaciones(da).GetPorCodigoCliente(codigoCliente, Situacion, activo)
    End Function

    Public Function GetPorMatricula(ByVal Nombre As String) As DataTable
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Return r.Embarcaciones_GPorMatricula(Nombre)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' The reservation warning time from Publicos is passed to the SQL layer as its only argument.
    ''' </summary>
    Public Function GetEmbarcacionesSinRetorno() As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetEmbarcacionesSinRetorno(Publicos.ReservaTiempoAvisoSinRetorno)
    End Function

    Public Function GetClientesSinEmbarcacion() As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetClientesSinEmbarcacion()
    End Function

    Public Function GetEmbarcacionesSinFoto(ByVal base As String) As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetEmbarcacionesSinFoto(base)
    End Function

    Public Function GetEmbarcacionParaMovil(ByVal codigoEmbarcacion As Long) As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetEmbarcacionParaMovil(codigoEmbarcacion)
    End Function

    Public Function GetPorEstados(ByVal Situacion As String) As DataTable
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Return r.GetPorEstados(Situacion)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Columns named Hora_N are renamed to an hour range; for example, Hora_9 becomes "9:00 a
    ''' 10:00". The suffix is converted to Integer implicitly, so a non-numeric suffix throws.
    ''' </summary>
    Public Function GetBotadasPorNave(ByVal desdeFecha As Date, ByVal hastaFecha As Date, ByVal IdNave As Integer) As DataTable
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Dim dt As DataTable = r.GetBotadasPorNave(desdeFecha, hastaFecha, IdNave)
            For Each column As DataColumn In dt.Columns
                If column.ColumnName.StartsWith("Hora_") Then
                    Dim Hora As Integer = column.ColumnName.Replace("Hora_", "")
                    column.ColumnName = $"{Hora}:00 a {Hora + 1}:00"
                End If
            Next
            Return dt
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Unlike EjecutaSP, this method and ActualizarEstado always open, begin, commit and close,
    ''' without checking for an existing connection or transaction.
    ''' </summary>
    Public Sub ActualizarSituacion(ByVal IdEmbarcacion As Long, ByVal Situacion As String)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim r As New SqlServer.Embarcaciones(da)
            r.ActualizarSituacion(IdEmbarcacion, Situacion)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Sub ActualizarEstado(ByVal IdEmbarcacion As Long, ByVal Estado As String)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim r As New SqlServer.Embarcaciones(da)
            r.ActualizarEstado(IdEmbarcacion, Estado)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty Recepcion, never Nothing, when the boat has no reception.
    ''' </summary>
    Public Function GetRecepcionPorEmbarcacion(ByVal idEmbarcacion As Long) As Recepcion
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Dim dt As DataTable = r.GetRecepcionPorEmbarcacion(idEmbarcacion)
            Dim o As New Recepcion
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                CargarUnoRecepcion(o, dr)
            End If
            Return o
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' The boat is loaded through a separate Embarcaciones instance built with the parameterless
    ''' constructor. That lookup therefore uses its own data-access object and opens and closes its
    ''' own connection while this instance's connection is still open.
    ''' </summary>
    Private Sub CargarUnoRecepcion(ByVal o As Recepcion, ByVal dr As DataRow)
        With o
            o.IdRecepcion = Long.Parse(dr(Recepcion.Columnas.IdRecepcion.ToString()).ToString())
            .Embarcacion = New Embarcaciones().GetUno(Long.Parse(dr(Recepcion.Columnas.IdEmbarcacion.ToString()).ToString()))
            .Rayones = dr(Recepcion.Columnas.Rayones.ToString()).ToString()
            .Parabrisas = dr(Recepcion.Columnas.Parabrisas.ToString()).ToString()
            .CortaCorriente = dr(Recepcion.Columnas.CortaCorriente.ToString()).ToString()
            .Propela = dr(Recepcion.Columnas.Propela.ToString()).ToString()
            .Botazos = dr(Recepcion.Columnas.Botazos.ToString()).ToString()
            .Lonas = dr(Recepcion.Columnas.Lonas.ToString()).ToString()
            .Otros = dr(Recepcion.Columnas.Otros.ToString()).ToString()
            .Fecha = Date.Parse(dr(Recepcion.Columnas.Fecha.ToString()).ToString())
            .IdUsuario = dr(Recepcion.Columnas.IdUsuario.ToString()).ToString()
            .IdCliente = Long.Parse(dr(Recepcion.Columnas.IdCliente.ToString()).ToString())
        End With
    End Sub

    ''' <summary>
    ''' As with the reception query, returns an empty Retiro when the boat has none.
    ''' </summary>
    Public Function GetRetiroPorEmbarcacion(ByVal idEmbarcacion As Long) As Retiro
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Dim dt As DataTable = r.GetRetiroPorEmbarcacion(idEmbarcacion)
            Dim o As New Retiro
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                CargarUnoRetiro(o, dr)
            End If
            Return o
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Loads the boat through a separate instance, as CargarUnoRecepcion does. idMotivoRetiro and
    ''' IdCliente are parsed unconditionally, so nulls in those columns throw.
    ''' </summary>
    Private Sub CargarUnoRetiro(ByVal o As Retiro, ByVal dr As DataRow)
        With o
            o.IdRetiro = Long.Parse(dr(Retiro.Columnas.IdRetiro.ToString()).ToString())
            .Embarcacion = New Embarcaciones().GetUno(Long.Parse(dr(Retiro.Columnas.IdEmbarcacion.ToString()).ToString()))
            .Rayones = dr(Retiro.Columnas.Rayones.ToString()).ToString()
            .Parabrisas = dr(Retiro.Columnas.Parabrisas.ToString()).ToString()
            .CortaCorriente = dr(Retiro.Columnas.CortaCorriente.ToString()).ToString()
            .Propela = dr(Retiro.Columnas.Propela.ToString()).ToString()
            .Botazos = dr(Retiro.Columnas.Botazos.ToString()).ToString()
            .Lonas = dr(Retiro.Columnas.Lonas.ToString()).ToString()
            .Otros = dr(Retiro.Columnas.Otros.ToString()).ToString()
            .Fecha = Date.Parse(dr(Retiro.Columnas.Fecha.ToString()).ToString())
            .IdUsuario = dr(Retiro.Columnas.IdUsuario.ToString()).ToString()
            .Tipo = dr(Retiro.Columnas.Tipo.ToString()).ToString()
            .idMotivoRetiro = Integer.Parse(dr(Retiro.Columnas.idMotivoRetiro.ToString()).ToString())
            .IdCliente = Long.Parse(dr(Retiro.Columnas.IdCliente.ToString()).ToString())
        End With
    End Sub

    ''' <summary>
    ''' The two variants differ only in the filter: Nothing here, the caller's Buscar in the second.
    ''' The motor queries below follow the same pairing.
    ''' </summary>
    Public Function GetMaximaCantidadDeEmbarcaciones() As Integer
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Return r.GetMaximaCantidadDeEmbarcaciones(Nothing)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    Public Function GetMaximaCantidadDeEmbarcaciones2(ByVal buscar As Buscar) As Integer
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Return r.GetMaximaCantidadDeEmbarcaciones(buscar)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function


    Public Function GetTodosLosMotoresEmbarcaciones() As DataTable
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Return r.GetTodosLosMotoresEmbarcaciones(Nothing)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetTodosLosMotoresEmbarcaciones2(ByVal buscar As Buscar) As DataTable
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Return r.GetTodosLosMotoresEmbarcaciones(buscar)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Flattens several motors per boat into one row per boat. Each non-principal motor row copies
    ''' its brand, type, power and year into columns suffixed with its IdMotor on the principal row
    ''' of the same boat, and is then deleted; AcceptChanges finally drops the deleted rows.
    ''' Example: boat 7 with principal motor 1 and motor 2 keeps a single row carrying
    ''' NombreMarcaMotor_2, PotenciaMotor_2 and so on. Columns are created per distinct IdMotor
    ''' across all boats, so boats without that motor hold nulls there.
    ''' </summary>
    Public Function GetTodosLosMotoresEmbarcacionesGerencia(ByVal buscar As Buscar) As DataTable
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Dim dtI = r.GetTodosLosMotoresEmbarcacionesGerencia(buscar)

            'RECORRER dt.Rows que tengan IdEmbarcacion Repetida CREAR campos NOMBRE_COL + "_"+ IdMotor
            Dim dr2 = dtI.Select("Not Principal")
            dr2.ToList().
                ForEach(Sub(fila)
                            Dim idMotor = fila("IdMotor").ToString
                            If Not dtI.Columns.Contains($"NombreMarcaMotor_{idMotor}") Then
                                dtI.Columns.Add($"NombreMarcaMotor_{idMotor}", GetType(String)).Caption = $"Marca Motor ({idMotor})"
                                dtI.Columns.Add($"NombreTipoMotor_{idMotor}", GetType(String)).Caption = $"Tipo Motor ({idMotor})"
                                dtI.Columns.Add($"PotenciaMotor_{idMotor}", GetType(Integer)).Caption = $"Potencia Motor ({idMotor})"
                                dtI.Columns.Add($"AnioMotor_{idMotor}", GetType(Integer)).Caption = $"Año Motor ({idMotor})"
                            End If
                            'buscar en la fila de esa embarcacion el motor principal
                            Dim dr = dtI.Select($"Principal AND IdEmbarcacion = {fila("IdEmbarcacion")}")
                            ' A non-principal row is deleted only inside the loop over its boat's
                            ' principal rows. If its boat has no principal row, it survives as a
                            ' separate row.
                            dr.
                       ToList().
                       ForEach(Sub(f)
                                   f($"NombreMarcaMotor_{idMotor}") = fila("NombreMarcaMotor")
                                   f($"NombreTipoMotor_{idMotor}") = fila("NombreTipoMotor")
                                   f($"PotenciaMotor_{idMotor}") = fila("PotenciaMotor")
                                   f($"AnioMotor_{idMotor}") = fila("AnioMotor")
                                   fila.Delete()
                               End Sub)
                        End Sub)
            dtI.AcceptChanges()


            Return dtI
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetMaximaCantidadDeMotores2(ByVal buscar As Buscar) As Integer
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            Return r.GetMaximaCantidadDeMotores(buscar)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 without a further query when the boat has no berth; otherwise it returns the SQL
    ''' layer's result. Rows(0) throws if no boat has this id.
    ''' </summary>
    Public Function GetAccionesUtilizadas(ByVal IdEmbarcacion As Long) As Integer
        Try
            da.OpenConection()
            Dim r As New SqlServer.Embarcaciones(da)
            If Not String.IsNullOrEmpty(r.Embarcaciones_G1(IdEmbarcacion).Rows(0)("IdCama").ToString()) Then
                Return r.GetAccionesUtilizadas(IdEmbarcacion)
            End If
            Return 1
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetCamasAsignadasMultiples() As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetCamasAsignadasMultiples()
    End Function

    Public Function GetFechaRecepcion(ByVal IdEmbarcacion As Long) As DateTime
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetFechaRecepcion(IdEmbarcacion)
    End Function

    Public Function GetEmbarcacionesConInconsistenciaEnFechaRecepcion() As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetEmbarcacionesConInconsistenciaEnFechaRecepcion()
    End Function
    Public Function GetEmbarcacionesConInconsistenciaEnFechaRetiro() As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetEmbarcacionesConInconsistenciaEnFechaRetiro()
    End Function
    Public Function GetEmbarcacionesSinResponsableDeCargos() As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetGetEmbarcacionesSinResponsableDeCargos()
    End Function

    ''' <summary>
    ''' The read runs inside its own transaction, which is committed right after the query.
    ''' </summary>
    Public Function GetAuditoriaEmbarcaciones(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal idEmbarcacion As Long) As DataTable
        Try
            da.OpenConection()

            da.BeginTransaction()
            Dim rE As New SqlServer.Embarcaciones(da)

            Dim dt = rE.GetAuditoriaEmbarcaciones(fechaDesde, fechaHasta, idEmbarcacion)

            da.CommitTransaction()

            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetRecepcionesYRetiros(ByVal Desde As Date, ByVal Hasta As Date,
                                  ByVal idCliente As Long, ByVal idEmbarcacion As Long, ByVal idTipoRetiro As String, ByVal idMotivoRetiro As Integer) As DataTable
        Try
            da.OpenConection()

            Dim rE As New SqlServer.Embarcaciones(da)
            Return rE.GetRecepcionesYRetiros(Desde, Hasta, idCliente, idEmbarcacion, idTipoRetiro, idMotivoRetiro)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetInformeVencimientos(ByVal idCliente As Long, ByVal idEmbarcacion As Long,
                                  ByVal vencidos As Boolean?, fechaVencimiento As Date) As DataTable
        Try
            da.OpenConection()

            Dim rE As New SqlServer.Embarcaciones(da)
            Return rE.GetInformeVencimientos(idCliente, idEmbarcacion, vencidos, fechaVencimiento)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    Public Function GetInformeEmbarcacionesYClientes(ByVal IdCliente As Long, ByVal IdEmbarcacion As Long, ByVal ClienteActivo As String,
        ByVal IdCategoriaCliente As Integer, ByVal IdCategoriaEmbarcacion As Integer, ByVal EmbarcacionActivo As String, ByVal Situacion As String, ByVal ResponsableDeCargos As String) As DataTable
        Try
            da.OpenConection()

            Dim rE As New SqlServer.Embarcaciones(da)
            Return rE.GetInformeEmbarcacionesYClientes(IdCliente, IdEmbarcacion, ClienteActivo,
            IdCategoriaCliente, IdCategoriaEmbarcacion, EmbarcacionActivo, Situacion, ResponsableDeCargos)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Devuelve una entidad embarcacion con los datos cargados a partir de un código de cama
    ''' </summary>
    ''' <param name="idCama">Código de la cama</param>
    ''' <returns>La entidad embarcacion con los datos pasados</returns>
    ''' <remarks>Se utiliza en CysaBex_CheckList</remarks>
    Public Function GetPorCama(ByVal idCama As Long) As EmbarcacionLiviana
        ' Uses the Exception action when no boat occupies the berth.
        Return GetPorCama(idCama, Base.AccionesSiNoExisteRegistro.Exception)
    End Function
    ''' <summary>
    ''' Passes the lightweight CargarUno overload, so only the id, code and name are filled. The
    ''' message lambda names the idCama that was searched.
    ''' </summary>
    Public Function GetPorCama(ByVal idCama As Long, ByVal accion As Base.AccionesSiNoExisteRegistro) As EmbarcacionLiviana
        Dim dt As DataTable = New SqlServer.Embarcaciones(da).GetPorCama(idCama)
        Return CargaEntidad(Of EmbarcacionLiviana)(dt, AddressOf CargarUno, Function() New EmbarcacionLiviana, accion, Function() $"No existe embarcación en la Cama con Id: {idCama}")
    End Function
#End Region

#Region "Consultar y Cargar Embarcaciones"

    ''' <summary>
    ''' Trae una lista de embarcaciones por su codigo
    ''' </summary>
    ''' <param name="codigoEmbarcacion"></param>
    ''' <returns></returns>
    ''' <remarks>por el momento se usa en la importacion de embarcaciones desde JSON </remarks>
    Public Function GetTodosPorCodigo(ByVal codigoEmbarcacion As Long) As List(Of Embarcacion)
        ' Because codigoEmbarcacion is Long, this resolves to the Long GetPorCodigo below, not to
        ' the String overloads.
        Dim dt As DataTable
        dt = GetPorCodigo(codigoEmbarcacion)
        Return CargaLista(Of Embarcacion)(dt, AddressOf CargarUno, Function() New Embarcacion)
    End Function
    ''' <summary>
    ''' Opens the connection only when it is not already open and closes only what it opened, so the
    ''' import loop can call it inside an outer transaction.
    ''' </summary>
    Public Function GetPorCodigo(ByVal codigoEmbarcacion As Long) As DataTable
        Dim dt As DataTable
        Dim cerrarConexion As Boolean = False
        Try
            If da.Connection.State <> ConnectionState.Open Then
                da.OpenConection()
                cerrarConexion = True
            End If

            Dim r As New SqlServer.Embarcaciones(da)
            dt = r.GetPorCodigo(codigoEmbarcacion)

        Finally
            If cerrarConexion Then da.CloseConection()
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Runs the query on every call. The import calls this and then GetPorCodigo again for boats
    ''' that already exist.
    ''' </summary>
    Public Function ExistePorCodigo(ByVal codigoEmbarcacion As Long) As Boolean
        Return GetPorCodigo(codigoEmbarcacion).Rows.Count > 0
    End Function


    Public Sub ImportarEmbarcaciones(ByVal idSucursal As Integer, ByVal dtDatos As DataTable, ByVal usuario As String, ByVal barraProg As ProgressBar)
        EjecutaConTransaccion(Sub() _ImportarEmbarcaciones(idSucursal, dtDatos, usuario, barraProg))
    End Sub

    ''' <summary>
    ''' For each row marked Importa, loads the boat by code together with its current client links,
    ''' or starts a new one. It then fills the boat from the row, resolving category, berth, brands,
    ''' models and fuel type by name, and saves it through Insertar or Actualizar. Each name lookup
    ''' takes Rows(0), so a name with no match throws and stops the loop. The progress bar advances
    ''' once per row, whether or not the row is imported.
    ''' </summary>
    Public Sub _ImportarEmbarcaciones(ByVal idSucursal As Integer, ByVal dtDatos As DataTable, ByVal usuario As String, ByVal barraProg As ProgressBar)

        Dim rCatE As New Brivitia.Reglas.CategoriasEmbarcaciones(da)
        Dim rC As New Camas(da)
        Dim rM As New Brivitia.Reglas.MarcasEmbarcaciones(da)
        Dim rMe As New Brivitia.Reglas.ModelosEmbarcaciones(da)
        Dim rMM As New Brivitia.Reglas.MarcasMotores(da)
        Dim rCl As New Clientes(da)
        Dim rE As New EmbarcacionesClientes(da)
        Dim rMMo As New Brivitia.Reglas.ModelosMotores(da)
        Dim rTC As New TiposCombustibles(da)

        Dim [oR] As Embarcacion
        Dim dr As DataRow
        Dim dCama As DataRow
        Dim CantCaracteres As Integer
        Dim NomEmbarcacion As String

        Dim p As New Publicos
        ' The name column's width bounds the imported name; with a width of 30, a 45-character
        ' name keeps its first 30 characters.
        CantCaracteres = p.GetAnchoCampo("Embarcaciones", Embarcacion.Columnas.NombreEmbarcacion.ToString())


        'Con la barraProg del sistema fuéra de esta opción. 
        barraProg.Maximum = dtDatos.Rows.Count
        barraProg.Minimum = 0
        barraProg.Value = 0
        Dim cont As Integer = 0
        For Each dr In dtDatos.Rows
            cont = cont + 1
            barraProg.Value = cont

            If Boolean.Parse(dr("Importa").ToString()) Then
                Dim bExiste As Boolean
                ' The cell is an Object that is converted implicitly to Long for the lookup.
                bExiste = Me.ExistePorCodigo(dr("CodigoEmbarcacion"))

                [oR] = New Embarcacion
                If bExiste Then
                    CargarUno([oR], GetPorCodigo(dr("CodigoEmbarcacion")).Rows(0))
                    ' Existing links are loaded so that the delete-and-rewrite in
                    ' GrabarEmbarcacionClientes keeps them. The imported client is added to this
                    ' list below only when it is not already there.
                    [oR].Clientes = rE._GetTodosPorEmbarcacion([oR].IdEmbarcacion)
                Else
                    ' Nothing sets the id to 0; EjecutaSP assigns the real id on insert.
                    [oR].IdEmbarcacion = Nothing
                    [oR].CodigoEmbarcacion = dr("CodigoEmbarcacion")
                End If

                NomEmbarcacion = dr("NombreEmbarcacion").ToString()
                [oR].NombreEmbarcacion = NomEmbarcacion.Substring(0, Math.Min(CantCaracteres, NomEmbarcacion.Length))

                [oR].CategoriaEmbarcacion = New CategoriaEmbarcacion()
                ' The category is matched by exact name and its id is copied through an implicit
                ' conversion.
                [oR].CategoriaEmbarcacion.IdCategoriaEmbarcacion = rCatE.GetPorNombreExacto(dr("NombreCategoriaEmbarcacion").ToString()).Rows(0)(CategoriaEmbarcacion.Columnas.IdCategoriaEmbarcacion.ToString())


                [oR].FechaAlta = dr("FechaAlta")

                ' The stored matrícula joins type and number with a hyphen; for example, type X
                ' and number 12 give X-12.
                [oR].Matricula = dr("TipoMatricula").ToString() & "-" & dr("NumeroMatricula").ToString()

                ' The berth must exist, since an unknown code throws. Its id and nave are copied
                ' so that EjecutaSP marks it OCUPADO when saving.
                [oR].Cama = New Brivitia.CysaBex.Entidades.Cama
                dCama = rC.GetPorCodigoCama(dr("CodigoCama").ToString()).Rows(0)
                [oR].Cama.IdCama = dCama(Cama.Columnas.IdCama.ToString())
                [oR].Cama.IdNave = dCama(Cama.Columnas.IdNave.ToString())

                [oR].MarcaEmbarcacion = New MarcaEmbarcacion()
                [oR].MarcaEmbarcacion.IdMarcaEmbarcacion = rM.GetPorNombreMarca(dr("NombreMarcaEmbarcacion").ToString()).Rows(0)(MarcaEmbarcacion.Columnas.IdMarcaEmbarcacion.ToString())
                [oR].ModeloEmbarcacion = New ModeloEmbarcacion()
                ' The model is looked up by both the brand name and the model name.
                [oR].ModeloEmbarcacion.IdModeloEmbarcacion = rMe.GetPorNombreModelo(dr("NombreMarcaEmbarcacion").ToString(), dr("NombreModeloEmbarcacion").ToString()).Rows(0)(ModeloEmbarcacion.Columnas.IdModeloEmbarcacion.ToString())


                [oR].Eslora = dr("Eslora")
                [oR].Manga = dr("Manga")
                [oR].Puntal = dr("Puntal")
                [oR].AlturaTotal = dr("AlturaTotal")

                [oR].Color = dr("Color").ToString()

                [oR].Anio = dr("Anio")
                [oR].NumeroSerieCasco = dr("NumeroSerieCasco").ToString()


                [oR].Observacion = dr("Observacion").ToString()

                ''grabar el motor
                Dim oM As EmbarcacionMotor
                Dim oMarcaMotor As DataRow
                Dim oModeloMotor As DataRow
                Dim oTipoCombustible As DataRow


                ' A motor is added only when a brand name is present. CargarUno does not fill
                ' Motores, so none of the stored motors are loaded into the list here.
                If Not IsDBNull(dr("NombreMarcaMotor")) AndAlso Not String.IsNullOrWhiteSpace(dr("NombreMarcaMotor").ToString()) Then
                    oM = New EmbarcacionMotor
                    oMarcaMotor = rMM.GetPorNombreMarca(dr("NombreMarcaMotor").ToString()).Rows(0)
                    oM.IdMarcaMotor = oMarcaMotor(MarcaMotor.Columnas.IdMarcaMotor.ToString())
                    oM.PotenciaMotor = dr("PotenciaMotor")
                    oM.NumeroSerieMotor = dr("NumeroSerieMotor").ToString()
                    oModeloMotor = rMMo.GetPorModeloMotor(dr("NombreModeloMotor").ToString()).Rows(0)
                    oM.IdModeloMotor = oModeloMotor(ModeloMotor.Columnas.IdModeloMotor.ToString())
                    oTipoCombustible = rTC.GetPorTipoCombustible(dr("DescripcionTipoCombustible").ToString()).Rows(0)
                    oM.IdTipoCombustible = oTipoCombustible(TipoCombustible.Columnas.IdTipoCombustible.ToString())
                    ' The imported motor is always marked principal.
                    oM.Principal = True
                    oM.TipoMotor = New Brivitia.Reglas.TiposMotores().GetUno(999)
                    [oR].Motores.Add(oM)
                End If

                ' The client is linked only when its code is positive and it is not already linked
                ' by IdCliente. Tipo is the first character of TipoCliente, so an empty
                ' TipoCliente throws.
                If Not IsDBNull(dr("CodigoCliente")) AndAlso CLng(dr("CodigoCliente")) > 0 Then
                    Dim oEC As New EmbarcacionCliente
                    oEC.IdCliente = rCl.GetIdPorCodigo(dr("CodigoCliente"))
                    oEC.Tipo = dr("TipoCliente").ToString().Substring(0, 1)
                    If Not [oR].Clientes.Any(Function(ec) ec.IdCliente = oEC.IdCliente) Then
                        [oR].Clientes.Add(oEC)
                    End If
                End If
                ' New boats get fixed defaults for user, branch, activity, situation, state,
                ' insurance data and currency ids. Existing boats keep their stored values for
                ' everything the row did not overwrite; only the user is replaced.
                If Not bExiste Then
                    [oR].Usuario = usuario
                    [oR].IdSucursal = idSucursal

                    [oR].Activo = True
                    [oR].Situacion = "ALTA"
                    [oR].Estado = "ALTA"

                    'Alarmas Embarcaciones
                    [oR].DatosSeguro = String.Empty
                    [oR].IdMonedaImporteAsegurado = 1
                    [oR].IdMonedaCotizacionSeguro = 1

                    Insertar([oR])
                Else
                    [oR].Usuario = usuario
                    Actualizar([oR])
                End If

            End If

        Next
    End Sub
#End Region
#Region "Liquidaciones"
    ''' <summary>
    ''' The optional liquidation type becomes a quoted single-letter literal for the SQL layer:
    ''' Alquiler gives 'A', Expensas gives 'E' and Unificada gives 'U'. With no type, an empty
    ''' string is passed. The query runs inside its own transaction.
    ''' </summary>
    Public Function GetLiquidacionesEmbarcaciones(ByVal Tabla As String, ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal tipo As Entidades.Liquidacion.TipoLiquidacion?) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()

            da.BeginTransaction()
            Dim rLT As New SqlServer.LiquidacionesTablas(da)

            Dim SqlTipoLiq As String = String.Empty
            If tipo.HasValue Then
                Select Case tipo.Value
                    Case Entidades.Liquidacion.TipoLiquidacion.Alquiler
                        SqlTipoLiq = "'A'"
                    Case Entidades.Liquidacion.TipoLiquidacion.Expensas
                        SqlTipoLiq = "'E'"
                    Case Entidades.Liquidacion.TipoLiquidacion.Unificada
                        SqlTipoLiq = "'U'"
                End Select
            End If

            dt = rLT.LiquidacionesTablas_GetxPeriodosEmbarcaciones(Tabla, PeriodoDesde, PeriodoHasta, SqlTipoLiq)

            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
#End Region

#Region "Envío Masivo de Vencimientos"
    ''' <summary>
    ''' Each expiry date is shifted forward by its alert days before querying; for example, the
    ''' matrícula date moves 30 days ahead when DiasAlertaVencimientoMatriculaTramite is 30.
    ''' fechaVto itself is passed unchanged.
    ''' </summary>
    Public Function GetInformeEnvioMasivoDeVencimientos(ByVal idCliente As Long, ByVal idEmbarcacion As Long, ByVal fechaVto As Date,
        ByVal fechaVtoMatricula As Date, ByVal fechaVtoCarnet As Date, ByVal fechaVtoElemSeguridad As Date, ByVal FechaVtoPoliza As Date, ByVal configMail As String, ByVal vencidos As Boolean?, ByVal recibeNotificaciones As String) As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetInformeEnvioMasivoDeVencimientos(idCliente, idEmbarcacion, fechaVto,
            fechaVtoMatricula.AddDays(Publicos.DiasAlertaVencimientoMatriculaTramite),
            fechaVtoCarnet.AddDays(Publicos.DiasAlertaVencimientoCarnetTimonel),
            fechaVtoElemSeguridad.AddDays(Publicos.DiasAlertaVencimientoElementosSeguridad),
            FechaVtoPoliza.AddDays(Publicos.DiasAlertaVencimientoPolizaTramite),
            configMail, vencidos, recibeNotificaciones)
    End Function

#Region " Matriculas "
    ''' <summary>
    ''' The expired queries pass Nothing as the lower bound and today as the upper bound. The
    ''' about-to-expire queries pass today up to today plus the alert days for that kind of expiry.
    ''' </summary>
    Public Function GetEmbarcacionesMatriculasVencidas() As DataTable
        Return GetFormatData(New SqlServer.Embarcaciones(da).GetEmbarcacionesPorTipoVencimineto("FechaVtoMatricTramite", Nothing, Today, Entidades.Publicos.SiNoTodos.NO))
    End Function

    Public Function GetEmbarcacionesMatriculaAVencer() As DataTable
        Return GetFormatData(New SqlServer.Embarcaciones(da).GetEmbarcacionesPorTipoVencimineto("FechaVtoMatricTramite", Today, Today.AddDays(Publicos.DiasAlertaVencimientoMatriculaTramite), Entidades.Publicos.SiNoTodos.NO))
    End Function
#End Region

#Region " Polizas "
    Public Function GetEmbarcacionesPolizasVencidas() As DataTable
        Return GetFormatData(New SqlServer.Embarcaciones(da).GetEmbarcacionesPorTipoVencimineto("FechaVtoPoliza", Nothing, Today, Entidades.Publicos.SiNoTodos.NO))
    End Function

    Public Function GetEmbarcacionesPolizasAVencer() As DataTable
        Return GetFormatData(New SqlServer.Embarcaciones(da).GetEmbarcacionesPorTipoVencimineto("FechaVtoPoliza", Today, Today.AddDays(Publicos.DiasAlertaVencimientoPolizaTramite), Entidades.Publicos.SiNoTodos.NO))
    End Function
#End Region

#Region " Periodo Contrato "
    ''' <summary>
    ''' The contract queries pass SI as the last argument, whereas the matrícula and póliza queries
    ''' pass NO.
    ''' </summary>
    Public Function GetEmbarcacionesPorPeriodoContratoVencido() As DataTable
        Dim r As New Embarcaciones
        Return GetFormatData(New SqlServer.Embarcaciones(da).GetEmbarcacionesPorTipoVencimineto("PeriodoContratoHasta", Nothing, Today, Entidades.Publicos.SiNoTodos.SI))
    End Function

    Public Function GetEmbarcacionesPorPeriodoContratoAVencer() As DataTable
        Return GetFormatData(New SqlServer.Embarcaciones(da).GetEmbarcacionesPorTipoVencimineto("PeriodoContratoHasta", Today, Today.AddDays(Publicos.DiasAlertaVencimientoPeriodoContrato), Entidades.Publicos.SiNoTodos.SI))
    End Function
#End Region

    ''' <summary>
    ''' Sets display captions on the returned table. The five base columns must exist or this
    ''' throws; the two expiry columns are optional.
    ''' </summary>
    Private Function GetFormatData(ByVal dt As DataTable) As DataTable
        dt.Columns("NombreCliente").Caption = "Cliente"
        dt.Columns("NombreCategoria").Caption = "Categoría"
        dt.Columns("NombreEmbarcacion").Caption = "Embarcación"
        dt.Columns("NombreCategoriaEmbarcacion").Caption = "Categoría Embarcación"
        dt.Columns("Matricula").Caption = "Matrícula"
        If dt.Columns.Contains("FechaVtoPoliza") Then
            dt.Columns("FechaVtoPoliza").Caption = "Fecha Vto. Póliza"
        End If
        If dt.Columns.Contains("FechaVtoMatricTramite") Then
            dt.Columns("FechaVtoMatricTramite").Caption = "Fecha Vto. E/T"
        End If
        Return dt
    End Function

#End Region

#Region "Informe Embarcaciones en Guardería"

    Public Function GetInfEmbarcacionesEnGuarderia(ByVal filtros As FiltroGetGetInfEmbarcacionesEnGuarderia) As DataSet
        Return EjecutaConConexion(Function() _GetGetInfEmbarcacionesEnGuarderia(filtros))
    End Function

    ''' <summary>
    ''' Builds a DataSet of boats, motors and clients linked by IdEmbarcacion. Relations.Add also
    ''' creates constraints by default, so a duplicate IdEmbarcacion among the boats, or a motor or
    ''' client row whose boat is missing from the boats table, makes it throw.
    ''' </summary>
    Public Function _GetGetInfEmbarcacionesEnGuarderia(ByVal filtros As FiltroGetGetInfEmbarcacionesEnGuarderia) As DataSet
        Dim ds As New DataSet()
        Dim r As New SqlServer.Embarcaciones(da)
        ds.Tables.Add("Embarcaciones", r.GetGetInfEmbarcacionesEnGuarderia_Embarcaciones(filtros))
        ds.Tables.Add("Motores", r.GetInfEmbarcacionesEnGuarderia_Motores(filtros))
        ds.Tables.Add("Clientes", r.GetInfEmbarcacionesEnGuarderia_Clientes(filtros))
        ds.Relations.Add("Embarcaciones_Motores",
                         ds.Tables("Embarcaciones").Columns(Embarcacion.Columnas.IdEmbarcacion.ToString()),
                         ds.Tables("Motores").Columns(EmbarcacionMotor.Columnas.IdEmbarcacion.ToString()))
        ds.Relations.Add("Embarcaciones_Clientes",
                         ds.Tables("Embarcaciones").Columns(Embarcacion.Columnas.IdEmbarcacion.ToString()),
                         ds.Tables("Clientes").Columns(EmbarcacionCliente.Columnas.IdEmbarcacion.ToString()))
        Return ds
    End Function

#End Region

    ''' <summary>
    ''' Runs the query directly on the data-access object, without opening the connection here.
    ''' </summary>
    Public Function GetAllTiposCombustibles() As DataTable
        Return da.GetDataTable("SELECT * FROM TiposCombustibles")
    End Function

    ''' <summary>
    ''' NombreFantasia from Publicos is passed along with the ids.
    ''' </summary>
    Public Function GetEmbarcacionPrefectura(ByVal idCliente As Long, ByVal idEmbarcacion As Long) As DataTable
        Dim r As New SqlServer.Embarcaciones(da)
        Return r.GetEmbarcacionPrefectura(idCliente, idEmbarcacion, Publicos.NombreFantasia)
    End Function
#End Region

End Class
