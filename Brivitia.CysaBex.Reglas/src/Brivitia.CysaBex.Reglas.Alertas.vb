' Extends the inherited alert loading with counts of client and vessel records that need
' attention. Each count becomes one Alerta in the Administrar group. CargaAlertas lets the base
' class fill the list first, then appends its own entries in a fixed order. For each check it asks
' a SqlServer data class, built over the shared Me.da, for a number, and adds an alert only when
' that number is above zero. Some checks run for every user; others run only when
' Usuarios.TienePermisos grants the named permission for the user and branch. One permission-gated
' step expires reservations instead of adding an alert.
Imports System.Drawing
Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.SqlServer
Imports Brivitia.Reglas
Imports Brivitia.Reglas.Usuarios
Imports Brivitia.Datos

''' <summary>
''' The inherited da field is the data access every count query below runs on.
''' </summary>
Public Class Alertas
    Inherits Brivitia.Reglas.Alertas

    ''' <summary>
    ''' Implicitly calls the base parameterless constructor, so the data access used by the checks
    ''' comes from the base class.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Passes the caller's DataAccess to the base, so every count query in CargaAlertas runs on
    ''' that same object.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos)
    End Sub

    ''' <summary>
    ''' Adds to oLis in place and returns nothing. The base class's alerts stay ahead of these
    ''' because MyBase.CargaAlertas runs first. Each Key set here is distinct, from 1000 to 1019,
    ''' with 1002 and 1006 not used in this method.
    ''' </summary>
    Protected Overrides Sub CargaAlertas(idUsuario As String, idSucursal As Integer, oLis As List(Of Brivitia.Entidades.Alerta))
        MyBase.CargaAlertas(idUsuario, idSucursal, oLis)

        ' One Usuarios instance answers every permission check below. Each check is a separate
        ' TienePermisos call keyed by a permission name string.
        Dim oUs As New Brivitia.Reglas.Usuarios
        Dim oAlerta As Brivitia.Entidades.Alerta

        Dim cantidad As Integer

        ' Scalar count methods return the number directly, while the later checks count the rows
        ' of a returned DataTable. For a count of 3 the message reads "3 Cliente(s) Sin Mandato
        ' Firmado"; a count of 0 adds nothing.
        cantidad = New SqlServer.Clientes(Me.da).GetClientesSinMandatoFirmadoCantidad
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Cliente(s) Sin Mandato Firmado"
            oAlerta.Key = 1000
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If

        cantidad = New SqlServer.Clientes(Me.da).GetClientesSinCamaAdquiridaCantidad
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Cliente(s) Sin Cama Adquirida"
            oAlerta.Key = 1001
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If

        ' Publicos.ReservaTiempoAvisoSinRetorno is passed straight to the query, so the result
        ' varies with that setting without any change here.
        cantidad = New SqlServer.Embarcaciones(Me.da).GetEmbarcacionesSinRetornoCantidad(Publicos.ReservaTiempoAvisoSinRetorno)
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) Sin Retorno"
            oAlerta.Key = 1003
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If

        ' Publicos.NombreBaseEmbarcacionesFotos is the only input handed to this query.
        cantidad = New SqlServer.Embarcaciones(Me.da).GetEmbarcacionesSinFotoCantidad(Publicos.NombreBaseEmbarcacionesFotos)
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) Sin Foto Asignada"
            oAlerta.Key = 1004
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If

        ' Although it counts clients, this query is on the Embarcaciones data class.
        cantidad = New SqlServer.Embarcaciones(Me.da).GetClientesSinEmbarcacionCantidad
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Cliente(s) Sin Embarcacion"
            oAlerta.Key = 1005
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If


        ' From here on, checks are permission-gated: without the named permission the query never
        ' runs and no alert is produced for it.
        If oUs.TienePermisos(idUsuario, idSucursal, "AlertaClientesSinAccionAdq") Then
            cantidad = New SqlServer.Clientes(Me.da).GetClientesSinAccionAdquiridaCantidad
            If cantidad > 0 Then
                oAlerta = New Brivitia.Entidades.Alerta
                oAlerta.MensajeDeAlerta = cantidad.ToString & " Cliente(s) Sin Accion Adquirida"
                oAlerta.Key = 1007
                oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
                oLis.Add(oAlerta)
            End If
        End If
        If oUs.TienePermisos(idUsuario, idSucursal, "AlertaCamasAsignadasMultiples") Then
            ' The whole DataTable is fetched just so its rows can be counted.
            cantidad = New SqlServer.Embarcaciones(Me.da).GetCamasAsignadasMultiples.Rows.Count
            If cantidad > 0 Then
                oAlerta = New Brivitia.Entidades.Alerta
                oAlerta.MensajeDeAlerta = cantidad.ToString & " Cama(s) Asignada(s) Múltiples"
                oAlerta.Key = 1008
                oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
                oLis.Add(oAlerta)
            End If
        End If

        ' This step adds no alert. With this permission, loading alerts also calls
        ' Reservas.VencerReservas, so showing alerts can change reservation data. Reservas is
        ' created with its own constructor rather than over Me.da.
        If oUs.TienePermisos(idUsuario, idSucursal, "AlReservaTiempoAntesDeVencer") Then
            Dim reservas As New Reservas
            reservas.VencerReservas()
        End If

        If oUs.TienePermisos(idUsuario, idSucursal, "AlertaClientesDifSaldoAcciones") Then
            cantidad = New SqlServer.Clientes(Me.da).GetClientesConDiferenciaEnSaldoAcciones.Rows.Count
            If cantidad > 0 Then
                oAlerta = New Brivitia.Entidades.Alerta
                oAlerta.MensajeDeAlerta = cantidad.ToString & " Cliente(s) con Diferencia en Saldo de Acciones"
                oAlerta.Key = 1009
                oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
                oLis.Add(oAlerta)
            End If
        End If


        ' The reception-date and withdrawal-date checks use separate permissions, so a user may
        ' see one without the other.
        If oUs.TienePermisos(idUsuario, idSucursal, "AlertaEmbarcIncFechaRecepcion") Then
            cantidad = New SqlServer.Embarcaciones(Me.da).GetEmbarcacionesConInconsistenciaEnFechaRecepcion.Rows.Count
            If cantidad > 0 Then
                oAlerta = New Brivitia.Entidades.Alerta
                oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) con Fecha Recepcion incorrecta(s)"
                oAlerta.Key = 1010
                oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
                oLis.Add(oAlerta)
            End If
        End If


        If oUs.TienePermisos(idUsuario, idSucursal, "AlertaEmbarcIncFechaRetiro") Then
            cantidad = New SqlServer.Embarcaciones(Me.da).GetEmbarcacionesConInconsistenciaEnFechaRetiro.Rows.Count
            If cantidad > 0 Then
                oAlerta = New Brivitia.Entidades.Alerta
                oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) con Fecha Retiro incorrecta(s)"
                oAlerta.Key = 1011
                oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
                oLis.Add(oAlerta)
            End If
        End If

        If oUs.TienePermisos(idUsuario, idSucursal, "AlertaEmbarcSinResponsCargos") Then
            cantidad = New SqlServer.Embarcaciones(Me.da).GetGetEmbarcacionesSinResponsableDeCargos.Rows.Count
            If cantidad > 0 Then
                oAlerta = New Brivitia.Entidades.Alerta
                oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) Sin Titular Resp. de Cargos"
                oAlerta.Key = 1012
                oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
                oLis.Add(oAlerta)
            End If
        End If


        Dim fechaVencimiento As Date
        fechaVencimiento = Today.Date
        fechaVencimiento.AddDays(Publicos.DiasAlertaVencimientoMatriculaTramite)

        ' The expiry checks run for every user with no permission gate and set Color: red for
        ' items already past their date, yellow for items close to it. The query alone decides
        ' which rows fall into each set.
        cantidad = (New Embarcaciones(Me.da).GetEmbarcacionesMatriculasVencidas.Rows.Count)
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.Color = Drawing.Color.Red
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) con Matricula Vencidas"
            oAlerta.Key = 1013
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If

        cantidad = (New Embarcaciones(Me.da).GetEmbarcacionesMatriculaAVencer.Rows.Count)
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.Color = Drawing.Color.Yellow
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) con Matricula por Vencer"
            oAlerta.Key = 1014
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If


        fechaVencimiento = Today.Date
        fechaVencimiento.AddDays(Publicos.DiasAlertaVencimientoPolizaTramite)
        ' Policy checks follow the same red-then-yellow pairing, with keys 1015 and 1016.
        cantidad = (New Embarcaciones(Me.da).GetEmbarcacionesPolizasVencidas.Rows.Count)
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.Color = Drawing.Color.Red
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) con Polizas Vencidas"
            oAlerta.Key = 1015
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If

        cantidad = (New Embarcaciones(Me.da).GetEmbarcacionesPolizasAVencer.Rows.Count)
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.Color = Drawing.Color.Yellow
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) con Polizas por Vencer"
            oAlerta.Key = 1016
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If


        fechaVencimiento = Today.Date
        fechaVencimiento.AddDays(Publicos.DiasAlertaVencimientoCarnetTimonel)
        ' The license card check has only the red, already-expired alert, with no matching "por
        ' vencer" entry.
        cantidad = (New Clientes(Me.da).GetClientesVencimientoCarnet.Rows.Count)
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.Color = Drawing.Color.Red
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Cliente(s) con Carnet Vencidos"
            oAlerta.Key = 1017
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If

        fechaVencimiento = Today.Date
        fechaVencimiento.AddDays(Publicos.DiasAlertaVencimientoPeriodoContrato)
        ' Contract period checks come last, so these alerts appear at the end of the list.
        cantidad = (New Embarcaciones(Me.da).GetEmbarcacionesPorPeriodoContratoVencido.Rows.Count)
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.Color = Drawing.Color.Red
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) con Periodo de Contrato Vencido"
            oAlerta.Key = 1018
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If

        cantidad = (New Embarcaciones(Me.da).GetEmbarcacionesPorPeriodoContratoAVencer.Rows.Count)
        If cantidad > 0 Then
            oAlerta = New Brivitia.Entidades.Alerta
            oAlerta.Color = Drawing.Color.Yellow
            oAlerta.MensajeDeAlerta = cantidad.ToString & " Embarcacion(es) con Periodo de Contrato por Vencer"
            oAlerta.Key = 1019
            oAlerta.Grupo = Brivitia.Entidades.Alerta.Grupos.Administrar
            oLis.Add(oAlerta)
        End If

    End Sub

End Class
