' Business rules for boat bookings: creating, changing, deleting and loading them, and recording
' launches (botado) and haul-outs (izado) that move both the booking and its boat through their
' states. Public methods open the shared DataAccess connection, usually begin a transaction, call
' the underscore or Friend helpers and the SqlServer data classes, then commit or roll back and
' close the connection in Finally. Underscore and Friend members do not open anything themselves,
' so they only work inside a caller that already holds the connection and transaction. Inserts,
' updates and deletes go through EjecutaSP, which on insert and update also appends a
' state-history row. The class also computes a debt traffic light for launches and links bookings
' to calendar turns through their unique turn id.
Imports System.Data.SqlClient
Imports System.Linq
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades


Public Class Reservas
	Inherits Brivitia.Reglas.Base

	''' <summary>
	''' Builds its own DataAccess, so this instance's work runs on a connection of its own.
	''' </summary>
	Public Sub New()
		MyClass.New(New DataAccess())
	End Sub

	''' <summary>
	''' Takes another rule's DataAccess, so calls made from that rule share its open connection and
	''' transaction.
	''' </summary>
	Friend Sub New(ByVal accesoDatos As DataAccess)
		MyBase.New()
		Me.NombreEntidad = "Reservas"
		da = accesoDatos
	End Sub

	''' <summary>
	''' Uses the nave already loaded on the boat's cama when it is there and not zero, and otherwise
	''' reloads the boat with Embarcaciones._GetUno on the same connection and reads its cama's
	''' nave.
	''' </summary>
	Private Function GetIdNaveEmbarcacion(entidad As Brivitia.Entidades.Entidad) As Integer
		If CType(entidad, Reserva).Embarcacion IsNot Nothing AndAlso CType(entidad, Reserva).Embarcacion.Cama IsNot Nothing AndAlso CType(entidad, Reserva).Embarcacion.Cama.IdNave <> 0 Then
			Return CType(entidad, Reserva).Embarcacion.Cama.IdNave
		Else
			Dim b As New Brivitia.CysaBex.Reglas.Embarcaciones(da)
			Dim e = b._GetUno(CType(entidad, Reserva).Embarcacion.IdEmbarcacion, False)
			Return e.Cama.IdNave
		End If
	End Function

	Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
		Try
			da.OpenConection()
			da.BeginTransaction()

			' Aqui comienza la parte personalizada.
			Dim ent As Reserva = CType(entidad, Reserva)
			' The nave is recomputed from the boat on every insert, so any IdNave the caller set
			' is overwritten.
			ent.IdNave = GetIdNaveEmbarcacion(entidad)
			EjecutaSP(ent, Brivitia.Reglas.Base.TipoSP.Insert)
			' Aqui termina la parte personalizada.

			da.CommitTransaction()
		Catch ex As Exception
			' Undoes the insert, the history row and any timonel update made by EjecutaSP before
			' the exception is thrown again.
			da.RollbakTransaction()
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Sub

	Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
		Try
			da.OpenConection()
			da.BeginTransaction()

			' Aqui comienza la parte personalizada.
			EjecutaSP(CType(entidad, Reserva), Brivitia.Reglas.Base.TipoSP.Delete)
			' Aqui termina la parte personalizada.

			da.CommitTransaction()
		Catch ex As Exception
			da.RollbakTransaction()
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Sub

	Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
		Try
			da.OpenConection()
			da.BeginTransaction()

			' Aqui comienza la parte personalizada.
			Dim ent As Reserva = CType(entidad, Reserva)
			' As in Insertar, IdNave follows the boat's current cama rather than the value the
			' entity arrived with.
			ent.IdNave = GetIdNaveEmbarcacion(entidad)
			EjecutaSP(ent, Brivitia.Reglas.Base.TipoSP.Update)
			' Aqui termina la parte personalizada.

			da.CommitTransaction()
		Catch ex As Exception
			da.RollbakTransaction()
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Sub

	''' <summary>
	''' Transaction wrapper around _ActualizarEstado, so the booking and boat state changes commit
	''' or roll back together.
	''' </summary>
	Public Sub ActualizarEstado(ByVal reserva As Reserva)
		Try
			da.OpenConection()
			da.BeginTransaction()

			_ActualizarEstado(reserva)

			da.CommitTransaction()
		Catch
			da.RollbakTransaction()
			Throw
		Finally
			da.CloseConection()
		End Try
	End Sub
	''' <summary>
	''' Needs an open connection and transaction from the caller. A FINALIZADA booking keeps its
	''' IdNave, and every other state takes the nave of the boat's current cama. The boat's state
	''' then follows the booking: ACTIVA sets it to BOTADO, while CANCELADA and INACTIVA set it to
	''' APTO. Any other booking state leaves the boat unchanged.
	''' </summary>
	Public Sub _ActualizarEstado(reserva As Reserva)
		If reserva.Estado <> Reserva.Estados.FINALIZADA.ToString Then
			reserva.IdNave = GetIdNaveEmbarcacion(reserva)
		End If
		Dim srvR As New CysaBex.SqlServer.Reservas(da)
		srvR.ActualizarEstado(reserva)

		Dim srvE As New CysaBex.SqlServer.Embarcaciones(da)
		Select Case reserva.Estado
			Case Reserva.Estados.ACTIVA.ToString
				srvE.ActualizarEstado(reserva.Embarcacion.IdEmbarcacion, Embarcacion.Estados.BOTADO.ToString)
			Case Reserva.Estados.CANCELADA.ToString
				srvE.ActualizarEstado(reserva.Embarcacion.IdEmbarcacion, Embarcacion.Estados.APTO.ToString)
			Case Reserva.Estados.INACTIVA.ToString
				srvE.ActualizarEstado(reserva.Embarcacion.IdEmbarcacion, Embarcacion.Estados.APTO.ToString)
		End Select
	End Sub

	''' <summary>
	''' Same steps as _ActualizarEstado in its own transaction, but it also passes the given
	''' ReservaEstado to the data layer.
	''' </summary>
	Public Sub ActualizarEstado2(ByVal reserva As Reserva, ByVal reservaEstado As ReservaEstado)
		Try
			da.OpenConection()
			da.BeginTransaction()

			If reserva.Estado <> Reserva.Estados.FINALIZADA.ToString Then
				reserva.IdNave = GetIdNaveEmbarcacion(reserva)
			End If
			Dim srvR As New CysaBex.SqlServer.Reservas(da)
			srvR.ActualizarEstado(reserva, reservaEstado)

			Dim srvE As New CysaBex.SqlServer.Embarcaciones(da)
			Select Case reserva.Estado
				Case Reserva.Estados.ACTIVA.ToString
					srvE.ActualizarEstado(reserva.Embarcacion.IdEmbarcacion, Embarcacion.Estados.BOTADO.ToString)
				Case Reserva.Estados.CANCELADA.ToString
					srvE.ActualizarEstado(reserva.Embarcacion.IdEmbarcacion, Embarcacion.Estados.APTO.ToString)
				Case Reserva.Estados.INACTIVA.ToString
					srvE.ActualizarEstado(reserva.Embarcacion.IdEmbarcacion, Embarcacion.Estados.APTO.ToString)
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
	''' Opens no connection itself, so the caller must provide one. The search value is passed as
	''' text whatever its type.
	''' </summary>
	Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
		Dim srv As New CysaBex.SqlServer.Reservas(da)

		Return srv.Buscar(entidad.Columna, entidad.Valor.ToString)

	End Function

	''' <summary>
	''' Opens no connection itself. GetTodos opens one before calling this.
	''' </summary>
	Public Overrides Function GetAll() As DataTable
		Dim srv As New CysaBex.SqlServer.Reservas(da)
		Return srv.Reservas_GA()
	End Function

	''' <summary>
	''' Must run on an open transaction. On insert the id is taken from GetProximoId before the row
	''' is written and is stored back on the entity, which is how GrabarBajadaPorMantenimiento and
	''' _ActualizaDesdeTurno learn the new IdReserva. Insert and update each append a ReservaEstado
	''' row with the current Estado, the booking's client and its user. Delete writes no history
	''' row.
	''' </summary>
	Friend Sub EjecutaSP(ByVal en As Reserva, ByVal tipo As Brivitia.Reglas.Base.TipoSP)
		Dim srv As New Brivitia.CysaBex.SqlServer.Reservas(da)

		Select Case tipo
			Case Brivitia.Reglas.Base.TipoSP.Insert
				en.IdReserva = srv.GetProximoId()

				srv.Reservas_I(en)

				Dim re As New ReservaEstado()
				re.IdReserva = en.IdReserva
				re.Estado = en.Estado
				re.IdClienteOperacion = en.Cliente.IdCliente
				re.Usuario = en.Usuario
				srv.InsertarReservasEstados(re)

				' When the flag is set, loads the timonel's full client record, copies the carnet
				' expiry date from the booking's timonel and saves it through Clientes on this
				' same DataAccess.
				If en.ActualizaVtoTimonel Then
					Dim clientesRglS As New Reglas.Clientes(da)

					Dim clienteParaActualizar As Cliente = clientesRglS._GetUnoCompleto(en.Timonel.IdCliente)
					clienteParaActualizar.FechaVtoCarnet = en.Timonel.FechaVtoCarnet
					clientesRglS.Actualizar(clienteParaActualizar)
				End If
			Case Brivitia.Reglas.Base.TipoSP.Update
				srv.Reservas_U(en)

				Dim re As New ReservaEstado()
				re.IdReserva = en.IdReserva
				re.Estado = en.Estado
				re.IdClienteOperacion = en.Cliente.IdCliente
				re.Usuario = en.Usuario
				srv.InsertarReservasEstados(re)

				If en.ActualizaVtoTimonel Then
					Dim clientesRglS As New Reglas.Clientes(da)

					Dim clienteParaActualizar As Cliente = clientesRglS._GetUnoCompleto(en.Timonel.IdCliente)
					clienteParaActualizar.FechaVtoCarnet = en.Timonel.FechaVtoCarnet
					clientesRglS.Actualizar(clienteParaActualizar)
				End If
			Case Brivitia.Reglas.Base.TipoSP.Delete
				srv.Reservas_D(en.IdReserva)
		End Select

	End Sub

	''' <summary>
	''' Fills a Reserva from one row. Boat, client, timonel and destination are each loaded with
	''' further queries on the open connection. For nullable text and number columns, DBNull turns
	''' into an empty string through ToString, so those properties keep their defaults. Other
	''' columns are parsed directly and throw if the value is missing.
	''' </summary>
	Private Sub CargarUno(ByVal o As Reserva, ByVal dr As DataRow)
		With o
			.IdReserva = Int64.Parse(dr(Reserva.Columnas.IdReserva.ToString()).ToString())
			Dim rglS As New Reglas.Embarcaciones(da)

			.Embarcacion = rglS._GetUno(Int64.Parse(dr(Reserva.Columnas.IdEmbarcacion.ToString()).ToString()), False)

			Dim rglC As New Reglas.Clientes(da)

			.Cliente = rglC._GetUno(Int64.Parse(dr(Reserva.Columnas.IdCliente.ToString()).ToString()))

			.CantidadPasajeros = Integer.Parse(dr(Reserva.Columnas.CantidadPasajeros.ToString()).ToString())
			.FechaHoraSalida = DateTime.Parse(dr(Reserva.Columnas.FechaHoraSalida.ToString()).ToString())
			.FechaHoraLlegada = DateTime.Parse(dr(Reserva.Columnas.FechaHoraLlegada.ToString()).ToString())

			Dim rglDest As New Reglas.Destinos(da)
			.DestinoENT = rglDest.GetUno(Int32.Parse(dr(Reserva.Columnas.IdDestino.ToString()).ToString()))

			If Not String.IsNullOrEmpty(dr(Reserva.Columnas.DestinoLibre.ToString()).ToString()) Then
				.DestinoLibre = CType(dr(Reserva.Columnas.DestinoLibre.ToString()).ToString(), String)
			End If
			.EsEfectiva = Boolean.Parse(dr(Reserva.Columnas.EsEfectiva.ToString()).ToString())
			.Estado = dr(Reserva.Columnas.Estado.ToString()).ToString()
			.Activo = Boolean.Parse(dr(Reserva.Columnas.Activo.ToString()).ToString())
			.Timonel = rglC._GetUno(Int64.Parse(dr(Reserva.Columnas.IdTimonel.ToString()).ToString()))
			If Not String.IsNullOrEmpty(dr(Reserva.Columnas.SaldoCtaCte.ToString()).ToString()) Then
				.SaldoCtaCte = Decimal.Parse(dr(Reserva.Columnas.SaldoCtaCte.ToString()).ToString())
			End If
			If Not String.IsNullOrEmpty(dr(Reserva.Columnas.CantidadFactPendientes.ToString()).ToString()) Then
				.CantidadFactPendientes = Integer.Parse(dr(Reserva.Columnas.CantidadFactPendientes.ToString()).ToString())
			End If
			If Not String.IsNullOrEmpty(dr(Reserva.Columnas.Semaforo.ToString()).ToString()) Then
				.Semaforo = Integer.Parse(dr(Reserva.Columnas.Semaforo.ToString()).ToString())
			End If

		End With
	End Sub

	''' <summary>
	''' Opens the connection once for the whole list, so each CargarUno lookup reuses it. Each row
	''' costs several extra queries.
	''' </summary>
	Public Function GetTodos() As List(Of Reserva)
		Try

			da.OpenConection()

			Dim dt As DataTable = GetAll()

			Dim lista As List(Of Reserva) = New List(Of Reserva)
			Dim o As Reserva

			For Each dr As DataRow In dt.Rows
				o = New Reserva
				CargarUno(o, dr)
				lista.Add(o)
			Next

			Return lista

		Catch ex As Exception
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Function

	Public Function GetUno(ByVal idReserva As Long) As Reserva
		Try

			da.OpenConection()
			Return _GetUno(idReserva)

		Catch ex As Exception
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Function
	''' <summary>
	''' Throws "No existe la Reserva." when the id returns no row, so callers never get an empty
	''' Reserva.
	''' </summary>
	Friend Function _GetUno(ByVal idReserva As Long) As Reserva
		Dim srv As New CysaBex.SqlServer.Reservas(da)
		Dim dt As DataTable = srv.Reservas_G1(idReserva)
		Dim carg As New Reserva

		If dt.Rows.Count > 0 Then
			CargarUno(carg, dt.Rows(0))
		Else
			Throw New Exception("No existe la Reserva.")
		End If

		Return carg
	End Function

	Public Function GetPorEmbarcacion(ByVal idEmbarcacion As Long) As DataTable
		Try
			da.OpenConection()
			Dim srv As New CysaBex.SqlServer.Reservas(da)
			Return srv.GetPorEmbarcacion(idEmbarcacion)
		Catch ex As Exception
			Throw
		Finally
			da.CloseConection()
		End Try

	End Function

	Public Function GetPorCliente(ByVal idCliente As Long) As DataTable
		' Passes no date bounds, leaving the filtering to the data layer.
		Return GetPorCliente(idCliente, Nothing, Nothing)
	End Function

	Public Function GetPorCliente(ByVal idCliente As Long, ByVal fechaDesde As Nullable(Of DateTime), ByVal fechaHasta As Nullable(Of DateTime)) As DataTable
		Try
			da.OpenConection()
			Dim srv As New CysaBex.SqlServer.Reservas(da)
			Return srv.GetPorCliente(idCliente, fechaDesde, fechaHasta)
		Finally
			da.CloseConection()
		End Try

	End Function

	Public Function GetReservasParaMovil(ByVal idNave As Short, ByVal fecha As DateTime) As DataTable
		Try
			da.OpenConection()

			Dim srv As New CysaBex.SqlServer.Reservas(da)
			Return srv.GetReservasParaMovil(idNave, fecha)

		Finally
			da.CloseConection()
		End Try
	End Function

	Public Function GetParaBotar(ByVal idNave As Short, ByVal fechaHoraSalida As DateTime) As DataTable
		Try
			da.OpenConection()

			Dim srv As New CysaBex.SqlServer.Reservas(da)
			Return srv.GetParaBotar(idNave, fechaHoraSalida)

		Finally
			da.CloseConection()
		End Try
	End Function

	Public Function GetParaIzar(ByVal idNave As Short, ByVal fechaHoraLlegada As DateTime) As DataTable
		Try
			da.OpenConection()

			Dim srv As New CysaBex.SqlServer.Reservas(da)
			Return srv.GetParaIzar(idNave, fechaHoraLlegada)

		Finally
			da.CloseConection()
		End Try
	End Function

	''' <summary>
	''' Default device id is the machine name, and both version fields take the application version.
	''' </summary>
	Public Sub GrabarBotado(ByVal IdReserva As Long)
		GrabarBotado(IdReserva, Nothing, My.Computer.Name, My.Application.Info.Version.ToString(), My.Application.Info.Version.ToString())
	End Sub

	Public Sub GrabarBotado(ByVal idReserva As Long, ByVal idNave As Nullable(Of Integer), ByVal deviceId As String, ByVal versionCode As String, ByVal versionName As String)
		Try
			da.OpenConection()
			da.BeginTransaction()

			_GrabarBotado(idReserva, idNave, deviceId, versionCode, versionName)

			da.CommitTransaction()
		Catch
			da.RollbakTransaction()
			Throw
		Finally
			da.CloseConection()
		End Try
	End Sub
	''' <summary>
	''' Needs an open transaction. If the booking does not exist, Rows(0) throws and the caller
	''' rolls back. When a nave is given and the boat has a cama, the cama is moved to that nave
	''' first. Then the booking is marked BOTADO with that nave, and the boat is marked BOTADO too.
	''' </summary>
	Public Sub _GrabarBotado(ByVal idReserva As Long, ByVal idNave As Nullable(Of Integer), ByVal deviceId As String, ByVal versionCode As String, ByVal versionName As String)
		Dim srvE As New CysaBex.SqlServer.Embarcaciones(da)
		Dim srvC As New CysaBex.SqlServer.Camas(da)
		Dim idEmbarcacion = Long.Parse(New CysaBex.SqlServer.Reservas(da).Reservas_G1(idReserva).Rows(0)("IdEmbarcacion").ToString)
		If idNave.HasValue Then
			Dim e = srvE.Embarcaciones_G1(idEmbarcacion).Rows(0)
			If Not IsDBNull(e("IdCama")) Then
				Dim idCama = Integer.Parse(e("IdCama").ToString)
				srvC.ActualizarNave(idCama, idNave.Value)
			End If
		End If
		ActualizarEstado(idReserva, Reserva.Estados.BOTADO.ToString, idNave, deviceId, versionCode, versionName)
		srvE.ActualizarEstado(idEmbarcacion, Embarcacion.Estados.BOTADO.ToString)
	End Sub

	''' <summary>
	''' Writes the new state together with the nave and device data. For BOTADO only, it reads the
	''' booking's IdTurnoUnico and, when that is not blank, sets the linked calendar turn to the
	''' first cached turn state flagged Finalizado.
	''' </summary>
	Private Sub ActualizarEstado(ByVal idReserva As Long, ByVal idEstado As String, ByVal idNave As Nullable(Of Integer), ByVal deviceId As String, ByVal versionCode As String, ByVal versionName As String)
		Dim srvR As New CysaBex.SqlServer.Reservas(da)
		srvR.ActualizarEstado(idReserva, idEstado, idNave, deviceId, versionCode, versionName)
		If idEstado = Reserva.Estados.BOTADO.ToString Then
			' Field(Of String) returns Nothing for a NULL IdTurnoUnico, and the IsNullOrWhiteSpace
			' test below covers that case.
			Dim idUnicoTurno As String = Brivitia.SqlServer.ConsultarConParametros(da, "SELECT IdTurnoUnico FROM Reservas WHERE IdReserva = @id", "@id", idReserva).Rows(0).Field(Of String)("IdTurnoUnico")
			If Not String.IsNullOrWhiteSpace(idUnicoTurno) Then
				Dim turnosR As New Brivitia.Reglas.TurnosCalendarios(da)
				Dim listaEst As List(Of Brivitia.Entidades.EstadoTurno) = CType(Brivitia.Reglas.Cache.TurnosCacheHandler.Instancia.EstadosTurnos, Brivitia.Reglas.Ayudante.BusquedaCacheadaCommon(Of Brivitia.Entidades.EstadoTurno)).GetTodos()
				Dim estadoFinalizado As Brivitia.Entidades.EstadoTurno = listaEst.FirstOrDefault(Function(t) t.Finalizado)
				turnosR.ActualizaEstadoPorIdUnico(idUnicoTurno, estadoFinalizado)
			End If
		End If
	End Sub

	Public Sub GrabarIzado(ByVal idReserva As Long)
		GrabarIzado(idReserva, Nothing, My.Computer.Name, My.Application.Info.Version.ToString(), My.Application.Info.Version.ToString())
	End Sub

	''' <summary>
	''' Mirror of _GrabarBotado inside its own transaction. The cama can still be moved to idNave,
	''' but the booking is set to FINALIZADA with no nave and the boat goes back to APTO.
	''' </summary>
	Public Sub GrabarIzado(ByVal idReserva As Long, ByVal idNave As Nullable(Of Integer), ByVal deviceId As String, ByVal versionCode As String, ByVal versionName As String)

		Try
			da.OpenConection()
			da.BeginTransaction()

			Dim srvR As New CysaBex.SqlServer.Reservas(da)
			Dim srvE As New CysaBex.SqlServer.Embarcaciones(da)
			Dim srvC As New CysaBex.SqlServer.Camas(da)
			Dim idEmbarcacion = Long.Parse(srvR.Reservas_G1(idReserva).Rows(0)("IdEmbarcacion").ToString)
			If idNave.HasValue Then
				Dim e = srvE.Embarcaciones_G1(idEmbarcacion).Rows(0)
				If Not IsDBNull(e("IdCama")) Then
					Dim idCama = Integer.Parse(e("IdCama").ToString)
					srvC.ActualizarNave(idCama, idNave.Value)
				End If
			End If

			ActualizarEstado(idReserva, Reserva.Estados.FINALIZADA.ToString, Nothing, deviceId, versionCode, versionName)
			srvE.ActualizarEstado(idEmbarcacion, Embarcacion.Estados.APTO.ToString)

			da.CommitTransaction()
		Catch ex As Exception
			da.RollbakTransaction()
			Throw ex
		Finally
			da.CloseConection()
		End Try

	End Sub

	''' <summary>
	''' Creates and launches, in one transaction, a one-passenger booking for a boat found by its
	''' code. The responsible client is the first associated client marked ResponsableCargos, or
	''' else the first associated client, and that client is also the timonel. Departure, arrival,
	''' request and launch times are all now, and the destination is the first one flagged EsLibre.
	''' </summary>
	Public Sub GrabarBajadaPorMantenimiento(ByVal codigoEmbarcacion As Long, ByVal deviceId As String, ByVal versionCode As String, ByVal versionName As String)
		Dim nuevaReserva As New Reserva()
		Try
			da.OpenConection()
			da.BeginTransaction()

			Dim emR As New Embarcaciones(da)
			Dim listaEmbarcaciones = emR.GetTodosPorCodigo(codigoEmbarcacion)
			' When more than one boat has the code, only the first one in the list is used.
			If listaEmbarcaciones.Count = 0 Then
				Throw New Exception($"No existe una embarcación con Código {codigoEmbarcacion}")
			End If
			Dim embarcacionEncontrada = listaEmbarcaciones(0)

			Dim ecR As New EmbarcacionesClientes(da)
			Dim clientesAsociados = ecR._GetTodosPorEmbarcacion(embarcacionEncontrada.IdEmbarcacion)
			Dim embarcacionCliente = clientesAsociados.FirstOrDefault(Function(x) x.ResponsableCargos)
			If embarcacionCliente Is Nothing Then
				embarcacionCliente = clientesAsociados.FirstOrDefault()
			End If
			If embarcacionCliente Is Nothing Then
				Throw New Exception($"La embarcación {embarcacionEncontrada.NombreEmbarcacion} ({embarcacionEncontrada.CodigoEmbarcacion}) no tiene clientes asociados.")
			End If

			Dim destR As New Destinos(da)
			Dim listaDestinos = destR.GetTodas()
			Dim destinoLibre = listaDestinos.FirstOrDefault(Function(x) x.EsLibre)
			Dim clienteResponsable = embarcacionCliente.Cliente


			' The zero is replaced by the id EjecutaSP takes from GetProximoId.
			nuevaReserva.IdReserva = 0
			nuevaReserva.Embarcacion = embarcacionEncontrada
			nuevaReserva.Cliente = clienteResponsable
			nuevaReserva.CantidadPasajeros = 1
			nuevaReserva.FechaHoraSalida = DateAndTime.Now
			nuevaReserva.FechaHoraLlegada = DateAndTime.Now
			nuevaReserva.DestinoENT = destinoLibre
			nuevaReserva.DestinoLibre = "Bajada por Mantenimiento"
			nuevaReserva.EsEfectiva = True
			nuevaReserva.Estado = Reserva.Estados.ACTIVA.ToString()
			nuevaReserva.Activo = True
			nuevaReserva.Timonel = clienteResponsable

			nuevaReserva.FechaSolicitud = DateAndTime.Now
			nuevaReserva.FechaBotado = DateAndTime.Now
			' Reads Cama.IdNave directly, so a boat without a cama throws here and the transaction
			' is rolled back.
			nuevaReserva.IdNave = CInt(embarcacionEncontrada.Cama.IdNave)
			nuevaReserva.UsuarioSolicitud = Brivitia.Entidades.Usuario.Actual.Nombre
			nuevaReserva.UsuarioBotado = Brivitia.Entidades.Usuario.Actual.Nombre
			nuevaReserva.DeviceIdBotado = deviceId
			nuevaReserva.AppVersionCodeBotado = versionCode
			nuevaReserva.AppVersionNameBotado = versionName

			nuevaReserva.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
			EjecutaSP(nuevaReserva, Brivitia.Reglas.Base.TipoSP.Insert)

			' Pauses for one second between the insert and the launch, while the transaction and
			' connection stay held.
			System.Threading.Thread.Sleep(1000)

			' Runs on this method's transaction, so a failure in the launch also removes the
			' inserted booking.
			_GrabarBotado(nuevaReserva.IdReserva, CInt(nuevaReserva.IdNave), deviceId, versionCode, versionName)

			da.CommitTransaction()
		Catch
			da.RollbakTransaction()
			Throw
		Finally
			da.CloseConection()
		End Try
	End Sub

	''' <summary>
	''' Wraps the single state in a one-element list, so the list always has exactly one entry, even
	''' when Estado is left at its default.
	''' </summary>
	Public Function GetPorRangoFechas(ByVal Desde As Date, Hasta As Date, TipoFecha As String, IdNave As Integer, Optional codigoCliente As Long = 0, Optional codigoEmbarcacion As Long = 0, Optional IdDestino As Short = 0, Optional Estado As String = "") As DataTable
		Dim estados As New List(Of String)
		estados.Add(Estado)
		Return GetPorRangoFechas(Desde, Hasta, TipoFecha, IdNave, codigoCliente, codigoEmbarcacion, IdDestino, estados)
	End Function

	Public Function GetPorRangoFechas(ByVal Desde As Date, Hasta As Date, TipoFecha As String, IdNave As Integer, codigoCliente As Long, codigoEmbarcacion As Long, IdDestino As Short, Estado As List(Of String)) As DataTable
		Try
			da.OpenConection()
			Dim srv As New CysaBex.SqlServer.Reservas(da)
			Return srv.GetPorRangoFechas(Desde, Hasta, TipoFecha, IdNave, codigoCliente, codigoEmbarcacion, IdDestino, Estado)
		Catch ex As Exception
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Function

	''' <summary>
	''' Opens no connection itself, so it relies on the caller's connection.
	''' </summary>
	Public Function GetCantidadBotadosRangoFechaNombreDia(ByVal desde As Date, ByVal hasta As Date, ByVal tipoFecha As String, ByVal idNave As Integer, ByVal idCliente As Long, ByVal idEmbarcacion As Long, ByVal idDestino As Short, ByVal sinBotados As Boolean) As DataTable
		Dim srv As New CysaBex.SqlServer.Reservas(da)
		Return srv.GetCantidadBotadosRangoFechaNombreDia(desde, hasta, tipoFecha, idNave, idCliente, idEmbarcacion, idDestino, sinBotados)
	End Function

	Public Function GetInfReservasEstados(ByVal Desde As Date, ByVal Hasta As Date, ByVal TipoFecha As String, ByVal IdCliente As Long, ByVal IdEmbarcacion As Long, ByVal IdDestino As Short, ByVal IdReserva As Long, ByVal IdEstado As String) As DataTable
		Try
			da.OpenConection()
			Dim srv As New CysaBex.SqlServer.Reservas(da)

			Return srv.GetInfReservasEstados(Desde, Hasta, TipoFecha, IdCliente, IdEmbarcacion, IdDestino, IdReserva, IdEstado)

		Catch ex As Exception
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Function

	''' <summary>
	''' Every booking the data layer reports as overdue, given the configured hours before expiry,
	''' is set to VENCIDA in one transaction with no nave and empty device data. One failure rolls
	''' back all of them. Boat states are not touched.
	''' </summary>
	Public Sub VencerReservas()
		Try
			da.OpenConection()
			da.BeginTransaction()

			Dim srv As New CysaBex.SqlServer.Reservas(da)
			Dim srvP As New Brivitia.SqlServer.Parametros(da)

			Dim cantHorasAntesVenceReserva = Publicos.ReservaTiempoAntesDeVencer

			Dim dt As DataTable = srv.GetReservasVencidas(cantHorasAntesVenceReserva)

			For Each dr As DataRow In dt.Rows
				ActualizarEstado(Int64.Parse(dr(Reserva.Columnas.IdReserva.ToString()).ToString()),
										 Brivitia.CysaBex.Entidades.Reserva.Estados.VENCIDA.ToString(),
										 Nothing,
										 String.Empty, String.Empty, String.Empty)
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
	''' The default month limit from Publicos is replaced by the client category's
	''' LimiteMesesDeudaBotado when that is set. For example, with a limit of 3: 2 months of debt
	''' gives green, 3 gives yellow, and 4 gives red. On red, a summary line and one line per
	''' pending debt are also written to the log (Bitacora) with the same timestamp.
	''' </summary>
	Public Function GetSemaforoPorDeuda(idSucursal As Integer, idCliente As Long) As String
		Dim cc As New Reglas.CuentasCorrientes()
		Dim mesesDeudaCliente As Long = cc.GetMesesDeudaCliente(idSucursal, idCliente)

		Dim srvCrg As New Brivitia.CysaBex.Reglas.Clientes(da)
		Dim datosCliente As Cliente = srvCrg._GetUno(idCliente)
		Dim limiteMesesDeuda As Integer = Publicos.ReservaSemaforoAmarillo
		' CInt on a non-empty value, so a fractional limit is rounded to the nearest integer.
		If datosCliente.Categoria.LimiteMesesDeudaBotado IsNot Nothing Then
			limiteMesesDeuda = CInt(datosCliente.Categoria.LimiteMesesDeudaBotado)
		End If

		If mesesDeudaCliente < limiteMesesDeuda Then
			Return "RESERVASEMAFOROVERDE"
		ElseIf mesesDeudaCliente > limiteMesesDeuda Then
			' Si el semáforo pasa a rojo, me fijo cual es la primer deuda que lo provoca.
			' Y lo grabo en Bitacora con la fecha de hoy.
			Dim fechaHoy As DateTime = Now
			' The oldest debt date can be missing, in which case the log shows "(nulo)".
			Dim loMasVIejo As Nullable(Of DateTime) = cc.GetLoMasViejoFecha(idSucursal, idCliente)
			Dim loMasViejoTexto As String = "(nulo)"
			If loMasVIejo IsNot Nothing Then
				Dim fechaLoMasViejo As DateTime = CType(loMasVIejo, DateTime)
				loMasViejoTexto = fechaLoMasViejo.ToString("dd/MM/yyyy HH:mm:ss")
			End If
			Dim b As New Brivitia.Reglas.Bitacora(da)
			Dim texto As String = String.Format("Semaforo ROJO: {1} ({0}) - Categoria: {4} - MesesAdeudados: {2}, LimiteMesesDeudaBotado: {3} - Lo Mas Viejo: {5}", datosCliente.CodigoCliente, datosCliente.NombreCliente, mesesDeudaCliente, limiteMesesDeuda, datosCliente.Categoria.NombreCategoria, loMasViejoTexto)
			b.Insertar(Brivitia.Entidades.Bitacora.TipoBitacora.Mensaje, "ReservasDeBotadoTactil", texto, fechaHoy)
			' Agrego datos en bitacora de las deudas.
			Dim dt As DataTable = cc.GetDeudaClienteParaBotado(idSucursal, idCliente)
			For Each dr As DataRow In dt.Rows
				Dim textoDeuda As String = $"Deuda pendiente: {dr("IdTipoComprobante")} {dr("Letra")} {dr("CentroEmisor"):0000}-{dr("NumeroComprobante"):00000000} Fecha: {dr("Fecha"):dd/MM/yyyy HH:mm:ss} - Saldo: {dr("Saldo")}"
				b.Insertar(Brivitia.Entidades.Bitacora.TipoBitacora.Mensaje, "ReservasDeBotadoTactil", textoDeuda, fechaHoy)
			Next
			Return "RESERVASEMAFOROAROJO"
		End If

		Return "RESERVASEMAFOROAMARILLO"
	End Function

	''' <summary>
	''' Same rule as GetSemaforoPorDeuda, but it uses the boat's debt and always uses the Publicos
	''' limit, because boats have no category override. The loaded boat only supplies its code and
	''' name for the log text.
	''' </summary>
	Public Function GetSemaforoPorDeudaEmbarcacion(idSucursal As Integer, idEmbarcacion As Long) As String
		Dim cc As New Reglas.CuentasCorrientes()
		Dim mesesDeudaCliente As Long = cc.GetMesesDeudaEmbarcacion(idSucursal, idEmbarcacion)

		Dim srvCrg As New Brivitia.CysaBex.Reglas.Embarcaciones(da)
		Dim datosEmbarcacion As Embarcacion = srvCrg._GetUno(idEmbarcacion, False)
		Dim limiteMesesDeuda As Integer = Publicos.ReservaSemaforoAmarillo

		If mesesDeudaCliente < limiteMesesDeuda Then
			Return "RESERVASEMAFOROVERDE"
		ElseIf mesesDeudaCliente > limiteMesesDeuda Then
			' Si el semáforo pasa a rojo, me fijo cual es la primer deuda que lo provoca.
			' Y lo grabo en Bitacora con la fecha de hoy.
			Dim fechaHoy As DateTime = Now
			Dim loMasVIejo As Nullable(Of DateTime) = cc.GetLoMasViejoFechaembarcacion(idSucursal, idEmbarcacion)
			Dim loMasViejoTexto As String = "(nulo)"
			If loMasVIejo IsNot Nothing Then
				Dim fechaLoMasViejo As DateTime = CType(loMasVIejo, DateTime)
				loMasViejoTexto = fechaLoMasViejo.ToString("dd/MM/yyyy HH:mm:ss")
			End If
			Dim b As New Brivitia.Reglas.Bitacora(da)
			Dim texto As String = String.Format("Semaforo ROJO: {1} ({0}) - MesesAdeudados: {2}, LimiteMesesDeudaBotado: {3} - Lo Mas Viejo: {4}", datosEmbarcacion.CodigoEmbarcacion, datosEmbarcacion.NombreEmbarcacion, mesesDeudaCliente, limiteMesesDeuda, loMasViejoTexto)
			b.Insertar(Brivitia.Entidades.Bitacora.TipoBitacora.Mensaje, "ReservasDeBotadoTactil", texto, fechaHoy)
			' Agrego datos en bitacora de las deudas.
			Dim dt As DataTable = cc.GetDeudaClienteParaBotadoEmbarcacion(idSucursal, idEmbarcacion)
			For Each dr As DataRow In dt.Rows
				Dim textoDeuda As String = $"Deuda pendiente: {dr("IdTipoComprobante")} {dr("Letra")} {dr("CentroEmisor"):0000}-{dr("NumeroComprobante"):00000000} Fecha: {dr("Fecha"):dd/MM/yyyy HH:mm:ss} - Saldo: {dr("Saldo")}"
				b.Insertar(Brivitia.Entidades.Bitacora.TipoBitacora.Mensaje, "ReservasDeBotadoTactil", textoDeuda, fechaHoy)
			Next
			Return "RESERVASEMAFOROAROJO"
		End If

		Return "RESERVASEMAFOROAMARILLO"
	End Function

	Public Function GetParaTableroPartidas(fecha As Date, idNave As Integer) As DataTable
		Try
			da.OpenConection()
			Dim srv As New CysaBex.SqlServer.Reservas(da)

			' The number of launched boats shown on the board comes from configuration.
			Dim cantidadBotados = Publicos.TableroDePartidasCantidadBotados
			Return srv.GetParaTableroPartidas(fecha, idNave, cantidadBotados)

		Catch ex As Exception
			Throw ex
		Finally
			da.CloseConection()
		End Try
	End Function


	''' <summary>
	''' The light of a launch: red when the client or the boat owes more months than allowed, yellow
	''' when either is at the limit, green otherwise. Runs on the caller's connection.
	''' </summary>
	Public Function _GetSemaforoBotado(idSucursal As Integer, idCliente As Long, idEmbarcacion As Long) As Brivitia.Entidades.SemaforoBotado
		' Both lights are computed, so each one can write its own log entries. Red from either
		' source wins, then yellow. For example, client yellow and boat green gives Amarillo.
		Dim luces As String() = {GetSemaforoPorDeuda(idSucursal, idCliente), GetSemaforoPorDeudaEmbarcacion(idSucursal, idEmbarcacion)}
		If luces.Contains("RESERVASEMAFOROAROJO") Then Return Brivitia.Entidades.SemaforoBotado.Rojo
		If luces.Contains("RESERVASEMAFOROAMARILLO") Then Return Brivitia.Entidades.SemaforoBotado.Amarillo
		Return Brivitia.Entidades.SemaforoBotado.Verde
	End Function

	''' <summary>The bookings made from the turn with that unique id.</summary>
	Public Function Get1(idTurnoUnico As String) As DataTable
		Return Brivitia.SqlServer.ConsultarConParametros(da, "SELECT * FROM Reservas WHERE IdTurnoUnico = @id ORDER BY IdReserva", "@id", idTurnoUnico)
	End Function

	''' <summary>
	''' Looks up the bookings by the turn's IdTurnoUnico only.
	''' </summary>
	Public Function Get1(turno As Brivitia.Entidades.TurnoCalendario) As DataTable
		Return Get1(turno.IdTurnoUnico)
	End Function

	''' <summary>
	''' Makes the pending booking of a turn booked from the mobile app, unless the turn already has one.
	''' Runs on the caller's connection and transaction.
	''' </summary>
	Public Sub _ActualizaDesdeTurno(turno As Brivitia.Entidades.TurnoCalendario)
		' Returns early when a booking already carries this turn's id, so calling this again for
		' the same turn inserts nothing.
		If Get1(turno.IdTurnoUnico).Rows.Count > 0 Then Return
		Dim res As New Reserva
		res.Embarcacion = New Embarcaciones(da)._GetUno(turno.IdEmbarcacion, False)
		' Only the ids are set, on the Cliente and Timonel objects that the new Reserva already
		' has.
		res.Cliente.IdCliente = turno.IdCliente
		res.Timonel.IdCliente = turno.IdCliente
		res.CantidadPasajeros = turno.CantidadPasajeros
		res.FechaHoraSalida = turno.FechaDesde
		res.FechaHoraLlegada = turno.FechaHoraLlegada
		res.DestinoENT = New Destinos(da)._GetUno(turno.IdDestino)
		res.DestinoLibre = turno.DestinoLibre
		' The state is assigned from Estados.Alta directly, while other methods assign the
		' ToString of an Estados member.
		res.Estado = Reserva.Estados.Alta
		res.Activo = True
		res.Usuario = If(Brivitia.Entidades.Usuario.Actual Is Nothing, Nothing, Brivitia.Entidades.Usuario.Actual.Nombre)
		' Runs on the caller's transaction. EjecutaSP assigns res.IdReserva and writes the first
		' history row.
		EjecutaSP(res, Brivitia.Reglas.Base.TipoSP.Insert)
		' Stamps the turn id onto the new row by its assigned IdReserva. Get1 and the check at the
		' top of this method look for that stamp.
		Brivitia.SqlServer.EjecutarConParametros(da, "UPDATE Reservas SET IdTurnoUnico = @turno WHERE IdReserva = @id", "@turno", turno.IdTurnoUnico, "@id", res.IdReserva)
	End Sub
End Class
