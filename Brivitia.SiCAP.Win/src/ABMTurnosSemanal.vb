' Shows one court's bookings for a week. The court combo's change event drives everything: it
' fetches the bookings between fechaDesde and fechaHasta, builds a grid with one column per day
' and two rows per hour, and fills the matching cells with a contact line and a colour.
' Double-clicking a day cell sends the chosen date, slot and court back to an ABMTurnos parent
' form and closes this one. idCancha, fechaDesde, fechaHasta and padre must be set before the form
' loads, because selecting a court in OnLoad can already build the grid.
Imports Brivitia.Entidades
Imports System.Windows.Forms
Imports Infragistics
Imports Infragistics.Win.UltraWinGrid


#If Not SICLUB Then
Namespace Brivitia.SiCAP.Win
#End If
Public Class ABMTurnosSemanal
  Inherits BaseDetalle
  Private _publicos As Publicos
  Public idCancha As Integer
  Public fechaDesde As DateTime
  Public fechaHasta As DateTime

  Dim dtGrilla As DataTable
  Dim dtTurnosDados As DataTable

  Public _padre As System.Windows.Forms.Form
  Public Property padre() As System.Windows.Forms.Form
    Get
      Return _padre
    End Get
    Set(ByVal value As System.Windows.Forms.Form)
      _padre = value
    End Set
  End Property

#Region "Propiedades"
  ''' <summary>
  ''' Wraps the public field idCancha, so both names read and write the same value.
  ''' </summary>
  Public Property _idCancha() As Integer
    Get
      Return idCancha
    End Get
    Set(ByVal value As Integer)
      idCancha = value
    End Set
  End Property

  Public Property _fechaDesde() As Date
    Get
      Return fechaDesde
    End Get
    Set(ByVal value As Date)
      fechaDesde = value
    End Set
  End Property

  Public Property _fechaHasta() As Date
    Get
      Return fechaHasta
    End Get
    Set(ByVal value As Date)
      fechaHasta = value
    End Set
  End Property

#End Region

  Public Sub New()
    ' Llamada necesaria para el diseñador.
    InitializeComponent()

  End Sub

  Public Sub New(ByVal entidad As Entidades.Turno)
    ' Llamada necesaria para el diseñador.
    InitializeComponent()
    Me._entidad = entidad
  End Sub

  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
    MyBase.OnLoad(e)
    _publicos = New Publicos()

    _publicos.CargaComboCancha(cmbCancha)

    ' If this changes the combo's selection, the grid is built through
    ' cmbCancha_SelectedIndexChanged.
    cmbCancha.SelectedValue = _idCancha


  End Sub

#If SICLUB Then
  Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
#Else
  Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
#End If
    Return New Reglas.Canchas()
  End Function

  ''' <summary>
  ''' Accepting only closes the form; a slot is handed back to the parent only by double-clicking a
  ''' cell.
  ''' </summary>
  Protected Overrides Sub Aceptar()
    Me.Close()
  End Sub

  Private Sub cmbCancha_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCancha.SelectedIndexChanged
    CargarSemana()
    formatoGrilla()
  End Sub

  Private Sub grdTurnos_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles grdTurnos.DoubleClickCell


    ' Only the day columns, captioned with long date strings, pass this test; the fixed columns
    ' carry the captions listed here.
    If Not (e.Cell.Column.Header.Caption = "Cancha" Or e.Cell.Column.Header.Caption = "horario2" Or e.Cell.Column.Header.Caption = "horarioGrabar" Or e.Cell.Column.Header.Caption = "Horario" Or e.Cell.Column.Header.Caption = " ") Then
      ' If padre is not an ABMTurnos, the double-click does nothing and the form stays open.
      If TypeOf Me.padre Is ABMTurnos Then
        ' The caption is parsed back into a date, so it depends on ToLongDateString output being
        ' readable by CDate in the current culture.
        CType(Me.padre, ABMTurnos)._fechaSemanal = CDate(e.Cell.Column.Header.Caption)
        ' Sends the row's hidden slot key, such as "14:30" or "14:60", rather than the visible
        ' hour.
        CType(Me.padre, ABMTurnos)._horarioSemanal = Me.grdTurnos.DisplayLayout.Rows(e.Cell.Row.Index).Cells("horarioGrabar").Value.ToString()
        CType(Me.padre, ABMTurnos).cmbCancha.SelectedValue = cmbCancha.SelectedValue
        Me.Close()
      End If
    End If
  End Sub

  Private Sub CargarSemana()
    Dim Reglas As Reglas.Turnos = New Reglas.Turnos()
    ' Keeps the bookings for the selected court and range in dtTurnosDados, which
    ' MachearDatosGrilla reads to fill the cells.
    dtTurnosDados = Reglas.RecuperarturnosSemana(_fechaDesde, _fechaHasta, CInt(cmbCancha.SelectedValue))
    formatoGrilla()
  End Sub

  Private Sub formatoGrilla()
    inicializarGrilla()
  End Sub
  Private Sub inicializarGrilla()

    ' Obtengo un DataTable para la grilla
    dtGrilla = crearTablaGrilla()
    grdTurnos.DataSource = dtGrilla

    grdTurnos.DisplayLayout.Bands(0).Columns("horarioGrabar").Hidden = True
    grdTurnos.DisplayLayout.Bands(0).Columns("cancha").Hidden = True

    grdTurnos.DisplayLayout.Bands(0).Columns("horario").Header.Caption = "Horario"
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").Width = 60
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
    grdTurnos.DisplayLayout.Bands(0).Columns("horario2").Header.Caption = " "
    grdTurnos.DisplayLayout.Bands(0).Columns("horario2").Width = 30
    grdTurnos.DisplayLayout.Bands(0).Columns("horario2").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
    CargarHorarios(dtGrilla)

  End Sub
  Private Function crearTablaGrilla() As DataTable

    Dim dt As DataTable = New DataTable()
    Dim dia As DateTime = fechaDesde
    ' Ending one day after fechaHasta makes the loop include the last day; Monday to Sunday gives
    ' seven day columns. Only the short date is compared, so the time parts are ignored.
    ' fechaDesde must be on or before fechaHasta for the loop to stop.
    Dim fechaFin As DateTime = _fechaHasta.AddDays(1)


    'Creo las primeras columnas con los nombres de los dias
    dt.Columns.Add("horario", Type.GetType("System.String"))
    dt.Columns.Add("horario2", Type.GetType("System.String"))
    dt.Columns.Add("horarioGrabar", Type.GetType("System.String"))
    dt.Columns.Add("Cancha", Type.GetType("System.String"))
    While Format(dia, "Short Date") <> Format(fechaFin, "Short Date")
      ' The column key is the long date text, which also becomes the header caption that later
      ' code parses back into a date.
      dt.Columns.Add(dia.ToLongDateString, Type.GetType("System.String"))
      dia = dia.AddDays(1)
    End While

    Return dt
  End Function


  Private Sub CargarHorarios(ByRef dtgrilla As DataTable)
    ' The range comes as "start/end" whole hours. "8/22" gives hours 8 through 22, which is 15
    ' hours and 30 rows.
    Dim rangohorario As String = New Reglas.Canchas().GetRangoHorario(CInt(cmbCancha.SelectedValue))
    Dim horainicio As Integer = CInt(rangohorario.Split("/"c)(0))
    Dim horaFin As Integer = CInt(rangohorario.Split("/"c)(1))
    For i As Integer = horainicio To horaFin
      For j As Integer = 0 To 1
        Dim fila As System.Data.DataRow = dtgrilla.NewRow()
        fila("cancha") = String.Empty
        ' Each hour gets two rows. For i = 9 the slot keys are "9:30" and "9:60", and both rows
        ' show "9:00" in horario.
        If j = 0 Then
          fila("horario2") = "'30"
          fila("horarioGrabar") = i.ToString + ":30"
        Else
          fila("horario2") = "'60"
          fila("horarioGrabar") = i.ToString + ":60"
        End If
        fila("horario") = i.ToString + ":00"

        dtgrilla.Rows.Add(fila)
      Next
    Next

    ' Because both rows of an hour share the same horario text, merging shows a single bold,
    ' centred hour cell spanning the two half-hour rows.
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellStyle = MergedCellStyle.Always
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellEvaluationType = MergedCellEvaluationType.MergeSameValue
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    grdTurnos.DataSource = dtgrilla
    MachearDatosGrilla()
  End Sub

  ''' <summary>
  ''' Checks every booking against every grid row and every day column, so the work grows with
  ''' bookings × rows × days. A cell is filled when the booking date equals the column date and its
  ''' horariograbar equals the row's slot key.
  ''' </summary>
  Private Sub MachearDatosGrilla()
    For Each r As DataRow In dtTurnosDados.Rows
      For Each Fila As UltraGridRow In Me.grdTurnos.DisplayLayout.Rows
        For Each col As UltraGridColumn In Me.grdTurnos.DisplayLayout.Bands(0).Columns
          If Not (col.Header.Caption = "Cancha" Or col.Header.Caption = "horario2" Or col.Header.Caption = "horarioGrabar" Or col.Header.Caption = "Horario" Or col.Header.Caption = " ") Then
            If CDate(r("fecha")) = CDate(col.Header.Caption) And Fila.Cells("horarioGrabar").Value.ToString() = r("horariograbar").ToString() Then
