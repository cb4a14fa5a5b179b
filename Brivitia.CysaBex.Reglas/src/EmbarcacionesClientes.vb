' Business rules for records that link an IdEmbarcacion to an IdCliente: they wrap the
' SqlServer.EmbarcacionesClientes data layer, write an audit entry for each insert, update and
' delete, and map result rows into EmbarcacionCliente entities. Every data-layer object is built
' on the shared da DataAccess, so all calls in one operation use the same access object. Most
' public readers run inside EjecutaConConexion and delegate to an underscore-prefixed variant that
' does the same work without that wrapper, so code already inside such a call can reuse it. Buscar
' and the GetAll overloads call the data layer directly.
Imports System.Data
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Entidades.EmbarcacionCliente
Imports Brivitia.Entidades

Public Class EmbarcacionesClientes
    Inherits Brivitia.Reglas.Base

#Region " Constructores "

    ''' <summary>
    ''' Builds its own DataAccess, so this instance does not share state with any other rule object.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    ''' <summary>
    ''' Takes a caller's DataAccess so this rule can work on the same access object as other rules;
    ''' NombreEntidad is set before da is assigned.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        Me.NombreEntidad = "EmbarcacionesClientes"
        da = accesoDatos
    End Sub

#End Region

#Region " Métodos Generador "

    ''' <summary>
    ''' EjecutaSP runs inside EjecutaConTransaccion, so the data change and its audit entry are
    ''' issued in the same transactional scope.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub()
                                  EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Insertar)
                              End Sub)
    End Sub

    ''' <summary>
    ''' Both arguments are declared as base entity types but EjecutaSP expects EmbarcacionCliente.
    ''' They are converted implicitly, so each must really be an EmbarcacionCliente or the call
    ''' fails at runtime. entidadU supplies the ids for the audit entry, and both are forwarded to
    ''' EmbarcacionesClientes_U.
    ''' </summary>
    Public Sub Actualizar(ByVal entidadU As Brivitia.Entidades.Entidad, entidadD As Brivitia.CysaBex.Entidades.Entidad)
        EjecutaConTransaccion(Sub()
                                  EjecutaSP(entidadU, Brivitia.Reglas.Base.TipoSP.Actualizar, entidadD)
                              End Sub)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub()
                                  EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Borrar)
                              End Sub)
    End Sub

    ''' <summary>
    ''' Valor is turned into text with ToString, so a null Valor throws before the search runs. This
    ''' reader is not wrapped in EjecutaConConexion.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As Data.DataTable
        Return New Brivitia.CysaBex.SqlServer.EmbarcacionesClientes(Me.da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' Delegates through the overload chain: GetAll(Nothing, Nothing) calls GetAll(Nothing,
    ''' Nothing, False), which reaches EmbarcacionesClientes_GA with no activos filter, no
    ''' camaCortesia filter, mostrarNombres False and situacion Nothing.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Return GetAll(Nothing, Nothing)
    End Function

    Public Function GetAuditoriaEmbarcacionesClientes(ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal idCliente As Long, ByVal idEmbarcacion As Long) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.EmbarcacionesClientes(Me.da).GetAuditoriaEmbarcacionesClientes(fechaDesde, fechaHasta, idCliente, idEmbarcacion))
    End Function

#End Region

#Region "Métodos Generador (otras versiones)"

    ''' <summary>
    ''' Fills in mostrarNombres as False and goes through the three-argument overload.
    ''' </summary>
    Public Overloads Function GetAll(ByVal activos As Boolean?, ByVal camaCortesia As Boolean?) As DataTable
        Return GetAll(activos, camaCortesia, False)
    End Function

    Public Overloads Function GetAll(mostrarNombres As Boolean) As DataTable
        Return New SqlServer.EmbarcacionesClientes(Me.da) _
         .EmbarcacionesClientes_GA(Nothing, Nothing,
                                   mostrarNombres, Nothing)
    End Function

    Public Overloads Function GetAll(ByVal activos As Boolean?, ByVal camaCortesia As Boolean?, mostrarNombres As Boolean) As DataTable
        Return New SqlServer.EmbarcacionesClientes(Me.da) _
            .EmbarcacionesClientes_GA(activos, camaCortesia,
                                      mostrarNombres, Nothing)
    End Function

    ''' <summary>
    ''' Only this overload passes a real situacion to EmbarcacionesClientes_GA; the others pass
    ''' Nothing in that position.
    ''' </summary>
    Public Overloads Function GetAll(ByVal activos As Boolean?, ByVal camaCortesia As Boolean?, mostrarNombres As Boolean, ByVal situacion As Embarcacion.Situaciones) As DataTable
        Return New SqlServer.EmbarcacionesClientes(Me.da) _
            .EmbarcacionesClientes_GA(activos, camaCortesia,
                                      mostrarNombres, situacion)
    End Function

    ''' <summary>
    ''' Converts the optional liquidation type into the code string the data layer expects, then
    ''' runs the period query for the given Tabla.
    ''' </summary>
    Public Function GetLiquidacionesEmbarcacionesClientes(ByVal Tabla As String, ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal tipo As Entidades.Liquidacion.TipoLiquidacion?) As DataTable
        Return EjecutaConConexion(Function()
                                      Dim sqlTablas As New SqlServer.LiquidacionesTablas(Me.da)
                                      Dim strTipoLiq As String = String.Empty

                                      ' Each code keeps its single quotes, so the result is a
                                      ' quoted literal. For example, Expensas becomes the
                                      ' three-character text 'E'. If tipo has no value, or holds
                                      ' any other member, strTipoLiq stays String.Empty.
                                      If tipo.HasValue Then
                                          If tipo.Value = Entidades.Liquidacion.TipoLiquidacion.Alquiler Then
                                              strTipoLiq = "'A'"
                                          ElseIf tipo.Value = Entidades.Liquidacion.TipoLiquidacion.Expensas Then
                                              strTipoLiq = "'E'"
                                          ElseIf tipo.Value = Entidades.Liquidacion.TipoLiquidacion.Unificada Then
                                              strTipoLiq = "'U'"
                                          End If
                                      End If

                                      Return sqlTablas.LiquidacionesTablas_GetxPeriodosEmbarcacionesClientes(Tabla, PeriodoDesde, PeriodoHasta, strTipoLiq)
                                  End Function)
    End Function

    ''' <summary>
    ''' Public entry point: it opens the connection wrapper and then builds the entity list from the
    ''' rows returned for the given idEmbarcacion.
    ''' </summary>
    Public Function GetTodosPorEmbarcacion(ByVal idEmbarcacion As Long) As List(Of Entidades.EmbarcacionCliente)
        Return EjecutaConConexion(Function() _GetTodosPorEmbarcacion(idEmbarcacion))
    End Function

    ''' <summary>
    ''' CargaLista receives the DataTable, a loader that fills each new object from its row through
    ''' CargarUno, and a factory that creates each empty entity.
    ''' </summary>
    Public Function _GetTodosPorEmbarcacion(ByVal idEmbarcacion As Long) As List(Of Entidades.EmbarcacionCliente)
        Return CargaLista(Of Entidades.EmbarcacionCliente)(_GetPorEmbarcacion(idEmbarcacion), _
                                                           Sub(o, dr)
                                                               CargarUno(o, dr)
                                                           End Sub, _
                                                           Function() New Entidades.EmbarcacionCliente())
    End Function

    ''' <summary>
    ''' Returns the raw rows for one IdEmbarcacion; _GetTodosPorEmbarcacion uses the same query to
    ''' build entities.
    ''' </summary>
    Public Function GetPorEmbarcacion(ByVal idEmbarcacion As Long) As DataTable
        Return EjecutaConConexion(Function() _GetPorEmbarcacion(idEmbarcacion))
    End Function

    Public Function _GetPorEmbarcacion(ByVal idEmbarcacion As Long) As DataTable
        Return New SqlServer.EmbarcacionesClientes(da).GetPorEmbarcacion(idEmbarcacion)
    End Function

    Public Function GetPorEmbarcacionClienteCombo(ByVal idEmbarcacion As Long) As DataTable
        Return EjecutaConConexion(Function() _
                                     New SqlServer.EmbarcacionesClientes(da) _
                                        .GetPorEmbarcacionClienteCombo(idEmbarcacion))
    End Function

    ''' <summary>
    ''' Raw rows for one IdCliente; _GetTodosPorCliente maps the same rows into entities.
    ''' </summary>
    Public Function GetPorCliente(ByVal idCliente As Long) As DataTable
        Return EjecutaConConexion(Function() _GetPorCliente(idCliente))
    End Function

    Public Function _GetPorCliente(ByVal idCliente As Long) As DataTable
        Return New SqlServer.EmbarcacionesClientes(da).GetPorCliente(idCliente)
    End Function

    ''' <summary>
    ''' Has no connection-wrapped public counterpart in this class, so callers must already be
    ''' inside EjecutaConConexion or an equivalent.
    ''' </summary>
    Public Function _GetTodosPorCliente(ByVal idCliente As Long) As List(Of Entidades.EmbarcacionCliente)
        Return CargaLista(Of Entidades.EmbarcacionCliente)(_GetPorCliente(idCliente), _
                                                           Sub(o, dr)
                                                               CargarUno(o, dr)
                                                           End Sub, _
                                                           Function() New Entidades.EmbarcacionCliente())
    End Function

    Public Function GetTitular(ByVal idEmbarcacion As Long, ByVal idCliente As Long) As DataTable
        Return EjecutaConConexion(Function() _
                                     New SqlServer.EmbarcacionesClientes(da) _
                                        .GetTitular(idEmbarcacion, idCliente))
    End Function

    Public Function GetResponsablesDeCargos(ByVal idEmbarcacion As Long) As DataTable
        Return EjecutaConConexion(Function() _
                     New SqlServer.EmbarcacionesClientes(da) _
                        .GetResponsablesDeCargos(idEmbarcacion))
    End Function

    ''' <summary>
    ''' Returns a single Long id, unlike GetResponsablesDeCargos on the previous method, which
    ''' returns a table.
    ''' </summary>
    Public Function GetResponsableDeCargos(ByVal idEmbarcacion As Long) As Long
        Return EjecutaConConexion(Function() _
                     New SqlServer.EmbarcacionesClientes(da) _
                        .GetResponsableDeCargos(idEmbarcacion))
    End Function

#End Region

#Region " EjecutaSP "

    ''' <summary>
    ''' Dispatches by tipo to the matching stored-procedure call and records an audit entry whose
    ''' key text has the form "IdCliente = 5 And IdEmbarcacion = 12" for IdCliente 5 and
    ''' IdEmbarcacion 12. An insert writes the data first and then the audit; an update or delete
    ''' writes the audit first.
    ''' </summary>
    Private Sub EjecutaSP(ByVal en As Entidades.EmbarcacionCliente, ByVal tipo As Brivitia.Reglas.Base.TipoSP,
                          Optional entD As Entidades.EmbarcacionCliente = Nothing)
        Dim strEmbarcacionesClientes As New SqlServer.EmbarcacionesClientes(Me.da)
        Dim reglaAuditorias As New Brivitia.Reglas.Auditorias(Me.da)

        Select Case tipo
            ' The insert sends the individual fields instead of the entity object; entD is ignored
            ' here.
            Case Brivitia.Reglas.Base.TipoSP.Insertar
                strEmbarcacionesClientes.
                    EmbarcacionesClientes_I(en.IdEmbarcacion, en.IdCliente,
                                            en.Tipo, en.ResponsableCargos,
                                            en.Activo, en.Observacion)

                reglaAuditorias.Insertar(
                    "EmbarcacionesClientes",
                    Brivitia.Entidades.OperacionesAuditorias.Alta,
                    Brivitia.Entidades.Usuario.Actual.Nombre,
                    "IdCliente = " & en.IdCliente.ToString & " And IdEmbarcacion = " & en.IdEmbarcacion.ToString, True)

            Case Brivitia.Reglas.Base.TipoSP.Actualizar
                reglaAuditorias.Insertar(
                    "EmbarcacionesClientes",
                    Brivitia.Entidades.OperacionesAuditorias.Modificacion,
                    Brivitia.Entidades.Usuario.Actual.Nombre,
                    "IdCliente = " & en.IdCliente.ToString & " And IdEmbarcacion = " & en.IdEmbarcacion.ToString, True)

                ' Only the update path uses entD; for the other operations it stays Nothing.
                strEmbarcacionesClientes.EmbarcacionesClientes_U(en, entD)

            Case Brivitia.Reglas.Base.TipoSP.Borrar
                reglaAuditorias.Insertar(
                    "EmbarcacionesClientes",
                    Brivitia.Entidades.OperacionesAuditorias.Eliminacion,
                    Brivitia.Entidades.Usuario.Actual.Nombre,
                    "IdCliente = " & en.IdCliente.ToString & " And IdEmbarcacion = " & en.IdEmbarcacion.ToString, True)

                ' The row to delete is identified only by the IdEmbarcacion and IdCliente pair.
                strEmbarcacionesClientes.EmbarcacionesClientes_D(en.IdEmbarcacion, en.IdCliente)
        End Select
    End Sub

#End Region

#Region "Métodos Custom"

    ''' <summary>
    ''' Looks up by IdCliente alone, through EmbarcacionesClientes_G1.
    ''' </summary>
    Public Function GetUno(ByVal idCliente As Long) As Entidades.EmbarcacionCliente
        Return EjecutaConConexion(Function() _GetUno(idCliente))
    End Function

    ''' <summary>
    ''' When no row is found, CargaEntidad applies the Informar action. The message is passed as a
    ''' function, so the text is only built if CargaEntidad calls it.
    ''' </summary>
    Public Function _GetUno(ByVal idCliente As Long) As Entidades.EmbarcacionCliente
        Return CargaEntidad(Of Entidades.EmbarcacionCliente)(
                                        New SqlServer.EmbarcacionesClientes(da) _
                                                        .EmbarcacionesClientes_G1(idCliente),
                                        Sub(o, dr)
                                            CargarUno(o, dr)
                                        End Sub,
                                        Function() New Entidades.EmbarcacionCliente(),
                                        Brivitia.Reglas.Base.AccionesSiNoExisteRegistro.Informar,
                                        Function() _
                                                String.Format(
                                                    "No se encontró Embarcación/Cliente " &
                                                    "con IdCliente: {0}", idCliente))
    End Function

