' A grid screen that lists the entry and exit records of people and lets the user record an entry,
' mark an exit, search and print. It inherits the list-and-edit flow of BaseABM2 and overrides its
' hooks. The New and Edit buttons are relabelled as entry and exit, and GetDetalle opens the
' detail form with either a blank record or the selected one reloaded. RefreshGrid and Buscar fill
' dtDatos from the IngresosEgresos rules. They then call FormatearGrilla, whose hidden columns
' decide which columns CargarComboColumnas offers for searching. A months box added to the toolbar
' limits how far back the queries reach.
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Public Class ControlAccesosABMPersonas
    Inherits BaseABM2

    ''' <summary>
    ''' Stays True until OnLoad has run ArmaMenu, so RefreshGrid does not touch tsTxtFecha before
    ''' that box has been created.
    ''' </summary>
    Private _estaCargando As Boolean = True

#Region "Metodos Generados"

    ''' <summary>
    ''' The base load runs first, so anything it triggers sees _estaCargando still True. The months
    ''' box is added only afterwards.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        'Oculto Eliminar
        tsbBorrar.Visible = False

        'Armo el menu propio con los accesos por meses
        ArmaMenu()

        'Una vez que termino de cargar todo...
        _estaCargando = False

    End Sub

    ''' <summary>
    ''' Edit here means marking an exit. A row with no exit date goes straight to the base edit. A
    ''' row that already has one asks for confirmation first, and No is the default button.
    ''' </summary>
    Protected Overrides Sub Editar()
        Dim row = dgvDatos.ActiveCell.Row

        ' A DBNull cell gives an empty string from ToString, and VB's = treats Nothing as equal to
        ' the empty string, so a blank exit date takes the short-circuit path without any
        ' question.
        If row.Cells("FechaEgreso").Value.ToString = Nothing OrElse _
        MessageBox.Show("La Persona " & row.Cells("NombrePersona").Value.ToString & " tiene el Egreso " & row.Cells("FechaEgreso").Value.ToString & vbCr & vbCr & "¿ Está seguro de volver a marcarle el Egreso ?", _
            Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            row = Nothing
            MyBase.Editar()
        End If
    End Sub

    ''' <summary>
    ''' Updating reloads the selected record through GetEntidad. Any other state hands the detail
    ''' form a new, empty IngresoEgreso, which is how a new entry is recorded.
    ''' </summary>
    Protected Overrides Function GetDetalle(estado As StateForm) As BaseDetalle
        If estado = StateForm.Actualizar Then
            Return New ControlAccesosPersonasDetalle(CType(GetEntidad(), IngresoEgreso))
        Else
            Return New ControlAccesosPersonasDetalle(New IngresoEgreso())
        End If
    End Function

    ''' <summary>
    ''' The button captions are reset here as well as in ArmaMenu, so they read Ingreso/Salida
    ''' whenever the rules object is requested.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        tsbNuevo.Text = "&Ingreso"
        tsbEditar.Text = "&Salida"
        Return New Accesos()
    End Function

    ''' <summary>
    ''' Refreshing always loads every record within the configured default number of months, not the
    ''' number typed in the box. Once loading has finished, it also puts the box back to that
    ''' default.
    ''' </summary>
    Protected Overrides Sub RefreshGrid()
        Try
            Dim cantMeses As Integer = Publicos.AccesosMesesDeConsulta

            ' During the first load tsTxtFecha may still be Nothing, and reading its Text would
            ' throw. The flag skips this step until ArmaMenu has run.
            If Not _estaCargando AndAlso tsTxtFecha.Text IsNot Nothing Then
                tsTxtFecha.Text = Publicos.AccesosMesesDeConsulta.ToString
            End If

            'Limpiar Busqueda
            tstBuscar.Text = ""
            tstBuscar.Tag = ""

            ' With the search text cleared above, the else branch runs, so a refresh lists
            ' everything for the period.
            Dim r As New Brivitia.SiCAP.Reglas.IngresosEgresos
            If tstBuscar.Tag IsNot Nothing And tstBuscar.Text <> "" Then
                Dim b As New Entidades.Buscar
                b.Columna = tstBuscar.Tag.ToString
                b.Valor = tstBuscar.Text.Trim
                dtDatos = r.Buscar2(b, cantMeses)
            Else
                dtDatos = r.GetAll2(cantMeses, False)
            End If

            dgvDatos.DataSource = dtDatos
            ' FormatearGrilla needs a bound table, and CargarComboColumnas reads the hidden flags
            ' it sets, so this order matters.
            If dtDatos IsNot Nothing Then Me.FormatearGrilla()
            CargarComboColumnas()
            ' The label gets the plural suffix only above one row. For example, 5 gives "5
            ' Registros", while 1 or 0 gives "1 Registro" or "0 Registro".
            If dgvDatos.Rows.Count > 1 Then
                tssRegistros.Text = dgvDatos.Rows.Count & " Registros"
            Else
                tssRegistros.Text = dgvDatos.Rows.Count & " Registro"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overrides Sub Imprimir()
        MyBase.Imprimir()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim val As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            val.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))

            'Teneog que ponerle a la tabla un campo con un solo nombre, el bendito del rdlc no le achunta a los nombres con multiples puntos
            Dim dt As DataTable = dtDatos.Copy
            ' Expression column that mirrors NombrePersona under the single name the report
            ' expects.
            dt.Columns.Add("NombrePropietario", GetType(String), "NombrePersona")

            Dim r As New VisorReportes("Brivitia.SiCAP.Win.ControlAccesos.rdlc", "SistemaDataSet_Accesos", dt, val, True) With {.Text = Me.Text}

            r.ShowDialog()
            ' The cursor is restored on both the success path and the error path.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Only the key is read from the active row. The full record is then fetched again by that
    ''' number, so the caller gets the stored data, not the grid's copy.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Brivitia.SiCAP.Entidades.Entidad
        Dim entidad As New Entidades.IngresoEgreso
        Dim row = dgvDatos.ActiveCell.Row
        entidad.NumeroIngresoEgreso = Int64.Parse(row.Cells("NumeroIngresoEgreso").Value.ToString)
        entidad = New Reglas.IngresosEgresos().GetUno(entidad.NumeroIngresoEgreso)
        row = Nothing
        Return entidad
    End Function

    ''' <summary>
    ''' Every column key below has to exist in the query result for this to work. Columns hidden
    ''' here are also left out of the search column list.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.dgvDatos.DisplayLayout.Bands(0)

        band.Columns("NumeroIngresoEgreso").Hidden = True

        band.Columns("PatenteVehiculoIngreso").Header.Caption = "Patente"
        band.Columns("PatenteVehiculoIngreso").Width = 80

        band.Columns("PatenteVehiculoEgreso").Header.Caption = "Patente E"
        band.Columns("PatenteVehiculoEgreso").Width = 80

        band.Columns("FechaIngreso").Header.Caption = "Ingreso"
        band.Columns("FechaIngreso").Width = 100
        band.Columns("FechaIngreso").Format = "dd/MM/yyyy" & " " & "HH:mm"
        band.Columns("FechaIngreso").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        band.Columns("FechaEgreso").Header.Caption = "Egreso"
        band.Columns("FechaEgreso").Width = 100
        band.Columns("FechaEgreso").Format = "dd/MM/yyyy" & " " & "HH:mm"
        band.Columns("FechaEgreso").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        band.Columns("IdPorteriaIngreso").Hidden = True

        band.Columns("NombrePorteriaIngreso").Header.Caption = "Porteria"
        band.Columns("NombrePorteriaIngreso").Width = 80

        band.Columns("NombrePorteriaEgreso").Hidden = True

        band.Columns("IdTipoAcceso").Hidden = True
        band.Columns("NombreTipoAcceso").Header.Caption = "Tipo"
        band.Columns("NombreTipoAcceso").Width = 80

        band.Columns("TipoDocPersona").Hidden = True
        band.Columns("NroDocPersona").Hidden = True
        band.Columns("NombrePersona").Header.Caption = "Persona"
        band.Columns("NombrePersona").Width = 150

        band.Columns("CaminandoIngreso").Header.Caption = "Caminando I"
        band.Columns("CaminandoIngreso").Width = 90

        band.Columns("CaminandoEgreso").Header.Caption = "Caminando E"
        band.Columns("CaminandoEgreso").Width = 90

        band.Columns("TipoDocResponsable").Hidden = True
        band.Columns("NroDocResponsable").Hidden = True
        band.Columns("NombrePersona1").Header.Caption = "Propietario"
        band.Columns("NombrePersona1").Width = 150

        band.Columns("Celular").Hidden = True
        band.Columns("Telefono").Hidden = True

        band.Columns("CantidadPersonas").Header.Caption = "Personas"
        band.Columns("CantidadPersonas").Width = 60
        band.Columns("CantidadPersonas").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        band.Columns("Comentarios").Width = 200

        band.Columns("IdAreaComun").Hidden = True
        band.Columns("NombreAreaComun").Hidden = True
        band.Columns("IdPorteriaEgreso").Hidden = True
        band.Columns("NombrePorteriaEgreso").Hidden = True

        band.Columns("Color").Hidden = True
        band.Columns("Color").Header.Caption = "Color"
        band.Columns("Color").Width = 150

        band.Columns("FechaUltimoIngreso").Hidden = True
        band.Columns("VencimientoSeguro").Hidden = True

        band.Columns("NombreMarcaVehiculo").Header.Caption = "Marca Vehiculo"
        band.Columns("NombreMarcaVehiculo").Width = 150

        band.Columns("NombreModeloVehiculo").Header.Caption = "Modelo Vehiculo"
        band.Columns("NombreModeloVehiculo").Width = 150

        band.Columns("AccesoPermitido").Hidden = True
        band.Columns("LogIngreso").Hidden = True
        band.Columns("IdUsuario").Hidden = True

    End Sub

    ''' <summary>
    ''' Builds the search column list from the visible columns only, using the caption as display
    ''' text and the key as value. Every column, hidden or not, is set to ActivateOnly, so cells can
    ''' be selected but not edited.
    ''' </summary>
    Private Sub CargarComboColumnas()
        Dim dt As New DataTable
        dt.Columns.Add("Nombre", Type.GetType("System.String"))
        dt.Columns.Add("Key", Type.GetType("System.String"))
        Dim dr As DataRow

        For Each column As Infragistics.Win.UltraWinGrid.UltraGridColumn In Me.dgvDatos.DisplayLayout.Bands(0).Columns
            If Not column.Hidden Then
                dr = dt.NewRow
                dr("Nombre") = column.Header.Caption
                dr("Key") = column.Key
                dt.Rows.Add(dr)
            End If
            column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Next

        Me.tstColumnas.ComboBox.DataSource = dt
        Me.tstColumnas.ComboBox.DisplayMember = "Nombre"
        Me.tstColumnas.ComboBox.ValueMember = "Key"
    End Sub

    ''' <summary>
    ''' Searches on the column chosen in the combo, over the number of months typed in the box.
    ''' Unlike RefreshGrid, it does not rebuild the column combo.
    ''' </summary>
    Protected Overrides Sub Buscar()
        Try
            Dim i As New Reglas.IngresosEgresos
            Dim b As New Entidades.Buscar
            b.Columna = tstColumnas.ComboBox.SelectedValue.ToString
            b.Valor = tstBuscar.Text.Trim

            'Validacion de la cantidad de meses
            If Not IsNumeric(tsTxtFecha.Text) Then
                tsTxtFecha.Text = Publicos.AccesosMesesDeConsulta.ToString
            End If

            dtDatos = i.Buscar2(b, Integer.Parse(tsTxtFecha.Text))
            dgvDatos.DataSource = dtDatos
            If dtDatos IsNot Nothing Then Me.FormatearGrilla()
            If dgvDatos.Rows.Count > 1 Then
                tssRegistros.Text = dgvDatos.Rows.Count & " Registros"
            Else
                tssRegistros.Text = dgvDatos.Rows.Count & " Registro"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    Friend WithEvents tsLblFecha As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsTxtFecha As System.Windows.Forms.ToolStripTextBox

    ''' <summary>
    ''' Creates the months label and text box in code and inserts them at positions 9 and 10 of the
    ''' toolbar. This depends on the toolbar already holding at least nine items when it runs.
    ''' </summary>
    Private Sub ArmaMenu()
        tsbNuevo.Text = "&Ingreso"
        tsbEditar.Text = "&Salida"

        tsbImprimir.Text = "Im&primir"

        'Cantidad de Meses
        tsLblFecha = New System.Windows.Forms.ToolStripLabel
        Me.tsLblFecha.Text = "Meses"
        Me.tsLblFecha.Name = "tsLblFecha"
        Me.tsLblFecha.Size = New System.Drawing.Size(140, 25)

        Me.tstBarra.Items.Insert(9, Me.tsLblFecha)

        tsTxtFecha = New System.Windows.Forms.ToolStripTextBox
        Me.tsTxtFecha.Text = Publicos.AccesosMesesDeConsulta.ToString
        Me.tsTxtFecha.Name = "tsTxtFecha"
        Me.tsTxtFecha.Size = New System.Drawing.Size(40, 25)

        Me.tstBarra.Items.Insert(10, Me.tsTxtFecha)
    End Sub

    ''' <summary>
    ''' Pressing Enter in the months box runs a search with the current text and period, so a
    ''' changed month count takes effect without pressing the search button.
    ''' </summary>
    Private Sub tsTxtFecha_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tsTxtFecha.KeyDown
        If DirectCast(e, KeyEventArgs).KeyCode = Keys.Enter Then
            Buscar()
        End If
    End Sub

End Class
End Namespace
