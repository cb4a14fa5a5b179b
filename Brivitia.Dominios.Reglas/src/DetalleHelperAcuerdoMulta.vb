' Works out, for an AcuerdoMulta being inserted, updated or deleted, which stored alerts to
' delete, which to keep and which new alerts to build for each installment number. The constructor
' drives every step. On Update it reloads the stored detail lines and compares them with the
' incoming ones by position, flagging changed periods in Linea. It then turns those periods into
' installment numbers: their old alert ids go to _deleteAlertas and the numbers go to _addAlertas,
' while unchanged installments keep their alert ids by period. Last, except on Borrar, it groups
' the incoming lines by installment into CrearAlertas; callers read the results once the object is
' built.
Imports System.Collections.Generic
Imports Brivitia.Dominios.Entidades
Imports TipoSP = Brivitia.Reglas.Base.TipoSP

Public Class DetalleHelperAcuerdoMulta
    ''' <summary>
    ''' Detail lines reloaded from storage on Update; stays Nothing for any other operation.
    ''' </summary>
    Private _en As List(Of AcuerdoMultaDetalle)
    'key es nro cuota
    Public CrearAlertas As Dictionary(Of Int16, ClassCrearAlerta)
    ''' <summary>
    ''' inicializado en el constructor.
    ''' </summary>
    Private _deleteAlertas As New List(Of Int64)()

    ''' <summary>
    ''' Installment numbers that need a new alert after an update; LeerNuevasAlertas uses it to
    ''' decide which incoming lines to group.
    ''' </summary>
    Private _addAlertas As New List(Of Int32)()

    ''' <summary>
    ''' Key:Periodo.
    ''' </summary>
    Private _conservarAlertas As New Dictionary(Of String, Int64)()

    ''' <summary>
    ''' Installment numbers touched by a changed period, kept free of duplicates by
    ''' ActualizarCuota(Int32).
    ''' </summary>
    Private _actualizarCuota As New List(Of Int32)

    ''' <summary>
    ''' Records which periods differ between stored and incoming detail; EvaluarCambiosPorLinea
    ''' fills it before AddRemoveAlertas reads it.
    ''' </summary>
    Private Linea As New ClassLinea()

    ''' <summary>
    ''' Eliminar todas las alertas viejas asociadas a este acuerdo (insert, update, delete).
    ''' </summary>
    Public Function BorrarAlertas() As List(Of Int64)
        ' Returns the internal list itself, so changes the caller makes are seen by this object
        ' too.
        Return _deleteAlertas
    End Function

    ''' <summary>
    ''' Gives the alert id to reuse for a period whose installment did not change, or Nothing when
    ''' there is none to keep, which is every period outside an Update since the map is then never
    ''' filled.
    ''' </summary>
    Public Function ConservarAlertasFrom(ByVal periodo As String) As Int64?
        If _conservarAlertas.ContainsKey(periodo) Then
            Return _conservarAlertas.Item(periodo)
        End If

        Return Nothing
    End Function

    Public Sub Add(ByVal nroCuota As Int16, ByVal mensaje As String, ByVal fechaVencimiento As DateTime, ByVal periodo As List(Of String))
        ' Dictionary.Add throws ArgumentException if the installment number is already present.
        CrearAlertas.Add(nroCuota, New ClassCrearAlerta(nroCuota, mensaje, fechaVencimiento, periodo))
    End Sub

    Public Sub New(ByVal en As AcuerdoMulta, ByVal tipo As TipoSP)
        CrearAlertas = New Dictionary(Of Int16, ClassCrearAlerta)()

        ' Only an update compares old and new lines; on Insert nothing is marked for deletion or
        ' kept, and on Borrar no alert is built either.
        If tipo = TipoSP.Update Then
            'lee la misma obj de la bd que tiene pero fresh. carga detalle tmb.
            _en = (New AcuerdosMultas()).GetUno(en.IdPromesaDePago, en.Multa.IdMulta).Detalle

            ' Must run before AddRemoveAlertas, which only reads the changed periods this call
            ' records in Linea.
            EvaluarCambiosPorLinea(_en, en.Detalle)

            ' Fills _deleteAlertas and _addAlertas, which LeerNuevasAlertas consults, so it has to
            ' come before that call.
            AddRemoveAlertas(_en, en.Detalle)
        End If

        'si es un NEW o UPDATE, analiza las nuevas alertas necesarias.
        If tipo <> TipoSP.Borrar Then
            LeerNuevasAlertas(en.Detalle, tipo)
        End If
    End Sub

    ''' <summary>
    ''' Both lists are scanned so a flagged period marks its installment both as stored and as it
    ''' arrives. Example: stored lines (cuota 1, period A, alert 7) and (cuota 2, period B, alert 8)
    ''' with B flagged give {2}; alert 8 is marked for deletion, 2 is queued for a new alert, and A
    ''' keeps alert 7.
    ''' </summary>
    Private Sub AddRemoveAlertas(ByVal vieja As List(Of AcuerdoMultaDetalle), ByVal _nueva As List(Of AcuerdoMultaDetalle))
        'elimina las alertas generadas del acuerdo anterior.

        For Each vDetalle In vieja
            If Linea.hasChange(vDetalle.Periodo) Then
                ActualizarCuota(vDetalle.NumeroCuota)
            End If
        Next

        For Each nvoDetalle In _nueva
            If Linea.hasChange(nvoDetalle.Periodo) Then
                ActualizarCuota(nvoDetalle.NumeroCuota)
            End If
        Next

        DeleteOldAlertas(ActualizarCuota(), vieja)

        'de todas las cuotas que queden sueltas, crear nuevas alertas
        CreateNewAlertas(ActualizarCuota(), _nueva)

        ConservarAlertas(ActualizarCuota(), vieja)
    End Sub

    ''' <summary>
    ''' Adds the installment once, so several changed periods of the same installment do not repeat
    ''' it.
    ''' </summary>
    Private Sub ActualizarCuota(ByVal nroCuota As Int32)
        If Not _actualizarCuota.Contains(nroCuota) Then
            _actualizarCuota.Add(nroCuota)
        End If
    End Sub

    Private Function ActualizarCuota() As List(Of Int32)
        Return _actualizarCuota
    End Function

    ''' <summary>
    ''' Collects each distinct alert id of stored lines in the given installments; lines without an
    ''' id are skipped.
    ''' </summary>
    Private Sub DeleteOldAlertas(ByVal cuotas As List(Of Int32), ByVal vieja As List(Of AcuerdoMultaDetalle))

        For Each nvoDetalle In vieja
            If cuotas.Contains(nvoDetalle.NumeroCuota) Then
                'si no tenia la alerta, lo estaba creando, asi que no es un error que no tenga.
                If nvoDetalle.IdAlerta.HasValue Then

                    If Not _deleteAlertas.Contains(nvoDetalle.IdAlerta.Value) Then
                        _deleteAlertas.Add(nvoDetalle.IdAlerta.Value)
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub CreateNewAlertas(ByVal cuotas As List(Of Int32), ByVal _nueva As List(Of AcuerdoMultaDetalle))

        For Each nro In cuotas
            ' Every changed installment is queued, whether or not it had an alert before.
            _addAlertas.Add(nro)
        Next
    End Sub

    ''' <summary>
    ''' Keeps the alert id of each stored line whose installment is unchanged, keyed by period;
    ''' Dictionary.Add throws ArgumentException if two such lines share a period.
    ''' </summary>
    Private Sub ConservarAlertas(ByVal cuotas As List(Of Int32), ByVal vieja As List(Of AcuerdoMultaDetalle))

        For Each nvoDetalle In vieja
            If Not cuotas.Contains(nvoDetalle.NumeroCuota) Then
                If nvoDetalle.IdAlerta.HasValue Then
                    _conservarAlertas.Add(nvoDetalle.Periodo, nvoDetalle.IdAlerta.Value)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' A pair counts as unchanged only when all nine compared fields are equal; the flag is stored
    ''' under the stored line's period, not the incoming one.
    ''' </summary>
    Private Sub EvaluarCambiosPorLinea(ByVal orig As List(Of AcuerdoMultaDetalle), ByVal nueva As List(Of AcuerdoMultaDetalle))
        Dim nro As Integer = 0

        For Each detalle In orig
            ' Lines are paired by position. Lines of orig with no counterpart in nueva count as changed.
            ' Extra lines at the end of nueva are never compared.
            If nro < nueva.Count AndAlso ((nueva(nro).FechaCuota = detalle.FechaCuota) _
                    And (nueva(nro).FechaPago = detalle.FechaPago) _
                    And (nueva(nro).IdSucursal = detalle.IdSucursal) _
                    And (nueva(nro).IdUsuario = detalle.IdUsuario) _
                    And (nueva(nro).importe = detalle.importe) _
                    And (nueva(nro).NumeroCuota = detalle.NumeroCuota) _
                    And (nueva(nro).Password = detalle.Password) _
                    And (nueva(nro).Periodo = detalle.Periodo) _
                    And (nueva(nro).Usuario = detalle.Usuario)) Then

                'no cambio
            Else
                'cambio.
                If Not Linea.hasChange(detalle.Periodo) Then
                    ' The check keeps each period in Linea only once.
                    Linea.setChange(detalle.Periodo)
                End If
            End If

            nro = nro + 1
        Next

        ''Todos los cambios por linea fueron completados.
    End Sub

    ''' <summary>
    ''' Returns the alert id of the first line with that installment number, or Nothing when none
    ''' matches or that line has no alert.
    ''' </summary>
    Private Function getAlertaFrom(ByVal en As List(Of AcuerdoMultaDetalle), ByVal NumeroCuota As Integer) As Int64?

        For Each detalle In en
            If detalle.NumeroCuota = NumeroCuota Then
                Return detalle.IdAlerta
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the installment of the first line with that period; with no match, Nothing converts
    ''' to 0 for the Integer result.
    ''' </summary>
    Private Function getCuotaFrom(ByVal en As List(Of AcuerdoMultaDetalle), ByVal periodo As String) As Integer

        For Each detalle In en
            If detalle.Periodo = periodo Then
                Return detalle.NumeroCuota
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Groups incoming lines by installment and builds one alert per group, using the group's first
    ''' due date and a slash-joined period text. A line is taken on Insert, when no old alert is
    ''' pending deletion, or when its installment is queued in _addAlertas. Example: on an Update
    ''' where only installment 3 changed and had alert 90, only lines of installment 3 are grouped;
    ''' with no deletion pending, every line is.
    ''' </summary>
    Private Sub LeerNuevasAlertas(ByVal en As List(Of AcuerdoMultaDetalle), ByVal tipo As TipoSP)
        ' This caps the joined period text at 149 characters. Example: text of 145 characters plus
        ' a 6-character period gives 151 > 148, so "/#" is added (147). Later lines add nothing
        ' more once "/#" is there.
        Dim largoPeriodos = 150

        ' _dicFecVen marks which installments have started a group, _dicPerc holds the capped text
        ' and _dicPer every period without a limit.
        Dim _dicFecVen As Dictionary(Of Int16, DateTime) = New Dictionary(Of Int16, DateTime)()
        Dim _dicPerc As Dictionary(Of Int16, String) = New Dictionary(Of Int16, String)()
        Dim _dicPer As Dictionary(Of Int16, List(Of String)) = New Dictionary(Of Int16, List(Of String))()

        For Each detalle In en

            If (tipo = TipoSP.Insert Or _deleteAlertas.Count = 0 Or _addAlertas.Contains(detalle.NumeroCuota)) Then

                AddTo(_dicPer, detalle.NumeroCuota, detalle.Periodo)

                If Not _dicFecVen.ContainsKey(detalle.NumeroCuota) Then
                    ' The first line of an installment starts its text and fixes its due date.
                    _dicPerc.Item(detalle.NumeroCuota) = detalle.Periodo.ToString() 'son strings concat.
                    _dicFecVen.Item(detalle.NumeroCuota) = detalle.FechaCuota

                ElseIf _dicPerc.Item(detalle.NumeroCuota).EndsWith("/#") Then
                    ' The marker is already there.
                ElseIf (Len(_dicPerc.Item(detalle.NumeroCuota)) + Len(detalle.Periodo.ToString()) <= largoPeriodos - 2) Then
                    _dicPerc.Item(detalle.NumeroCuota) += "/" & detalle.Periodo.ToString()

                ElseIf Len(_dicPerc.Item(detalle.NumeroCuota)) <= largoPeriodos - 3 Then
                    _dicPerc.Item(detalle.NumeroCuota) += "/#"
                Else
                    ' Reached when the text is already 148 or more characters long; it is cut to
                    ' 147 and ends with "/.", so it stays at 149 on every later line too.
                    _dicPerc.Item(detalle.NumeroCuota) = _dicPerc.Item(detalle.NumeroCuota).Substring(0, largoPeriodos - 3) & "/."
                End If
            End If
        Next

        For Each key In _dicFecVen.Keys
            ' Keys come from _dicFecVen, which is filled together with _dicPerc and _dicPer, so
            ' each lookup finds its entry.
            Add(key, _dicPerc.Item(key), _dicFecVen.Item(key), _dicPer.Item(key))
        Next
    End Sub

    ''' <summary>
    ''' Collects every period of an installment, with no length limit, for
    ''' ClassCrearAlerta.Periodos.
    ''' </summary>
    Private Sub AddTo(ByRef _dicPer As Dictionary(Of Int16, List(Of String)), ByVal nroCuota As Int16, ByVal periodo As String)
        If Not _dicPer.ContainsKey(nroCuota) Then
            _dicPer.Add(nroCuota, New List(Of String))
        End If

        _dicPer.Item(nroCuota).Add(periodo)
    End Sub

    ''' <summary>
    ''' Set of flagged periods kept as a list; membership is by string equality.
    ''' </summary>
    Public Class ClassLinea
        Private _dicLineaChange As New List(Of String)()

        Public Sub New()

        End Sub

        Public Sub setChange(ByVal periodo As String)
            _dicLineaChange.Add(periodo)
        End Sub

        Public Function hasChange(ByVal periodo As String) As Boolean
            Return _dicLineaChange.Contains(periodo)
        End Function
    End Class

    ''' <summary>
    ''' Holds the data for one alert to create; Periodos returns the list passed to the constructor,
    ''' not a copy.
    ''' </summary>
    Public Class ClassCrearAlerta
        Private _nroCuota As Int16
        Private _mensaje As String
        Private _fechaVencimiento As DateTime
        Private _periodo As New List(Of String)()

        Public Sub New(ByVal nroCuota As Int16, ByVal mensaje As String, ByVal fechaVencimiento As DateTime, ByVal periodo As List(Of String))
            _nroCuota = nroCuota
            _mensaje = mensaje
            _fechaVencimiento = fechaVencimiento
            _periodo = periodo
        End Sub

        Public Function Periodos() As List(Of String)
            Return _periodo
        End Function

        Public Function NroCuota() As Int16
            Return _nroCuota
        End Function

        Public Function Mensaje() As String
            Return _mensaje
        End Function

        Public Function Vencimiento() As DateTime
            Return _fechaVencimiento
        End Function

        Public Function VencimientoString() As String
            ' The "/" in the format is replaced by the current culture's date separator.
            Return _fechaVencimiento.ToString("dd/MM/yyyy")
        End Function

    End Class
End Class