#End Region


    ''' <summary>
    ''' Cargar desde dr hacia o
    ''' </summary>
    Private Sub CargarUno(o As Entidades.EmbarcacionCliente, dr As DataRow)
        ' Each column is read by the name of its Columnas enum member. Field(Of Long) and Field(Of
        ' Boolean) throw on a DBNull value, while Field(Of String) returns Nothing.
        With o
            o.IdCliente = dr.Field(Of Long)(Entidades.EmbarcacionCliente.Columnas.IdCliente.ToString)
            .IdEmbarcacion = dr.Field(Of Long)(Entidades.EmbarcacionCliente.Columnas.IdEmbarcacion.ToString)
            ' Loads the full client for every row through Clientes._GetUno on the same da. This
            ' adds one client query per row and runs inside the connection the caller already
            ' opened.
            .Cliente = New Clientes(da)._GetUno(dr.Field(Of Long)(Entidades.EmbarcacionCliente.Columnas.IdCliente.ToString))
            .Tipo = dr.Field(Of String)(Entidades.EmbarcacionCliente.Columnas.Tipo.ToString)
            .ResponsableCargos = dr.Field(Of Boolean)(Entidades.EmbarcacionCliente.Columnas.ResponsableCargos.ToString)
            .Activo = dr.Field(Of Boolean)(Entidades.EmbarcacionCliente.Columnas.Activo.ToString)
            .Observacion = dr.Field(Of String)(Entidades.EmbarcacionCliente.Columnas.Observacion.ToString)
        End With
    End Sub

End Class
