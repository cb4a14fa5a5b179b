' Works out which payment alerts a payment promise's installment lines need: which stored alerts
' to delete, which to keep by period, and which installments get a new alert with what message and
' due date. The constructor does all the work. On Modificacion it loads the stored detail and
' marks the changed periods in Linea. It then turns those periods into installment numbers, which
' fill the delete, add and keep collections. Unless the type is UpdateOne, it finally builds
' CrearAlertas from the incoming lines. Results are read through CrearAlertas, BorrarAlertas and
' ConservarAlertasFrom, and are filled during construction.
Imports Brivitia.Reglas

Public Class DetalleHelper
    ''' <summary>
    ''' Stored detail lines of the promise, loaded only for Modificacion; for every other type this
    ''' stays Nothing.
    ''' </summary>
    Private _en As List(Of Dominios.Entidades.PromesaDePagoDetalle)
#Region "PUBLICs"
    ''' <summary>
    ''' Alerts to create, keyed by installment number and filled by LeerNuevasAlertas through Add.
    ''' </summary>
    Public CrearAlertas As New Dictionary(Of Short, ClassCrearAlerta)
    ''' <summary>
    ''' Alert ids of stored lines whose installment changed, without duplicates.
    ''' </summary>
    Private _deleteAlertas As New List(Of Long)
    ''' <summary>
    ''' Installment numbers whose alerts must be rebuilt; on Modificacion, LeerNuevasAlertas uses it
    ''' to pick lines.
    ''' </summary>
    Private _addAlertas As New List(Of Integer)
    ''' <summary>
    ''' Maps a period to the alert id of a stored line in an untouched installment, so that alert
    ''' can be reused.
    ''' </summary>
    Private _conservarAlertas As New Dictionary(Of String, Long)
    ''' <summary>
    ''' Distinct installment numbers touched by a change, taken from the stored or the incoming
    ''' lines.
    ''' </summary>
    Private _actualizarCuota As New List(Of Integer)
    Dim Linea As New ClassLinea

    ''' <summary>
    ''' Returns the list itself, not a copy, so a caller's changes to it show up here.
    ''' </summary>
    Public Function BorrarAlertas() As List(Of Long)
        Return _deleteAlertas
    End Function

    ''' <summary>
    ''' Returns Nothing for any period that was not kept, which is every period unless the type was
    ''' Modificacion.
    ''' </summary>
    Public Function ConservarAlertasFrom(ByVal periodo As String) As Long?
        If _conservarAlertas.ContainsKey(periodo) Then
            Return _conservarAlertas(periodo)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' A second Add with the same installment number throws from Dictionary.Add.
    ''' </summary>
    Public Sub Add(ByVal nroCuota As Short, ByVal mensaje As String, ByVal fechaVencimiento As Date, ByVal periodo As List(Of String))
        CrearAlertas.Add(nroCuota, New ClassCrearAlerta(nroCuota, mensaje, fechaVencimiento, periodo))
    End Sub
