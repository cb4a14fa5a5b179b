' Shows a ship's pending launch list for one departure date, numbers its rows and highlights one
' vessel, with an optional countdown that closes the form. The constructor stores the ship, date
' and vessel ids; OnLoad sets up the timers, fills the grid and then starts the timers. The grid
' fill runs ActualizaOrden and then AjustarColumnasGrilla.
#Region " Imports "
Imports Brivitia.Win
Imports Brivitia.Controles
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
#End Region

Public Class BotadosPendientes

#Region " Atributos "
    Private _publicos As Publicos

    Private _cargandoPantalla As Boolean
    Private _fechaSalida As DateTime
    Private _idNave As Int32
    Private _idEmbarcacion As Int64

#End Region

#Region " Metodos "

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Dim tiempoConfirmacion As Integer
        Try
            ' If reading this value throws, tiempoConfirmacion stays zero, so the form stays open
            ' with no countdown.
            tiempoConfirmacion = Publicos.TiempoConfirmacionBotado
            If tiempoConfirmacion > 0 Then
                ' For example, 5 seconds gives a bar of 50 steps, timerGeneral at 5000 ms and the
                ' bar timer at 5000/50 = 100 ms. So the bar drains one step every 100 ms and is
                ' empty when the form closes.
                pgbReloj.Maximum = tiempoConfirmacion * 10
                pgbReloj.Value = pgbReloj.Maximum
                timerGeneral.Interval = tiempoConfirmacion * 1000
                timerSegunderoParaBarra.Interval = CInt((tiempoConfirmacion * 1000) / (tiempoConfirmacion * 10))
            End If

        Catch ex As Exception
            tiempoConfirmacion = 0
        End Try

        MyBase.OnLoad(e)

        Try
            'Inicializar las entidades y clases de la capa de negocio
            _publicos = New Publicos

            _cargandoPantalla = False
            ugBotado.DisplayLayout.Override.ActiveAppearancesEnabled = DefaultableBoolean.False

            'Cargar los datos iniciales
            CargaGrillaDetalle()
            If tiempoConfirmacion > 0 Then
                ' The timers start only after the grid has been filled, so the countdown does not
                ' include the load time.
                timerGeneral.Start()
                timerSegunderoParaBarra.Start()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Protected Overrides Sub OnClosing(ByVal e As CancelEventArgs)
        MyBase.OnClosing(e)
    End Sub

#End Region
    Public Sub New(ByVal fechaSalida As DateTime, ByVal idNave As Integer, ByVal idEmbarcacion As Int64)
        ' This call is required by the designer.
        _cargandoPantalla = True
        InitializeComponent()

        Dim nav As Brivitia.Entidades.Nave
        Dim m As New Brivitia.Reglas.Naves
        nav = m.GetUno(idNave)

        _idNave = nav.IdNave
        txtNave.Text = nav.NombreNave
        _fechaSalida = fechaSalida
        _idEmbarcacion = idEmbarcacion
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub tsbCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

    Private Sub CargaGrillaDetalle()
        Try
            Cursor = Cursors.WaitCursor
            Dim reservas As New Cliente.Reservas
            ' If _idNave is outside the Int16 range, Short.Parse throws, and the message box below
            ' reports it.
            ugBotado.DataSource = reservas.GetParaBotar(Short.Parse(_idNave.ToString), _fechaSalida)

            ActualizaOrden()
            AjustarColumnasGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ActualizaOrden()
        Dim orden As Integer
        Dim fila As UltraGridRow

        ' Numbers run downward from the row count, so three rows get 3, 2 and 1 from top to
        ' bottom. txtOrden changes only when a row's IdEmbarcacion matches.
        orden = ugBotado.Rows.Count
        For Each fila In ugBotado.Rows
            fila.Cells("ORDEN").Value = orden
            If Int64.Parse(fila.Cells("IdEmbarcacion").Value.ToString) = _idEmbarcacion Then
                fila.Appearance.BackColor = Color.Yellow
                fila.Appearance.ForeColor = Color.Black
                txtOrden.Text = orden.ToString
            End If
            orden -= 1
        Next

    End Sub

    Private Sub AjustarColumnasGrilla()
        ' The dictionary is used only as a set of column keys, compared case-sensitively. Listed
        ' columns stay visible but disabled, and all others are hidden.
        Dim temp As New Dictionary(Of String, String)
        temp.Add("Orden", "")
        temp.Add("NombreEmbarcacion", "")
        temp.Add("FechaHoraSalida", "")

        For Each col As UltraGridColumn In ugBotado.DisplayLayout.Bands(0).Columns
            If Not temp.ContainsKey(col.Key) Then
                col.Hidden = True
            Else
                col.CellActivation = Activation.Disabled
            End If
        Next

    End Sub

    Private Sub timerSegunderoParaBarra_Tick(sender As Object, e As EventArgs) Handles timerSegunderoParaBarra.Tick
        ' This stops at Minimum so the bar is never set below its lower limit.
        If pgbReloj.Value > pgbReloj.Minimum Then
            pgbReloj.Value -= 1
        End If
    End Sub

    Private Sub timerGeneral_Tick(sender As Object, e As EventArgs) Handles timerGeneral.Tick
        ' This fires once the whole confirmation time has passed.
        Close()
    End Sub
End Class
