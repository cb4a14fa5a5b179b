' Business rules for payment agreements (Acuerdo) on an account identified by Cuenta,
' IdTipoImpuesto and IdMunicipio. Insertar, Actualizar and Borrar all go through EjecutaSP, which
' opens the connection and starts a transaction on the shared DataAccess. It passes that same
' object to every SqlServer DAO it uses, so the agreement, its instalments, alerts, the account's
' external-number counter and the activity log commit or roll back together. Most read and report
' methods wrap one DAO call in their own open and close of the connection. GetUno and GetTodas
' turn DataRows into Acuerdo entities through CargarUno and CargarUnoDetalle.
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.SqlServer
Imports System.Text
Imports Brivitia.Datos

Public Class Acuerdos
    Inherits Reglas.Base


    ''' <summary>
    ''' This constructor creates its own DataAccess. The Friend overload below reuses the caller's
    ''' DataAccess instead, so every call made through it runs on that caller's connection;
    ''' EjecutaSP builds Reglas.Cuentas the same way.
    ''' </summary>
    Public Sub New()
        MyBase.NombreEntidad = "Acuerdos"
        MyBase.da = New DataAccess
    End Sub

    Friend Sub New(ByVal accesoDatos As DataAccess)
        MyBase.NombreEntidad = "Acuerdos"
        MyBase.da = accesoDatos
    End Sub

    ''' <summary>
    ''' Insertar, Actualizar and the one-argument Borrar pass the entity straight to EjecutaSP.
    ''' Borrar runs with the default MotivoQuiebre of -1.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, Reglas.Base.TipoSP.Insertar)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, Reglas.Base.TipoSP.Actualizar)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, Reglas.Base.TipoSP.Borrar)
    End Sub

    ''' <summary>
    ''' Breaks an agreement and records a specific reason. A value of 0 or more is looked up by
    ''' MotivosQuiebres and stored as the agreement's motive.
    ''' </summary>
    Public Overloads Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad, ByVal MotivoQuiebre As Integer)
        Me.EjecutaSP(entidad, Reglas.Base.TipoSP.Borrar, MotivoQuiebre)
    End Sub

    ''' <summary>
    ''' Bare Throw rethrows the exception without resetting its stack trace. The Finally block
    ''' closes the connection whether or not the query succeeds.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Try
            Me.da.OpenConection()
            Return New Dominios.SqlServer.Acuerdos(Me.da).Acuerdos_GA()
        Catch ex As Exception
            Throw
        Finally
            Me.da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Unlike GetAll, this method neither opens nor closes the connection. The search value is
    ''' passed to the DAO as text.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim oAcuerdos As New Dominios.SqlServer.Acuerdos(Me.da)
        Dim dtAcuerdos As New DataSet
        Return oAcuerdos.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' Returns the highest IdPromesaDePago for the account, or 0 when it has none. It does not open
    ''' the connection itself; EjecutaSP calls it after opening it. For example, if the existing
    ''' codes are 1, 2 and 5, it returns 5 and the insert uses 6; for a new account it returns 0 and
    ''' the insert uses 1.
    ''' </summary>
    Public Function GetCodigoMaximo(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As Long
        Dim strSQL As New StringBuilder("")
        Dim dt As System.Data.DataTable

        With strSQL
            .Length = 0
            .Append("SELECT MAX(IdPromesaDePago) AS Maximo")
            .Append(" FROM Acuerdos")
            .AppendFormat(" WHERE Cuenta = {0} AND IdTipoImpuesto = {1} AND IdMunicipio = {2} ", cuenta, IdTipoImpuesto, IdMunicipio)
        End With

        dt = MyBase.da.GetDataTable(strSQL.ToString)

        Dim res As Long = 0

        ' MAX over no matching rows still returns one row holding NULL. DBNull.ToString gives an
        ' empty string, so res stays 0 instead of Long.Parse failing.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("Maximo").ToString) Then
            res = Long.Parse(dt.Rows(0)("Maximo").ToString)
        End If

        Return res
    End Function

    ''' <summary>
    ''' MotivoQuiebre is read only in the Borrar branch. The value -1 means no explicit reason was
    ''' given, which is treated as breaking for non-payment.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Reglas.Base.TipoSP, Optional ByVal MotivoQuiebre As Integer = -1)

        Try
            Dim detHelper As New Reglas.DetalleHelperAcuerdo(entidad, tipo)
            Dim daoGestionesCtas As Dominios.SqlServer.GestionesCuentas
            Dim idGestionCtas As Long
            ' The entity must be an Acuerdo; any other type makes CType throw here.
            Dim objAcuerd As Acuerdo = CType(entidad, Acuerdo)
            ' The connection must be open before BeginTransaction. Every DAO created below
            ' receives this same DataAccess, so the commit or rollback at the end covers all of
            ' their writes.
            Me.da.OpenConection()
            Me.da.BeginTransaction()

            Dim oDaoAcuerdos As New Dominios.SqlServer.Acuerdos(Me.da)
            Dim oDaoAcuerdosDetalles As New Dominios.SqlServer.AcuerdosDetalles(Me.da)
            Dim daoAlertas As Dominios.SqlServer.AlertasCuentas
            daoGestionesCtas = New Dominios.SqlServer.GestionesCuentas(Me.da)
            ' Promise type "P" maps to management code 10 and any other value maps to 11. The code
            ' is stored with every alert and log entry this method writes.
            Dim codTipoGestion As Integer = IIf(objAcuerd.TipoPromesa = "P", 10, 11)
            daoAlertas = New Dominios.SqlServer.AlertasCuentas(Me.da)
            Dim daoCtas As New Reglas.Cuentas(Me.da)


            Dim txtGestionCta As String = String.Empty

            Select Case tipo
                Case Reglas.Base.TipoSP.Insertar
                    ' The new agreement code is the account's current maximum plus one, so an
                    ' account whose highest code is 4 gets 5.
                    Dim codigo As Long = GetCodigoMaximo(objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio) + 1
                    Dim nroAcuerdoExternoMaximo As Integer
                    Dim nroAcuerdoExterno As Integer
                    ' Each instalment's external number is the account's stored maximum plus its
                    ' NumeroCuota. For example, with a maximum of 20 and instalments 1, 2 and 3,
                    ' the numbers are 21, 22 and 23, and 23 is saved back to the account.
                    nroAcuerdoExternoMaximo = daoCtas.GetNumeroAcuerdoExternoMaximo(objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio)
                    Dim nroAcuerdoExternoUltimo As Integer = nroAcuerdoExternoMaximo

                    oDaoAcuerdos.Acuerdos_I(codigo, objAcuerd.FechaCreacion, objAcuerd.IdUsuario, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto,
                                            objAcuerd.Cuenta.IdMunicipio, objAcuerd.PatenteVehiculo, objAcuerd.Estado,
                                            objAcuerd.CantidadCuotas, objAcuerd.CantidadPeriodos,
                                            objAcuerd.FormaVencimiento, objAcuerd.importeTotal, objAcuerd.TipoPromesa, objAcuerd.PrimerVencimiento)

                    For Each det As AcuerdoDetalle In objAcuerd.Detalle
                        ' nroAcuerdoExternoUltimo tracks the largest number assigned so far, so
                        ' instalments given out of order still leave the true highest value.
                        nroAcuerdoExterno = nroAcuerdoExternoMaximo + det.NumeroCuota
                        If nroAcuerdoExterno > nroAcuerdoExternoUltimo Then nroAcuerdoExternoUltimo = nroAcuerdoExterno
                        'PK Acuerdo, Cuenta, IdTipoImpuesto, IdMunicipio, Periodo
                        oDaoAcuerdosDetalles.AcuerdosDetalles_I(codigo, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto,
                             objAcuerd.Cuenta.IdMunicipio, det.Periodo, det.importe, det.NumeroCuota, det.FechaCuota, det.FechaPago, det.IdUsuario, nroAcuerdoExterno)
                    Next

                    ' This stores the highest number used by any instalment. With an empty
                    ' Detalle it keeps the previous maximum.
                    daoCtas.ActualizarNumeroAcuerdoExterno(objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio, nroAcuerdoExternoUltimo)

                    ' Only promise type "O" creates alerts. One alert is created per entry in the
                    ' helper's CrearAlertas, and each one is linked to every period that entry
                    ' covers.
                    If objAcuerd.TipoPromesa = "O" Then ''''''''''Si es Débito Automático no generamos alertas
                        For Each c As DetalleHelperAcuerdo.ClassCrearAlerta In detHelper.CrearAlertas.Values
                            Dim msg As String = "PROMESA C." + c.NroCuota().ToString + " V." + c.VencimientoString + " [" + c.Mensaje + "]"
                            Dim Param As New Parametros
                            ' The day offset comes from a configured parameter and is read on
                            ' every pass. If the value is not an integer, Integer.Parse throws and
                            ' the whole transaction rolls back.
                            Dim Valor As Integer = Integer.Parse(Param.GetValor(Parametro.Parametros.CantidadDiasParaAlertaCaidaPromesaDePago.ToString))
                            ' The alert id is taken before the insert so that the same id can be
                            ' written to the detail rows in the inner loop.
                            Dim idAlerta As Long = daoAlertas.GetProximoId
                            daoAlertas.AlertasCuentas_I(idAlerta, c.Vencimiento().AddDays(Valor), msg, False, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio, False, codTipoGestion)

                            For Each p As String In c.Periodos
                                ' Links the alert to the agreement's detail row identified by the
                                ' new code, the account keys and the period.
                                daoAlertas.AddAlertaToDetalle(codigo, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio, p, idAlerta)
                            Next

                        Next
                    End If

                    ' Every insert, whatever its promise type, adds one activity entry recorded
                    ' under the agreement's IdUsuario.
                    txtGestionCta = "GENERACION PROMESA DE PAGO."
                    idGestionCtas = daoGestionesCtas.GetProximoId()
                    daoGestionesCtas.GestionesCuentas_I(idGestionCtas, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio,
                    DateTime.Now(), objAcuerd.IdUsuario, txtGestionCta, Date.Now(), codTipoGestion)

                Case Reglas.Base.TipoSP.Actualizar
                    ' An update rewrites the header fields by IdPromesaDePago. For the
                    ' instalments, only the due date (FechaCuota) and the user are changed.
                    oDaoAcuerdos.Acuerdos_U(objAcuerd.IdPromesaDePago, objAcuerd.FechaCreacion, objAcuerd.IdUsuario, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto,
                                            objAcuerd.Cuenta.IdMunicipio, objAcuerd.PatenteVehiculo, objAcuerd.Estado,
                                            objAcuerd.CantidadCuotas, objAcuerd.CantidadPeriodos,
                                            objAcuerd.FormaVencimiento, objAcuerd.importeTotal, objAcuerd.TipoPromesa, objAcuerd.PrimerVencimiento)

                    For Each det As AcuerdoDetalle In objAcuerd.Detalle
                        ' This call receives the account keys and the Periodo but not the
                        ' agreement code.
                        oDaoAcuerdosDetalles.AcuerdosDetalles_UFechaVto(objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio, det.Periodo, det.FechaCuota, det.IdUsuario)
                    Next

                ' Breaking an agreement marks it through Acuerdos_Q and clears upcoming alerts. It
                ' then writes an activity entry and stores a break reason; no agreement rows are
                ' deleted here.
                Case Reglas.Base.TipoSP.Borrar

                    'PROMESACAIDA-1
                    oDaoAcuerdos.Acuerdos_Q(objAcuerd.IdPromesaDePago, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio, objAcuerd.Usuario)
                    ' DateTime.MinValue, the earliest DateTime value, is passed as the date bound.
                    daoAlertas.BorrarAlertasProximas(objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio, DateTime.MinValue)

                    ' With no explicit reason, a follow-up alert is scheduled a configured number
                    ' of days from now and the logged reason is non-payment. Otherwise the
                    ' reason's name is read from MotivosQuiebres.
                    If MotivoQuiebre = -1 Then
                        Dim Param As New Parametros
                        Dim Valor As Integer = Integer.Parse(Param.GetValor(Parametro.Parametros.CantidadDiasParaAlertaReclamarPagoPromesaCaida.ToString))
                        Dim idAlerta As Long = daoAlertas.GetProximoId
                        daoAlertas.AlertasCuentas_I(idAlerta, DateTime.Now.AddDays(Valor), "VOLVER A LLAMAR. PROMESA QUEBRADA EL " + DateTime.Now.ToString("d/MM/yyyy") + ").",
                                                    False, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio, False, codTipoGestion)


                        txtGestionCta = "QUEBRADO. Motivo: Falta de pago."

                    Else
                        Dim tentativaMotivo As New Reglas.MotivosQuiebres
                        ' If the motive cannot be loaded or has no name, the failure propagates to
                        ' the Catch and the transaction rolls back.
                        Dim motivo = tentativaMotivo.GetUno(MotivoQuiebre)


                        txtGestionCta = "QUEBRADO. Motivo: " + motivo.NombreMotivoQuiebre
                    End If

                    idGestionCtas = daoGestionesCtas.GetProximoId()
                    ' Unlike the insert, this entry is recorded under the current logged-in user's
                    ' name rather than the agreement's IdUsuario.
                    daoGestionesCtas.GestionesCuentas_I(idGestionCtas, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio, DateTime.Now(), Brivitia.Entidades.Usuario.Actual.Nombre, txtGestionCta, Date.Now(), codTipoGestion)


                    ' The stored reason is the given value when it is 0 or more, and 100
                    ' otherwise. A negative value other than -1 takes the lookup branch above but
                    ' still stores 100 here.
                    If MotivoQuiebre >= 0 Then
                        oDaoAcuerdos.setMotivoQuiebre(objAcuerd.IdPromesaDePago, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio, MotivoQuiebre)
                    Else
                        oDaoAcuerdos.setMotivoQuiebre(objAcuerd.IdPromesaDePago, objAcuerd.Cuenta.Cuenta, objAcuerd.Cuenta.IdTipoImpuesto, objAcuerd.Cuenta.IdMunicipio, 100L)
                    End If

            End Select
            ' The commit is reached only when every step has succeeded. Any exception rolls back
            ' all the writes and is rethrown, and Finally closes the connection on both paths.
            Me.da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            Me.da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the header fields by parsing each column's text. A DBNull in any of these columns
    ''' gives an empty string, which makes the Parse calls throw. Cuenta is loaded with a separate
    ''' Cuentas lookup for each row. Detalle is not filled here.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Acuerdo, ByVal dr As DataRow)
        Dim obj As Acuerdo = o
        ' o and obj refer to the same object, so setting fields through either one updates the
        ' caller's instance.
        o.IdPromesaDePago = Long.Parse(dr(Acuerdo.Columnas.IdPromesaDePago.ToString).ToString)

        obj.FechaCreacion = Date.Parse(dr(Acuerdo.Columnas.FechaCreacion.ToString).ToString)
        obj.IdUsuario = dr(Acuerdo.Columnas.IdUsuario.ToString).ToString

        obj.Cuenta = New Cuentas().GetUno(Long.Parse(dr(Acuerdo.Columnas.Cuenta.ToString).ToString), Integer.Parse(dr(Acuerdo.Columnas.IdTipoImpuesto.ToString).ToString), Integer.Parse(dr(Acuerdo.Columnas.IdMunicipio.ToString).ToString))
        obj.Estado = dr(Acuerdo.Columnas.Estado.ToString).ToString
        obj.CantidadCuotas = Short.Parse(dr(Acuerdo.Columnas.CantidadCuotas.ToString).ToString)
        obj.CantidadPeriodos = Short.Parse(dr(Acuerdo.Columnas.CantidadPeriodos.ToString).ToString)

        obj.FormaVencimiento = dr(Acuerdo.Columnas.FormaVencimiento.ToString).ToString
        obj.importeTotal = Decimal.Parse(dr(Acuerdo.Columnas.importeTotal.ToString).ToString)
        obj.TipoPromesa = dr(Acuerdo.Columnas.TipoPromesa.ToString).ToString
        obj.PrimerVencimiento = Date.Parse(dr(Acuerdo.Columnas.PrimerVencimiento.ToString).ToString)
    End Sub

    ''' <summary>
    ''' FechaPago and IdAlerta may be DBNull and are set only when present; otherwise they keep
    ''' their defaults. Setting obj to Nothing at the end clears only the local variable; the
    ''' caller's object stays filled.
    ''' </summary>
    Private Sub CargarUnoDetalle(ByVal o As AcuerdoDetalle, ByVal dr As DataRow)
        Dim obj As AcuerdoDetalle = o
        obj.Periodo = dr(AcuerdoDetalle.Columnas.Periodo.ToString).ToString
        obj.importe = Decimal.Parse(dr(AcuerdoDetalle.Columnas.Importe.ToString).ToString)
        obj.NumeroCuota = Short.Parse(dr(AcuerdoDetalle.Columnas.NumeroCuota.ToString).ToString)
        obj.FechaCuota = Date.Parse(dr(AcuerdoDetalle.Columnas.FechaCuota.ToString).ToString)
        If Not IsDBNull(dr(AcuerdoDetalle.Columnas.FechaPago.ToString)) Then obj.FechaPago = Date.Parse(dr(AcuerdoDetalle.Columnas.FechaPago.ToString).ToString)
        obj.IdUsuario = dr(AcuerdoDetalle.Columnas.IdUsuario.ToString).ToString

        If Not IsDBNull(dr(AcuerdoDetalle.Columnas.IdAlerta.ToString)) Then obj.IdAlerta = Long.Parse(dr(AcuerdoDetalle.Columnas.IdAlerta.ToString).ToString)
        obj = Nothing
    End Sub

    ''' <summary>
    ''' When no row matches, this returns a new, empty Acuerdo rather than Nothing, and its Detalle
    ''' is not set. It does not open the connection, so it relies on whatever state the DataAccess
    ''' is already in.
    ''' </summary>
    Public Function GetUno(ByVal idAcuerdo As Long, ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As Brivitia.Dominios.Entidades.Acuerdo
        Dim oDao As New Dominios.SqlServer.Acuerdos(Me.da)
        Dim dt As DataTable
        dt = oDao.Acuerdos_G1(idAcuerdo, Cuenta, IdTipoImpuesto, IdMunicipio, "")
        Dim obj As New Entidades.Acuerdo
        If dt.Rows.Count > 0 Then
            CargarUno(obj, dt.Rows(0))

            Dim oDaoDetalles As Dominios.SqlServer.AcuerdosDetalles
            Dim dtDetalles As DataTable
            oDaoDetalles = New Dominios.SqlServer.AcuerdosDetalles(Me.da)
            dtDetalles = oDaoDetalles.AcuerdosDetalles_G1(idAcuerdo, Cuenta, IdTipoImpuesto, IdMunicipio)
            Dim Det As System.Collections.Generic.List(Of AcuerdoDetalle)
            Det = New System.Collections.Generic.List(Of AcuerdoDetalle)
            Dim objDet As AcuerdoDetalle
            ' One AcuerdoDetalle is created for each detail row, in the order the DAO returns
            ' them.
            For Each drDetalle As DataRow In dtDetalles.Rows
                objDet = New AcuerdoDetalle
                CargarUnoDetalle(objDet, drDetalle)
                Det.Add(objDet)
            Next
            obj.Detalle = Det
        End If
        Return obj
    End Function

    ''' <summary>
    ''' GetAll opens and closes the connection itself. Each row then becomes an Acuerdo with its
    ''' Cuenta loaded but without Detalle.
    ''' </summary>
    Public Function GetTodas() As System.Collections.Generic.List(Of Brivitia.Dominios.Entidades.Acuerdo)
        Dim dta As System.Data.DataTable = Me.GetAll
        Dim t As System.Collections.Generic.List(Of Brivitia.Dominios.Entidades.Acuerdo) = New System.Collections.Generic.List(Of Brivitia.Dominios.Entidades.Acuerdo)
        Dim o As Acuerdo

        For Each dr As DataRow In dta.Rows
            o = New Brivitia.Dominios.Entidades.Acuerdo
            CargarUno(o, dr)
            t.Add(o)
        Next

        Return t
    End Function

    ''' <summary>
    ''' A non-empty promise state is turned into a SQL condition, and its single quotes are doubled.
    ''' For example, an input of O'X becomes the condition P.Estado = 'O''X'. An empty state is
    ''' passed on empty.
    ''' </summary>
    Public Function GetInforme(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal tipoFecha As String, ByVal idLocalidad As Integer, ByVal idDato As Long, ByVal nombreTenedor As String, ByVal estadoPromesa As String, ByVal idUsuario As String) As DataTable
        Try
            Me.da.OpenConection()

            If estadoPromesa <> "" Then estadoPromesa = " P.Estado = '" & estadoPromesa.Replace("'", "''") & "'"

            Return New Dominios.SqlServer.Acuerdos(Me.da).GetInforme(fechaDesde, fechaHasta, tipoFecha, idLocalidad, idDato, nombreTenedor, estadoPromesa, idUsuario)
        Catch ex As Exception
            Throw
        Finally
            Me.da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Filter words are turned into SQL conditions on the instalment columns, and an unrecognised
    ''' word becomes an empty string, so that filter is not applied. Here "Atrasadas" uses
    ''' FechaCuota &lt; getdate(), while GetInformePeriodo uses &lt;=, so an instalment due at
    ''' exactly that moment counts as late only in GetInformePeriodo.
    ''' </summary>
    Public Function GetInformeDetalle(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal tipoFecha As String, ByVal idUsuario As String, ByVal NroCuota As Integer, ByVal Periodo As String, ByVal estadoCuota As String, ByVal idLocalidad As Long, ByVal tipoPromesa As String, ByVal EstadoDePromesa As String) As DataTable
        Dim resultado As DataTable
        Try
            Me.da.OpenConection()
            If estadoCuota <> "" Then
                Select Case estadoCuota
                    Case "Pagadas"
                        estadoCuota = " NOT(D.FechaPago is null)"
                    Case "No Pagadas"
                        estadoCuota = " D.FechaPago is null"
                    Case "Pendientes"
                        estadoCuota = " D.FechaCuota > getdate() and D.FechaPago is null"
                    Case "Atrasadas"
                        estadoCuota = " D.FechaCuota < getdate() and D.FechaPago is null"
                    Case Else
                        estadoCuota = ""
                End Select
            End If
            ' If the DAO throws, the exception is rethrown after Finally, and the Return below is
            ' never reached with an unset value.
            resultado = New Dominios.SqlServer.Acuerdos(Me.da).GetInformeDetallePorCuota(fechaDesde, fechaHasta, tipoFecha, idUsuario, NroCuota, Periodo, estadoCuota, idLocalidad, tipoPromesa, EstadoDePromesa)
        Catch ex As Exception
            Throw
        Finally
            Me.da.CloseConection()
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' Uses the same filter translation as GetInformeDetalle, except for the &lt;= in "Atrasadas".
    ''' Here NroCuota is passed as a string.
    ''' </summary>
    Public Function GetInformePeriodo(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal tipoFecha As String, ByVal idUsuario As String, ByVal NroCuota As String, ByVal Periodo As String, ByVal estadoCuota As String, ByVal idLocalidad As Long, ByVal tipoPromesa As String) As DataTable
        Dim resultado As DataTable
        Try
            Me.da.OpenConection()
            If estadoCuota <> "" Then
                Select Case estadoCuota
                    Case "Pagadas"
                        estadoCuota = " NOT(D.FechaPago is null)"
                    Case "No Pagadas"
                        estadoCuota = " D.FechaPago is null"
                    Case "Pendientes"
                        estadoCuota = " D.FechaCuota > getdate() and D.FechaPago is null"
                    Case "Atrasadas"
                        estadoCuota = " D.FechaCuota <= getdate() and D.FechaPago is null"
                    Case Else
                        estadoCuota = ""
                End Select
            End If
            resultado = New Dominios.SqlServer.Acuerdos(Me.da).GetInformePeriodo(fechaDesde, fechaHasta, tipoFecha, idUsuario, NroCuota, Periodo, estadoCuota, idLocalidad, tipoPromesa)
        Catch ex As Exception
            Throw
        Finally
            Me.da.CloseConection()
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' GetPromesaActiva, GetTipoPromesaActiva and GetVencimiento each open and close the connection
    ''' around a single DAO call. They return whatever that DAO returns.
    ''' </summary>
    Public Function GetPromesaActiva(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As Long
        Dim resultado As Long
        Try
            Me.da.OpenConection()
            resultado = New Dominios.SqlServer.Acuerdos(Me.da).GetPromesaActiva(Cuenta, IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            Throw
        Finally
            Me.da.CloseConection()
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' Returns the promise type of the account's active agreement as given by the DAO. In
    ''' EjecutaSP, type "O" is the only one that creates alerts.
    ''' </summary>
    Public Function GetTipoPromesaActiva(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As String
        Dim resultado As String
        Try
            Me.da.OpenConection()
            resultado = New Dominios.SqlServer.Acuerdos(Me.da).GetTipoPromesaActiva(Cuenta, IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            Throw
        Finally
            Me.da.CloseConection()
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' Returns the due date the DAO finds for the given account and period.
    ''' </summary>
    Public Function GetVencimiento(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal periodo As String) As Date
        Dim resultado As Date
        Try
            Me.da.OpenConection()
            resultado = New Dominios.SqlServer.Acuerdos(Me.da).GetVencimiento(Cuenta, IdTipoImpuesto, IdMunicipio, periodo)
        Catch ex As Exception
            Throw
        Finally
            Me.da.CloseConection()
        End Try
        Return resultado
    End Function

End Class