#End Region


    ''' <summary>
    ''' Order matters: lines are marked changed before AddRemoveAlertas maps them to installments,
    ''' and LeerNuevasAlertas runs last because it filters on the collections those steps fill.
    ''' UpdateOne skips all alert work and leaves every collection empty.
    ''' </summary>
    Public Sub New(ByVal en As Dominios.Entidades.PromesaDePago, ByVal tipo As Base.TipoSP)
        If tipo = Base.TipoSP.Modificacion Then
            _en = New PromesasDePagos().GetUno(en.IdPromesaDePago).Detalle
            EvaluarCambiosPorLinea(_en, en.Detalle)
            AddRemoveAlertas(_en, en.Detalle)
        End If
        If tipo <> Base.TipoSP.UpdateOne Then
            LeerNuevasAlertas(en.Detalle, tipo)
        End If
    End Sub

    ''' <summary>
    ''' Example: stored lines A and B are in installment 1 and C is in installment 2, and only B's
    ''' amount changed. Installment 1 is queued, the alerts of A and B go to _deleteAlertas (once if
    ''' they share one), installment 1 goes to _addAlertas, and C's alert is kept under C's period.
    ''' </summary>
    Private Sub AddRemoveAlertas(ByVal vieja As List(Of Dominios.Entidades.PromesaDePagoDetalle), ByVal _nueva As List(Of Dominios.Entidades.PromesaDePagoDetalle))
        For Each d In vieja
            If Linea.hasChange(d.Periodo) Then ActualizarCuota(d.NumeroCuota)
        Next
        ' An incoming line counts only when its period was marked from the stored side, so a new
        ' installment number on such a period is queued as well.
        For Each d In _nueva
            If Linea.hasChange(d.Periodo) Then ActualizarCuota(d.NumeroCuota)
        Next
        DeleteOldAlertas(ActualizarCuota, vieja)
        CreateNewAlertas(ActualizarCuota, _nueva)
        ' Runs after the queue is complete, so a kept alert never belongs to an installment being
        ' rebuilt.
        ConservarAlertas(ActualizarCuota, vieja)
    End Sub

    ''' <summary>
    ''' The Contains check keeps each installment in the list only once.
    ''' </summary>
    Private Sub ActualizarCuota(ByVal nroCuota As Integer)
        If Not _actualizarCuota.Contains(nroCuota) Then _actualizarCuota.Add(nroCuota)
    End Sub

    Private Function ActualizarCuota() As List(Of Integer)
        Return _actualizarCuota
    End Function

    ''' <summary>
    ''' Lines without an alert id add nothing, and the Contains check stops an id shared by several
    ''' lines from being queued twice.
    ''' </summary>
    Private Sub DeleteOldAlertas(ByVal cuotas As List(Of Integer), ByVal vieja As List(Of Dominios.Entidades.PromesaDePagoDetalle))
        For Each d In vieja
            If cuotas.Contains(d.NumeroCuota) AndAlso d.IdAlerta.HasValue Then
                If Not _deleteAlertas.Contains(d.IdAlerta.Value) Then _deleteAlertas.Add(d.IdAlerta.Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies every queued installment number; the incoming lines are not read.
    ''' </summary>
    Private Sub CreateNewAlertas(ByVal cuotas As List(Of Integer), ByVal _nueva As List(Of Dominios.Entidades.PromesaDePagoDetalle))
        For Each p In cuotas
            _addAlertas.Add(p)
        Next
    End Sub

    Private Sub ConservarAlertas(ByVal cuotas As List(Of Integer), ByVal vieja As List(Of Dominios.Entidades.PromesaDePagoDetalle))
        For Each d In vieja
            If Not cuotas.Contains(d.NumeroCuota) AndAlso d.IdAlerta.HasValue Then
                ' Dictionary.Add throws if two kept stored lines share a period.
                _conservarAlertas.Add(d.Periodo, d.IdAlerta.Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lines are paired by position, not by key. An old line with no new line at its position
    ''' counts as changed. New lines past the old count are not compared here.
    ''' </summary>
    Private Sub EvaluarCambiosPorLinea(ByVal orig As List(Of Dominios.Entidades.PromesaDePagoDetalle), ByVal nueva As List(Of Dominios.Entidades.PromesaDePagoDetalle))
        ' cc is the position in the incoming list that is paired with the current stored line.
        Dim cc As Integer = 0
        For Each det In orig
            If cc < nueva.Count AndAlso (nueva(cc).FechaCuota = det.FechaCuota And _
                    nueva(cc).FechaPago = det.FechaPago And _
                    nueva(cc).IdSucursal = det.IdSucursal And _
                    nueva(cc).IdUsuario = det.IdUsuario And _
                    nueva(cc).importe = det.importe And _
                    nueva(cc).NumeroCuota = det.NumeroCuota And _
                    nueva(cc).Password = det.Password And _
                    nueva(cc).Periodo = det.Periodo And _
                    nueva(cc).Usuario = det.Usuario) Then
                'Sin cambios
            Else
                ' A period is recorded once, even when several stored lines carry it.
                If Not Linea.hasChange(det.Periodo) Then Linea.setChange(det.Periodo)
            End If
            cc += 1
        Next
    End Sub

    ''' <summary>
    ''' Returns the alert id of the first line with that installment, or Nothing when no line
    ''' matches, because the function ends without a Return.
    ''' </summary>
    Private Function getAlertaFrom(ByVal en As List(Of Dominios.Entidades.PromesaDePagoDetalle), ByVal NumeroCuota As Integer) As Long?
        For Each l In en
            If l.NumeroCuota = NumeroCuota Then Return l.IdAlerta
        Next
    End Function

    ''' <summary>
    ''' Returns the installment of the first line with that period, or 0 when no line matches, the
    ''' Integer default.
    ''' </summary>
    Private Function getCuotaFrom(ByVal en As List(Of Dominios.Entidades.PromesaDePagoDetalle), ByVal periodo As String) As Integer
        For Each l In en
            If l.Periodo = periodo Then Return l.NumeroCuota
        Next
    End Function

    Private Sub LeerNuevasAlertas(ByVal en As List(Of Dominios.Entidades.PromesaDePagoDetalle), ByVal tipo As Base.TipoSP)
        ' Messages are capped near 150 characters. For each installment, the dictionaries hold the
        ' first line's due date, the slash-joined periods and the full list of periods.
        Dim _maxLen As Integer = 150, _dicFecha As New Dictionary(Of Short, Date), _dicMensaje As New Dictionary(Of Short, String), _dicPeriodo As New Dictionary(Of Short, List(Of String))
        For Each p In en
            ' Every line qualifies on Insert or when the stored promise has no alert to delete or
            ' keep. Otherwise only the installments queued in _addAlertas qualify.
            If tipo = Base.TipoSP.Insert Or (_deleteAlertas.Count = 0 And _conservarAlertas.Count = 0) Or _addAlertas.Contains(p.NumeroCuota) Then
                AddTo(_dicPeriodo, p.NumeroCuota, p.Periodo)
                ' The first line of an installment, in list order, sets the message and the due
                ' date; later lines only extend the message.
                If Not _dicFecha.ContainsKey(p.NumeroCuota) Then
                    _dicMensaje(p.NumeroCuota) = p.Periodo.ToString
                    _dicFecha(p.NumeroCuota) = p.FechaCuota
                Else
                    ' Example: a 6-character message and a 6-character period give 12, which is
                    ' within 148, so the result has 13 characters with the slash. The slash is not
                    ' counted in the check, so a message can reach 149.
                    If Not _dicMensaje(p.NumeroCuota).EndsWith("/#") AndAlso Len(_dicMensaje(p.NumeroCuota)) + Len(p.Periodo.ToString) <= _maxLen - 2 Then
                        'agrego el periodo al mensaje
                        _dicMensaje(p.NumeroCuota) = _dicMensaje(p.NumeroCuota) & "/" & p.Periodo.ToString
                    Else
                        ' When a period no longer fits, a message already ending in the marker
                        ' stays as it is. A message of up to 147 characters gets the marker, so
                        ' 145 becomes 147. A longer one is cut to 147 and ends in slash-dot, 149
                        ' in all, and cutting it again leaves it unchanged.
                        If _dicMensaje(p.NumeroCuota).EndsWith("/#") Then
                            ' The marker is already there.
                        ElseIf Len(_dicMensaje(p.NumeroCuota)) <= _maxLen - 3 Then
                            _dicMensaje(p.NumeroCuota) = _dicMensaje(p.NumeroCuota) & "/#"
                        Else
                            _dicMensaje(p.NumeroCuota) = _dicMensaje(p.NumeroCuota).Substring(0, _maxLen - 3) & "/."
                        End If
                    End If
                End If
            End If
        Next
        ' Each installment with a qualifying line becomes one alert, and periods past the message
        ' cap still reach its period list.
        For Each nroCuota In _dicFecha.Keys
            Add(nroCuota, _dicMensaje(nroCuota), _dicFecha(nroCuota), _dicPeriodo(nroCuota))
        Next
    End Sub

    Private Sub AddTo(ByRef _dicPer As Dictionary(Of Short, List(Of String)), ByVal nroCuota As Short, ByVal periodo As String)
        ' Creates the list on an installment's first period, so later periods are appended to it.
        If Not _dicPer.ContainsKey(nroCuota) Then _dicPer.Add(nroCuota, New List(Of String))
        _dicPer(nroCuota).Add(periodo)
    End Sub

    ''' <summary>
    ''' Records changed periods; setChange does not remove duplicates, so callers check hasChange
    ''' first.
    ''' </summary>
    Public Class ClassLinea
        Private _dicLineaChange As New List(Of String)
        Public Sub setChange(ByVal periodo As String)
            _dicLineaChange.Add(periodo)
        End Sub
        Public Function hasChange(ByVal periodo As String) As Boolean
            Return _dicLineaChange.Contains(periodo)
        End Function
    End Class

    ''' <summary>
    ''' One alert to create; Periodos returns the list that was passed in, not a copy.
    ''' </summary>
    Public Class ClassCrearAlerta
        Private _nroCuota As Short, _mensaje As String, _fechaVencimiento As Date, _periodo As New List(Of String)
        Public Sub New(ByVal nroCuota As Short, ByVal mensaje As String, ByVal fechaVencimiento As Date, ByVal periodo As List(Of String))
            _nroCuota = nroCuota
            _mensaje = mensaje
            _fechaVencimiento = fechaVencimiento
            _periodo = periodo
        End Sub
        Public Function Periodos() As List(Of String)
            Return _periodo
        End Function
        Public Function NroCuota() As Short
            Return _nroCuota
        End Function
        Public Function Mensaje() As String
            Return _mensaje
        End Function
        Public Function Vencimiento() As Date
            Return _fechaVencimiento
        End Function
        Public Function VencimientoString() As String
            ' The slash in this custom format is replaced by the current culture's date separator.
            Return _fechaVencimiento.ToString("dd/MM/yyyy")
        End Function
    End Class
End Class