#If SICLUB Then
              ' An empty document number marks a visitor booking, so the visitor's name and phones
              ' are shown.
              If r("NroDocSocio").ToString() = "" Then
#Else
              ' An empty document number marks a visitor booking, so the visitor's name and phones
              ' are shown.
              If r("NroDocPropietario").ToString() = "" Then
#End If
                Me.grdTurnos.DisplayLayout.Rows(Fila.Index).Cells(col.Key).Value = r("NombreVisitante").ToString() + " / Tel: " + r("TelVis").ToString() + " / Cel: " + r("CelVis").ToString()
              Else
#If SICLUB Then
                Me.grdTurnos.DisplayLayout.Rows(Fila.Index).Cells(col.Key).Value = r("NombreSocio").ToString() + " / Tel:" + r("TelSoc").ToString() + " / Cel: " + r("CelSoc").ToString()
#Else
                Me.grdTurnos.DisplayLayout.Rows(Fila.Index).Cells(col.Key).Value = r("NombrePropietario").ToString() + " / Tel:" + r("TelProp").ToString() + " / Cel: " + r("CelProp").ToString()
#End If
              End If
              ' The colour checks run in order: a fixed booking is bisque whoever holds it;
              ' otherwise visitor bookings are red and the rest light green.
              If CBool(r("turnoFijo")) Then
                Me.grdTurnos.DisplayLayout.Rows(Fila.Index).Cells(col.Key).Appearance.BackColor = Color.Bisque
#If SICLUB Then
              ElseIf r("NroDocSocio").ToString() = "" Then
#Else
              ElseIf r("NroDocPropietario").ToString() = "" Then
#End If
                Me.grdTurnos.DisplayLayout.Rows(Fila.Index).Cells(col.Key).Appearance.BackColor = Color.Red
              Else
                Me.grdTurnos.DisplayLayout.Rows(Fila.Index).Cells(col.Key).Appearance.BackColor = Color.LightGreen
              End If

            End If
          End If
        Next
      Next
    Next
  End Sub
End Class
#If Not SICLUB Then
End Namespace
#End If
