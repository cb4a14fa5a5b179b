' Holds the business rules for payment promises. It saves a promise header and its instalment
' details, keeps the linked alerts and activity records (Gestiones) in step, and serves lookups
' and reports. Insertar, Actualizar and both forms of Borrar all go through EjecutaSP. EjecutaSP
' opens the shared DataAccess connection, starts one transaction, drives the SqlServer wrappers
' built on that same DataAccess, then commits or rolls back everything together. Reads either map
' DataRows into PromesaDePago entities through CargarUno and CargarUnoDetalle or return the data
' layer's DataTable as it is. GetCodigoMaximo, Buscar and GetUno use da in whatever state the
' caller left it, while the other reads open and close it themselves.
Imports System.Text
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Dominios.SqlServer
Imports Brivitia.Dominios.Entidades

Public Class PromesasDePagos
  Inherits Base
  ''' <summary>
  ''' Builds its own DataAccess, so every call on this instance works on a private connection.
  ''' </summary>
  Public Sub New()
    MyBase.new()
    Me.NombreEntidad = "PromesasDePagos"
    da = New Brivitia.Datos.DataAccess
  End Sub
  ''' <summary>
  ''' Reuses the caller's DataAccess, so this instance works on the connection, and any transaction,
  ''' that the caller already holds on it.
  ''' </summary>
  Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
    MyBase.new()
    Me.NombreEntidad = "PromesasDePagos"
    da = accesoDatos
  End Sub
  ''' <summary>
  ''' Insertar, Actualizar and Borrar add no logic of their own. The kind of operation is chosen
  ''' only by the TipoSP value passed to EjecutaSP.
  ''' </summary>
  Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
    EjecutaSP(entidad, TipoSP.Insertar)
  End Sub
  Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
    EjecutaSP(entidad, TipoSP.Actualizar)
  End Sub
  Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
    EjecutaSP(entidad, TipoSP.Borrar)
  End Sub
  ''' <summary>
  ''' Passes an explicit break reason instead of the default -1. EjecutaSP then records that
  ''' reason's name in the Gestion text and stores the number with setMotivoQuiebre.
  ''' </summary>
  Public Overloads Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad, ByVal MotivoQuiebre As Integer)
    EjecutaSP(entidad, TipoSP.Borrar, MotivoQuiebre)
  End Sub
  ''' <summary>
  ''' Opens the connection only for this single read and closes it in Finally, even when the query
  ''' throws. The bare Throw rethrows the original exception.
  ''' </summary>
  Public Overrides Function GetAll() As System.Data.DataTable
    Try
      da.OpenConection()
      Dim PromesasDePagos As New SqlServer.PromesasDePagos(da)
      Return PromesasDePagos.PromesasDePagos_GA()
    Catch ex As Exception
      Throw
    Finally
      da.CloseConection()
    End Try
  End Function
  ''' <summary>
  ''' Does not open the connection itself, so it depends on da's current state. The search value is
  ''' passed to the data layer as text through ToString.
  ''' </summary>
  Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
    Dim PromesasDePagos As New SqlServer.PromesasDePagos(da)
    Dim ds As New DataSet
    Return PromesasDePagos.Buscar(entidad.Columna, entidad.Valor.ToString)
  End Function
  ''' <summary>
  ''' Returns the current highest value of the named column, or 0 when the table is empty or the MAX
  ''' is NULL, so the first promise inserted gets id 1. Closing brackets in the column name are
  ''' doubled, so a]b becomes [a]]b]. When the query runs inside the transaction opened by
  ''' EjecutaSP, the UPDLOCK and HOLDLOCK hints keep the read locks until that transaction ends.
  ''' </summary>
  Public Function GetCodigoMaximo(ByVal Campo As String) As Long
    Dim sql As New StringBuilder("")
    sql.Length = 0
    With sql
      .Append("SELECT MAX([" & Campo.Replace("]", "]]") & "]) AS Maximo")
      .Append(" FROM PromesasDePagos WITH (UPDLOCK, HOLDLOCK)")
    End With
    Dim data As DataTable = da.GetDataTable(sql.ToString)

    Dim codigoMaximo As Long = 0
    ' An empty Maximo cell (a DBNull whose ToString is empty) leaves the result at 0 instead of
    ' reaching Long.Parse.
    If data.Rows.Count > 0 Then
      If Not String.IsNullOrEmpty(data.Rows(0)("Maximo").ToString) Then
        codigoMaximo = Long.Parse(data.Rows(0)("Maximo").ToString)
      End If
    End If

    Return codigoMaximo
  End Function
  ''' <summary>
  ''' MotivoQuiebre is used only in the Borrar branch, and -1 there means no reason was given. The
  ''' casts to PromesaDePago throw for any other Entidad. That happens inside the Try, so the
  ''' rollback and close in the handlers still run.
  ''' </summary>
  Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP, Optional ByVal MotivoQuiebre As Integer = -1)
    Try
      'Creo todas las alertas asociadas al detalle, recorriendolo y luego al recibirlo en los SQL, chequeo si ya tiene el
      'IDAlerta o no. Sino lo tiene, lo creo y agrego ese id a la promesaDetalle.
      Dim helper As New DetalleHelper(DirectCast(entidad, PromesaDePago), tipo)
      Dim o As PromesaDePago = DirectCast(entidad, PromesaDePago)
      ' The connection and transaction are opened before any wrapper is created. Every wrapper is
      ' built on the same da, so all writes below belong to one unit that is committed at the end
      ' or rolled back together.
      da.OpenConection()
      da.BeginTransaction()
      Dim PromesasDePagos As New SqlServer.PromesasDePagos(da)
      Dim PromesasDePagosDetalles As New SqlServer.PromesasDePagosDetalles(da)
      Dim Gestiones As New SqlServer.Gestiones(da)
      ' A TipoPromesa of "P" gives GestionID 10 and GestionIDQuiebre 30. Any other value,
      ' including "O", gives 11 and 31.
      Dim GestionID As Integer = IIf(o.TipoPromesa = "P", 10, 11)
      Dim GestionIDQuiebre As Integer = IIf(o.TipoPromesa = "P", 30, 31)
      Dim Alertas As New SqlServer.Alertas(da)
      Dim GestionEntidad As String = String.Empty

      Select Case tipo
        Case TipoSP.Insertar
          ' The new promise id is the current maximum plus one and is computed inside the
          ' transaction. The same id is then reused for every detail row and alert link of this
          ' promise.
          Dim Maximo As Long = GetCodigoMaximo(PromesaDePago.Columnas.IdPromesaDePago.ToString) + 1
          PromesasDePagos.PromesasDePagos_I(Maximo _
                                            , o.FechaCreacion _
                                            , o.IdUsuario _
                                            , o.IdDato _
                                            , o.PatenteVehiculo _
                                            , o.Estado _
                                            , o.CantidadCuotas _
                                            , o.CantidadPeriodos _
                                            , o.FormaVencimiento _
                                            , o.importeTotal _
                                            , o.TipoPromesa _
                                            , o.PrimerVencimiento)

          ' Every detail row is inserted before any alert is linked, because AddAlertaToDetalle
          ' below targets the detail rows of this promise by period.
          For Each detalle As PromesaDePagoDetalle In o.Detalle
            PromesasDePagosDetalles.PromesasDePagosDetalles_I(Maximo _
                                                              , detalle.Periodo _
                                                              , detalle.importe _
                                                              , detalle.NumeroCuota _
                                                              , detalle.FechaCuota _
                                                              , detalle.FechaPago _
                                                              , detalle.IdUsuario)
          Next

          If o.TipoPromesa = "O" Then 'Se crea la alerta para el dia despues de venicimiento X dias.
            ' Each entry in crearAlertas becomes one alert. The alert fires a configured number of
            ' days after its due date: a due date with a parameter value of 5 gives an alert 5
            ' days later. Every period listed on the entry is then linked to that alert id.
            For Each alerta In helper.crearAlertas.Values
              ' The alert text follows the pattern "PROMESA C.<cuota> V.<vencimiento>
              ' [<mensaje>]". For example, cuota 2 produces "PROMESA C.2 V." followed by the
              ' due-date string and the bracketed message.
              Dim letraAlerta As String = "PROMESA C." & alerta.NroCuota.ToString & " V." & alerta.VencimientoString & " [" & alerta.Mensaje & "]"
              Dim tiempoPrevio As Integer = Integer.Parse(New Parametros().GetValor(Entidades.Parametro.Parametros.DiasAlertaPostVencimientoCP.ToString))
              Dim maxAlertaId As Long = Alertas.GetProximoId
              Alertas.Alertas_I(maxAlertaId _
                                , alerta.Vencimiento.AddDays(tiempoPrevio) _
                                , letraAlerta _
                                , False _
                                , o.IdDato _
                                , False _
                                , GestionID)
              For Each Periodo In alerta.Periodos
                Alertas.AddAlertaToDetalle(Maximo _
                                           , Periodo _
                                           , maxAlertaId)
              Next
            Next
          End If

          GestionEntidad = "GENERACION PROMESA DE PAGO."
          ' Every insert records a generation Gestion under GestionIDQuiebre, dated now and
          ' attributed to the promise's IdUsuario.
          Dim GestionGestiones As Long = Gestiones.GetProximoId
          Gestiones.Gestiones_I(GestionGestiones, o.IdDato, DateTime.Now, o.IdUsuario, GestionEntidad, DateTime.Now, GestionIDQuiebre, 0, 0D)


        Case TipoSP.Actualizar
          Dim PromesaId As Long = o.IdPromesaDePago

          ' The promise keeps its existing IdPromesaDePago. Only the header columns are
          ' overwritten here.
          PromesasDePagos.PromesasDePagos_U(o.IdPromesaDePago _
                                            , o.FechaCreacion _
                                            , o.IdUsuario _
                                            , o.IdDato _
                                            , o.PatenteVehiculo _
                                            , o.Estado _
                                            , o.CantidadCuotas _
                                            , o.CantidadPeriodos _
                                            , o.FormaVencimiento _
                                            , o.importeTotal _
                                            , o.TipoPromesa _
                                            , o.PrimerVencimiento)

          ' All detail rows of the promise are deleted and then re-created from o.Detalle in the
          ' loop below. Any detail missing from the entity is therefore dropped.
          PromesasDePagosDetalles.PromesasDePagosDetalles_D(o.IdPromesaDePago)

          'BorrarAlertas tiene TODAS las alertas de promesas de las cuotas q se van a modificar.
          If helper.BorrarAlertas.Count = 0 AndAlso Not o.Detalle.Exists(Function(d) helper.ConservarAlertasFrom(d.Periodo).HasValue) Then
            ' When the helper lists no alerts to delete or keep, every upcoming alert for this
            ' IdDato from now on is removed instead.
            Alertas.BorrarAlertasProximas(o.IdDato, DateTime.Now)
          Else
            ' Only the alerts that the helper lists for deletion are removed. Alerts it marks to
            ' keep are linked again after their detail row is reinserted.
            Alertas.BorrarAlertas(helper.BorrarAlertas)
          End If


          'Si ya existe la alerta no la crea, de lo contrario la crea
          For Each detalle In o.Detalle
            PromesasDePagosDetalles.PromesasDePagosDetalles_I(o.IdPromesaDePago _
                                                              , detalle.Periodo _
                                                              , detalle.importe _
                                                              , detalle.NumeroCuota _
                                                              , detalle.FechaCuota _
                                                              , detalle.FechaPago _
                                                              , detalle.IdUsuario)

            ' A kept alert is reattached only once its detail row exists again. A period with no
            ' kept alert stays unlinked unless crearAlertas creates a new alert for it.
            Dim idAlertaPromesa As Nullable(Of Long) = helper.ConservarAlertasFrom(detalle.Periodo)
            If idAlertaPromesa.HasValue Then
              Alertas.AddAlertaToDetalle(PromesaId, detalle.Periodo, idAlertaPromesa.Value)
            End If
          Next


          ' New alerts are created the same way as on insert, but they link to the existing
          ' PromesaId instead of a new maximum.
          If o.TipoPromesa = "O" Then 'Se crea la alerta para el dia despues de venicitmiento X dias
            For Each alerta In helper.crearAlertas.Values
              Dim letraAlerta As String = "PROMESA C." & alerta.NroCuota.ToString & " V." & alerta.VencimientoString & " [" & alerta.Mensaje & "]"
              Dim tiempoPrevio As Integer = Integer.Parse(New Parametros().GetValor(Entidades.Parametro.Parametros.DiasAlertaPostVencimientoCP.ToString))
              Dim maxAlertaId As Nullable(Of Long) = Alertas.GetProximoId
              Alertas.Alertas_I(maxAlertaId.Value _
                                , alerta.Vencimiento.AddDays(tiempoPrevio) _
                                , letraAlerta _
                                , False _
                                , o.IdDato _
                                , False _
                                , GestionID)
              For Each Periodo In alerta.Periodos
                Alertas.AddAlertaToDetalle(PromesaId, Periodo, maxAlertaId.Value)
              Next
            Next
          End If


          ' Every edit records a "Promesa Editada" Gestion under GestionIDQuiebre, whatever the
          ' promise type.
          GestionEntidad = "Promesa Editada"
          Dim GestionGestiones As Long = Gestiones.GetProximoId
          Gestiones.Gestiones_I(GestionGestiones, o.IdDato, DateTime.Now, o.IdUsuario, GestionEntidad, DateTime.Now, GestionIDQuiebre, 0, 0D)


        Case TipoSP.Borrar
          ' Breaking a promise updates its header through PromesasDePagos_Q with the entity's
          ' Usuario. The promise and detail rows are not deleted here.
          PromesasDePagos.PromesasDePagos_Q(o.IdPromesaDePago _
                                            , o.Usuario)
          'Borrar las alertas fijas al dato y las proximas.
          Alertas.BorrarAlertasProximas(o.IdDato, Nothing)
          ' Without an explicit reason, a follow-up call alert is scheduled a configured number of
          ' days from now. Its text carries today's date in d/MM/yyyy form, and the Gestion text
          ' says the reason was missing payment.
          If MotivoQuiebre = -1 Then
            Dim DiasRellamar As Integer = Integer.Parse(New Parametros().GetValor(Entidades.Parametro.Parametros.DiasAlertMotivoQuiebreCP.ToString))
            Alertas.Alertas_I(Alertas.GetProximoId _
                              , DateTime.Now.AddDays(DiasRellamar) _
                              , "VOLVER A LLAMAR. PROMESA QUEBRADA EL " & DateTime.Now.ToString("d/MM/yyyy") & ")." _
                              , False _
                              , o.IdDato _
                              , False _
                              , GestionID)

            GestionEntidad = "QUEBRADO. Motivo: Falta de pago."
          Else
            ' Any value other than -1 is looked up in MotivosQuiebres. That includes negative
            ' values such as -2, which then reach setMotivoQuiebre below as 100.
            Dim NombreMotivoQuiebre As String = New MotivosQuiebres().GetUno(MotivoQuiebre).NombreMotivoQuiebre
            GestionEntidad = "QUEBRADO. Motivo: " & NombreMotivoQuiebre
          End If


          ' The break Gestion uses the fixed code 14 and the current user's Nombre, not the
          ' promise's IdUsuario or the type-based Gestion ids.
          Dim GestionGestiones As Long = Gestiones.GetProximoId
          Gestiones.Gestiones_I(GestionGestiones, o.IdDato, _
                                DateTime.Now, _
                                Brivitia.Entidades.Usuario.Actual.Nombre, _
                                GestionEntidad, _
                                DateTime.Now, _
                                14, _
                                0, _
                                0D)

          'Guardo el motivo de quiebre, dado que puede faltar llamar al operador para 
          'que el motivo deje de ser "motivo desconocido", ya que llamando al operador
          'se puede solicitar ese dato
          If MotivoQuiebre >= 0 Then
            ' A value of 0 or more is stored as given. Any negative value, including the default
            ' -1, is stored as 100.
            PromesasDePagos.setMotivoQuiebre(o.IdPromesaDePago, MotivoQuiebre)
          Else
            PromesasDePagos.setMotivoQuiebre(o.IdPromesaDePago, 100)
          End If
      End Select
      ' Commits only after the selected branch finishes. Any exception before this point is
      ' caught, rolled back and rethrown.
      da.CommitTransaction()
    Catch ex As Exception
      da.RollbakTransaction()
      Throw ex
    Finally
      da.CloseConection()
    End Try
  End Sub
  ''' <summary>
  ''' Every header column is read as text and parsed. A DBNull cell turns into an empty string, so
  ''' these columns must hold values or Parse throws.
  ''' </summary>
  Private Sub CargarUno(ByVal o As PromesaDePago, ByVal dr As DataRow)
    With o
      ' Only this line assigns through o directly. It has the same effect as the With-member form
      ' used on the following lines.
      o.IdPromesaDePago = Long.Parse(dr(PromesaDePago.Columnas.IdPromesaDePago.ToString).ToString)
      .FechaCreacion = DateTime.Parse(dr(PromesaDePago.Columnas.FechaCreacion.ToString).ToString)
      .IdUsuario = dr(PromesaDePago.Columnas.IdUsuario.ToString).ToString
      .IdDato = Long.Parse(dr(PromesaDePago.Columnas.IdDato.ToString).ToString)
      .PatenteVehiculo = dr(PromesaDePago.Columnas.PatenteVehiculo.ToString).ToString
      .Estado = dr(PromesaDePago.Columnas.Estado.ToString).ToString
      .CantidadCuotas = Short.Parse(dr(PromesaDePago.Columnas.CantidadCuotas.ToString).ToString)
      .CantidadPeriodos = Short.Parse(dr(PromesaDePago.Columnas.CantidadPeriodos.ToString).ToString)
      .FormaVencimiento = dr(PromesaDePago.Columnas.FormaVencimiento.ToString).ToString
      .importeTotal = Decimal.Parse(dr(PromesaDePago.Columnas.importeTotal.ToString).ToString)
      .TipoPromesa = dr(PromesaDePago.Columnas.TipoPromesa.ToString).ToString
      .PrimerVencimiento = DateTime.Parse(dr(PromesaDePago.Columnas.PrimerVencimiento.ToString).ToString)
    End With
  End Sub
  Private Sub CargarUnoDetalle(ByVal o As PromesaDePagoDetalle, ByVal dr As DataRow)
    With o
      .Periodo = dr(PromesaDePagoDetalle.Columnas.Periodo.ToString).ToString
      .importe = Decimal.Parse(dr(PromesaDePagoDetalle.Columnas.importe.ToString).ToString)
      .NumeroCuota = Short.Parse(dr(PromesaDePagoDetalle.Columnas.NumeroCuota.ToString).ToString)
      .FechaCuota = DateTime.Parse(dr(PromesaDePagoDetalle.Columnas.FechaCuota.ToString).ToString)
      ' FechaPago and IdAlerta are optional: for a DBNull cell the property is left as it was
      ' instead of being parsed.
      If Not IsDBNull(dr(PromesaDePagoDetalle.Columnas.FechaPago.ToString)) Then
        .FechaPago = DateTime.Parse(dr(PromesaDePagoDetalle.Columnas.FechaPago.ToString).ToString)
      End If
      .IdUsuario = dr(PromesaDePagoDetalle.Columnas.IdUsuario.ToString).ToString
      If Not IsDBNull(dr(PromesaDePagoDetalle.Columnas.IdAlerta.ToString)) Then
        .IdAlerta = Long.Parse(dr(PromesaDePagoDetalle.Columnas.IdAlerta.ToString).ToString)
      End If
    End With
  End Sub
  ''' <summary>
  ''' When no header row matches, an empty PromesaDePago is returned rather than Nothing, and its
  ''' Detail list is not set. The detail rows are loaded only for a promise that exists, in the
  ''' order the data layer returns them.
  ''' </summary>
  Public Function GetUno(ByVal idPromesaDePago As Long) As Entidades.PromesaDePago
    Dim PromesasDePagos As New SqlServer.PromesasDePagos(da)
    Dim TablaPromesasDePagos As DataTable = PromesasDePagos.PromesasDePagos_G1(idPromesaDePago)
    Dim o As PromesaDePago = New PromesaDePago
    If TablaPromesasDePagos.Rows.Count > 0 Then
      Dim dr As DataRow = TablaPromesasDePagos.Rows(0)
      CargarUno(o, TablaPromesasDePagos.Rows(0))

      Dim PromesasDePagosDetalles As New SqlServer.PromesasDePagosDetalles(da)
      Dim TablaDetalle As DataTable = PromesasDePagosDetalles.PromesasDePagosDetalles_G1(idPromesaDePago)

      Dim oDetallado As New List(Of PromesaDePagoDetalle)
      For Each dr1 As DataRow In TablaDetalle.Rows
        Dim oDetalle As New PromesaDePagoDetalle
        CargarUnoDetalle(oDetalle, dr1)
        oDetallado.Add(oDetalle)
      Next
      o.Detalle = oDetallado
    End If
    Return o
  End Function
  ''' <summary>
  ''' Builds on GetAll and maps headers only. The promises in the list have no Detalle loaded.
  ''' </summary>
  Public Function GetTodas() As List(Of PromesaDePago)
    Dim TablaPromesasDePagos As DataTable = GetAll()
    Dim colPromesasDePagos As New List(Of PromesaDePago)
    Dim oPromesaDePago As PromesaDePago
    For Each dr As DataRow In TablaPromesasDePagos.Rows
      oPromesaDePago = New PromesaDePago
      CargarUno(oPromesaDePago, dr)
      colPromesasDePagos.Add(oPromesaDePago)
    Next
    Return colPromesasDePagos
  End Function
  Public Function GetInforme(ByVal fechaDesde As Date, ByVal fechaHasta As Date, _
                             ByVal tipoFecha As String, ByVal idLocalidad As Integer, _
                             ByVal idDato As Long, ByVal nombreTenedor As String, _
                             ByVal estadoPromesa As String, ByVal idUsuario As String) As DataTable
    Try
      da.OpenConection()

      ' Turns the state filter into a SQL condition with single quotes doubled, so Ac'tiva becomes
      ' " P.Estado = 'Ac''tiva'". An empty or null state is passed through untouched.
      If Not String.IsNullOrEmpty(estadoPromesa) Then
        estadoPromesa = " P.Estado = '" & estadoPromesa.Replace("'", "''") & "'"
      End If
      Dim PromesasDePagos As New SqlServer.PromesasDePagos(da)
      Return PromesasDePagos.GetInforme(fechaDesde, fechaHasta, tipoFecha, idLocalidad, idDato, nombreTenedor, estadoPromesa, idUsuario)
    Catch ex As Exception
      Throw
    Finally
      da.CloseConection()
    End Try
  End Function

  Public Function GetInformeDetalle(ByVal fechaDesde As Date, ByVal fechaHasta As Date, _
                             ByVal tipoFecha As String, ByVal idUsuario As String, _
                             ByVal NroCuota As Integer, ByVal Periodo As String, _
                             ByVal estadoCuota As String, ByVal idLocalidad As Long, _
                             ByVal tipoPromesa As String, ByVal EstadoDePromesa As String) As DataTable
    Try
      da.OpenConection()

      ' Each of the four labels maps to a condition on the detail alias D. Here "Atrasadas" uses a
      ' strict < getdate(). Any other non-empty text reaches the data layer as given.
      If Not String.IsNullOrEmpty(estadoCuota) Then
        Select Case estadoCuota
          Case "Pagadas" : estadoCuota = " NOT(D.FechaPago is null)"
          Case "No Pagadas" : estadoCuota = " D.FechaPago is null"
          Case "Pendientes" : estadoCuota = " D.FechaCuota > getdate() and D.FechaPago is null"
          Case "Atrasadas" : estadoCuota = " D.FechaCuota < getdate() and D.FechaPago is null"
        End Select

      End If

      Dim PromesasDePagos As New SqlServer.PromesasDePagos(da)
      Return PromesasDePagos.GetInformeDetallePorCuota(fechaDesde, fechaHasta, tipoFecha, idUsuario, NroCuota, Periodo, estadoCuota, idLocalidad, tipoPromesa, EstadoDePromesa)
    Catch ex As Exception
      Throw
    Finally
      da.CloseConection()
    End Try
  End Function
  Public Function GetInformePeriodo(ByVal fechaDesde As Date, ByVal fechaHasta As Date, _
                         ByVal tipoFecha As String, ByVal idUsuario As String, _
                         ByVal NroCuota As String, ByVal Periodo As String, _
                         ByVal estadoCuota As String, ByVal idLocalidad As Long, _
                         ByVal tipoPromesa As String) As DataTable
    Try
      da.OpenConection()

      If Not String.IsNullOrEmpty(estadoCuota) Then
        Select Case estadoCuota
          Case "Pagadas" : estadoCuota = " NOT(D.FechaPago is null)"
          Case "No Pagadas" : estadoCuota = " D.FechaPago is null"
          Case "Pendientes" : estadoCuota = " D.FechaCuota > getdate() and D.FechaPago is null"
          ' Unlike GetInformeDetalle, "Atrasadas" here uses <= getdate(), so a cuota whose
          ' FechaCuota equals the current instant counts as overdue.
          Case "Atrasadas" : estadoCuota = " D.FechaCuota <= getdate() and D.FechaPago is null"
        End Select
      End If

      Dim PromesasDePagos As New SqlServer.PromesasDePagos(da)
      Return PromesasDePagos.GetInformePeriodo(fechaDesde, fechaHasta, tipoFecha, idUsuario, NroCuota, Periodo, estadoCuota, idLocalidad, tipoPromesa)
    Catch ex As Exception
      Throw
    Finally
      da.CloseConection()
    End Try
  End Function
  ''' <summary>
  ''' GetPromesaActiva, GetTipoPromesaActiva and GetVencimiento each open the connection for one
  ''' data-layer lookup by IdDato and close it in Finally, whether the call succeeds or throws.
  ''' </summary>
  Public Function GetPromesaActiva(ByVal idDato As Long) As Long
    Try
      da.OpenConection()
      Dim PromesasDePagos As New SqlServer.PromesasDePagos(da)
      Return PromesasDePagos.GetPromesaActiva(idDato)
    Catch ex As Exception
      Throw
    Finally
      da.CloseConection()
    End Try
  End Function

  Public Function GetTipoPromesaActiva(ByVal idDato As Long) As String
    Try
      da.OpenConection()
      Dim PromesasDePagos As New SqlServer.PromesasDePagos(da)
      Return PromesasDePagos.GetTipoPromesaActiva(idDato)
    Catch ex As Exception
      Throw
    Finally
      da.CloseConection()
    End Try
  End Function
  Public Function GetVencimiento(ByVal idDato As Long, ByVal periodo As String) As Date
    Try
      da.OpenConection()
      Dim PromesasDePagos As New SqlServer.PromesasDePagos(da)
      Return PromesasDePagos.GetVencimiento(idDato, periodo)
    Catch ex As Exception
      Throw
    Finally
      da.CloseConection()
    End Try
  End Function
End Class
