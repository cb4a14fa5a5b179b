' A Windows Forms screen for picking records by locality and vehicle type, ticking some of them
' and issuing a chosen type of letter for the ticked rows. OnLoad fills the three combos and then
' clears the selections, so the user must choose a letter type and a locality before Buscar runs.
' Buscar binds the query result to the grid, resets every tick and enables the select-all box only
' when rows exist. EmitirCartas reads its letter settings from the selected letter-type row and
' asks CartasFechas for dates. It then builds a typed Cartas table from the ticked rows, records
' the dispatch, shows the report and finally re-runs Buscar.
Imports System
Imports System.Windows.Forms
Imports System.Data
Imports Brivitia.Entidades
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Reglas
Imports System.Text
Imports System.Collections.Generic
Imports Brivitia.Win

Namespace Brivitia.Dominios.Win
Public Class Cartas

#Region "Constructor"
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub
#End Region

#Region "VARIABLES"
    ''' <summary>
    ''' Cleared on every reset whenever it holds a table.
    ''' </summary>
    Private _dt As DataTable

#End Region

#Region "Atributos"
    ''' <summary>
    ''' For localities and vehicle types, the members are set before DataSource so names show as
    ''' soon as the lists bind.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        Dim objRegla As Brivitia.Dominios.Reglas.Datos = New Brivitia.Dominios.Reglas.Datos()
        'Localidades
        Me.cmbLocalidades.DisplayMember = "NombreLocalidad"
        Me.cmbLocalidades.ValueMember = "IdLocalidad"
        Me.cmbLocalidades.DataSource = objRegla.GetLocalidadesImplicadas()

        'Tipos de vehiculos
        Dim objReglaTipoVehiculos As Brivitia.Dominios.Reglas.TiposVehiculos = New Brivitia.Dominios.Reglas.TiposVehiculos
        Me.cmbTipoDeVehiculo.DisplayMember = "NombreTipoVehiculo"
        Me.cmbTipoDeVehiculo.ValueMember = "IdTipoVehiculo"

        Me.cmbTipoDeVehiculo.DataSource = objReglaTipoVehiculos.GetAll()
        ' Setting index 0 throws if GetAll returned no rows, because a ComboBox rejects that index
        ' when its list is empty.
        cmbTipoDeVehiculo.SelectedIndex = 0
        'combo de cartas:
        CargaComboCartas()

        ' Runs last so the selections made by binding are cleared again, with the vehicle type
        ' left at the first entry.
        CargarValoresIniciales()

    End Sub
#End Region

#Region "Eventos"

    ''' <summary>
    ''' Letter type and locality are required here, while vehicle type may be left empty. The
    ''' Finally block restores the cursor on every path, including the early Returns.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            If (cmbTipoCarta.SelectedIndex = -1) Then
                MessageBox.Show("ATENCION: debe seleccionar un Tipo de Carta", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbTipoCarta.Focus()
                Return
            End If
            If (cmbLocalidades.SelectedIndex = -1) Then
                MessageBox.Show("ATENCION: debe seleccionar una Localidad", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbLocalidades.Focus()
                Return
            End If
            Me.Cursor = Cursors.WaitCursor

            Buscar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The vehicle id stays 0 when nothing is selected. The locality id is parsed without a check,
    ''' so this relies on the validation done in btnBuscar_Click.
    ''' </summary>
    Private Sub Buscar()

        Dim IdTipoVehiculo As Integer = 0
        Dim IdLocalidad As Integer = 0

        If (cmbTipoDeVehiculo.SelectedIndex >= 0) Then
            IdTipoVehiculo = Integer.Parse(Me.cmbTipoDeVehiculo.SelectedValue.ToString())
        End If
        IdLocalidad = Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString())

        Dim objRegla As Brivitia.Dominios.Reglas.Pagos = New Brivitia.Dominios.Reglas.Pagos()
        Dim dt As DataTable = Nothing
        dt = objRegla.GetParaCarta1(IdTipoVehiculo, IdLocalidad)
        dgvCartas.DataSource = dt

        tslInfo.Text = Me.dgvCartas.Rows.Count.ToString() + " Registros"


        ' Every tick starts as False. This clears ticks left over from an earlier search and gives
        ' EmitirCartas a non-null value to parse.
        For Each Row As DataGridViewRow In Me.dgvCartas.Rows
            Row.Cells("Check").Value = False
        Next

        If Me.dgvCartas.Rows.Count > 0 Then
            Me.chbTodos.Enabled = True
        Else
            Me.chbTodos.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Clears the rows of the bound table instead of unbinding it, so the grid keeps its columns.
    ''' The cast throws if the grid was bound to something other than a DataTable.
    ''' </summary>
    Private Sub CargarValoresIniciales()

        cmbLocalidades.SelectedIndex = -1
        cmbTipoCarta.SelectedIndex = -1
        cmbTipoDeVehiculo.SelectedIndex = 0
        If Not (dgvCartas.DataSource Is Nothing) Then
            DirectCast(dgvCartas.DataSource, DataTable).Rows.Clear()
        End If
        If Not (_dt Is Nothing) Then
            _dt.Rows.Clear()
        End If
        Me.chbTodos.Enabled = False

    End Sub

    ''' <summary>
    ''' Loads only letters of the DOMINIOS type, showing Codigo and using IdCarta as the value.
    ''' EmitirCartas later reads further columns of the same rows.
    ''' </summary>
    Public Sub CargaComboCartas()

        Dim regla As New Brivitia.Dominios.Reglas.Cartas
        cmbTipoCarta.DataSource = regla.GetxTipo(Brivitia.Dominios.Entidades.Carta.TipoCarta.DOMINIOS.ToString(), Carta.Columnas.Codigo.ToString())


        cmbTipoCarta.DisplayMember = Carta.Columnas.Codigo.ToString()
        cmbTipoCarta.ValueMember = Carta.Columnas.IdCarta.ToString()

    End Sub
    ''' <summary>
    ''' Copies the box's state onto every row, so unticking it clears all ticks, including ones set
    ''' by hand.
    ''' </summary>
    Private Sub chbTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTodos.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        For Each Row As DataGridViewRow In Me.dgvCartas.Rows
            Row.Cells("Check").Value = Me.chbTodos.Checked
        Next

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' F5 performs the same reset as the refresh button.
    ''' </summary>
    Private Sub Cartas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs())
        End If

    End Sub

    ''' <summary>
    ''' Every letter setting comes from the selected letter-type row. With no letter type selected,
    ''' the DirectCast result is Nothing and the Row access throws; tsbEmitirCartas_Click then shows
    ''' that error.
    ''' </summary>
    Private Sub EmitirCartas()

        dgvCartas.EndEdit()    'por si el usuario a clickeado en alguna CheckBox recientemente

        Dim objRegla As Brivitia.Dominios.Reglas.Cartas = Nothing
        Dim IdDatos As New List(Of Long)
        Dim row As DominiosDS.CartasRow = Nothing
        Dim ds As New DominiosDS.CartasDataTable
        Dim linea As New StringBuilder("")

        Dim TipoCarta As Integer = Integer.Parse(DirectCast(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdCarta.ToString()).ToString())
        Dim Conmetodopago As Boolean = Boolean.Parse(DirectCast(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.ConMetodosPago.ToString()).ToString())
        ' A DBNull or empty EnlazaAIdCarta turns into an empty string. That gives -1 here and
        ' leaves DiasAlerta at 0 below.
        Dim EnlazaDesde As Integer
        If (Not String.IsNullOrEmpty(DirectCast(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EnlazaAIdCarta.ToString()).ToString())) Then
            EnlazaDesde = Integer.Parse(DirectCast(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.IdCarta.ToString()).ToString())
        Else
            EnlazaDesde = -1
        End If
        Dim DiasAlerta As Integer = 0
        If (Not String.IsNullOrEmpty(DirectCast(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EnlazaAIdCarta.ToString()).ToString())) Then
            DiasAlerta = Integer.Parse(DirectCast(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EnlazaAIdCarta.ToString()).ToString())
        End If

        Dim f As CartasFechas = New CartasFechas(TipoCarta, EnlazaDesde, DiasAlerta)
        ' Any dialog result other than Yes skips the whole emission and only disposes the dialog.
        If (f.ShowDialog() = System.Windows.Forms.DialogResult.Yes) Then

            objRegla = New Brivitia.Dominios.Reglas.Cartas

            For Each fila As DataGridViewRow In dgvCartas.Rows
                ' A row counts only when its Check value is set and its text parses as True.
                If Not fila.Cells("Check").Value Is Nothing AndAlso Boolean.Parse(fila.Cells("Check").Value.ToString()) Then

                    row = ds.NewCartasRow
                    ' The builder is reused, so its Length is reset to 0 first. AppendLine ends
                    ' each part with a newline, so Destinatario has four lines: holder, domicile,
                    ' locality name and locality id cut to four characters, for example "123456"
                    ' becomes "1234".
                    linea.Length = 0
                    linea.AppendLine(fila.Cells("ccTitular2").Value.ToString())
                    linea.AppendLine(fila.Cells("ccIdDomicilio2").Value.ToString())
                    linea.AppendLine(fila.Cells("ccNombreLocalidad").Value.ToString())
                    If (fila.Cells("ccIdLocalidad2").Value.ToString().Length > 4) Then
                        linea.AppendLine(fila.Cells("ccIdLocalidad2").Value.ToString().Substring(0, 4))
                    Else
                        linea.AppendLine(fila.Cells("ccIdLocalidad2").Value.ToString())
                    End If
                    row.Destinatario = linea.ToString()
                    linea.Length = 0
                    ' Referencia has two lines: the plate, then the make.
                    linea.AppendLine(fila.Cells("ccPatenteVehiculo").Value.ToString())
                    linea.AppendLine(fila.Cells("ccMarcaVehiculo").Value.ToString())
                    row.Referencia = linea.ToString()
                    row.Texto = DirectCast(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString()).ToString()


                    ' Only letter types 1 and 4 highlight the vehicle plate; all other types leave
                    ' Resaltado empty. Type 2 also loads the record and its payments for each
                    ' ticked row.
                    If (TipoCarta = 1 Or TipoCarta = 4) Then
                        row.Resaltado = fila.Cells("ccPatenteVehiculo").Value.ToString()
                    Else
                        If (TipoCarta = 2) Then

                            Dim odato As New Dominios.Reglas.Datos
                            Dim opago As New Dominios.Reglas.Pagos
                            Dim dato As Dominios.Entidades.Dato = odato.GetUno(Long.Parse(fila.Cells("ccIdDato").Value.ToString()))
                            dato.Pagos = opago.GetDeUnDato(dato.IdDato)
                            row.Resaltado = String.Empty
                        Else
                            row.Resaltado = String.Empty
                        End If

                    End If

                    row.Texto2 = DirectCast(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto2.ToString()).ToString()
                    row.Firma = DirectCast(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString()).ToString()
                    ' The backslashes make "de" literal text, so the date reads as weekday name,
                    ' day, month name and year joined by "de". The month name follows the current
                    ' culture.
                    row.Fecha = NombreDia(DateTime.Now.DayOfWeek) & ", " & DateTime.Now.ToString("dd \de MMMMMMM \de yyyy")
                    row.Localidad = "Expediente de " + Me.cmbLocalidades.Text

                    ds.AddCartasRow(row)
                    ' The ids are added in the same order as the report rows, one for each ticked
                    ' row.
                    IdDatos.Add(Long.Parse(fila.Cells("ccIdDato").Value.ToString()))
                End If
            Next
            If (ds.Rows.Count > 0) Then
                ' When the dialog's link box is unticked, DiasAlerta is sent as 0 whatever the
                ' letter row held.
                If Not f.chbEnlazaProxCarta.Checked Then
                    DiasAlerta = 0
                End If
                ' The dispatch is recorded before the report opens. If this call throws, no report
                ' is shown and the click handler displays the error.
                objRegla.EnvioCartas(IdDatos, TipoCarta, Brivitia.Entidades.Usuario.Actual.Nombre, DiasAlerta, f.dtpFechaLiquidacion.Value, f.dtpFechaAlertaProxCarta.Value, f.dtpFechaAlertaLlamado.Value)

                ' The report uses the embedded Cartas.rdlc definition with the typed table as the
                ' DominiosDS_Cartas data source. The viewer is disposed once its modal window
                ' closes.
                Dim visor As VisorReportes = New VisorReportes("Brivitia.Dominios.Win.Cartas.rdlc", "DominiosDS_Cartas", ds)
                visor.Text = Me.cmbTipoCarta.Text
                visor.ShowDialog()
                visor.Dispose()

                ' Reloading the grid clears the ticks and picks up any change EnvioCartas made to
                ' the listed records.
                Buscar()

            End If

        End If
        f.Dispose()


    End Sub


    ''' <summary>
    ''' Adds up ImporteAproximado over the list and returns 0 for an empty list. When MiraAnoEnCurso
    ''' is False, payments whose Periodo starts with the current four-digit year are left out. A
    ''' Periodo shorter than four characters makes Substring throw.
    ''' </summary>
    Public Function TotalAdeudado(ByVal pagos As List(Of Brivitia.Dominios.Entidades.Pago), ByVal MiraAnoEnCurso As Boolean) As Decimal
        Dim ret As Decimal = New Decimal()

        For Each p As Brivitia.Dominios.Entidades.Pago In pagos

            If Not MiraAnoEnCurso AndAlso p.Periodo.Substring(0, 4) = Now.ToString("yyyy") Then
                Continue For
            End If

            ret = ret + p.ImporteAproximado
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Any error from EmitirCartas, including parse failures on grid cells, is shown as a message,
    ''' and the cursor is restored afterwards.
    ''' </summary>
    Private Sub tsbEmitirCartas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEmitirCartas.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            EmitirCartas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Spanish day names are written without accents, as they appear in the letter. An undefined
    ''' DayOfWeek value gives an empty string.
    ''' </summary>
    Private Function NombreDia(ByVal dia As DayOfWeek) As String
        Dim Ret As String
        Select Case dia
            Case DayOfWeek.Sunday
                Ret = "Domingo"
            Case DayOfWeek.Monday
                Ret = "Lunes"
            Case DayOfWeek.Tuesday
                Ret = "Martes"
            Case DayOfWeek.Wednesday
                Ret = "Miercoles"
            Case DayOfWeek.Thursday
                Ret = "Jueves"
            Case DayOfWeek.Friday
                Ret = "Viernes"
            Case DayOfWeek.Saturday
                Ret = "Sabado"
            Case Else
                Ret = ""
        End Select
        Return Ret
    End Function

#End Region

End Class
End Namespace
