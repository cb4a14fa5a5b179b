' A detail form for editing a tournament (Torneo) loads the entity into its controls, lets the
' user build its category list and its golf fee list through search controls and grids, and writes
' both back before saving. OnLoad must run first: it creates the shared helper that fills combos
' and search grids, binds the controls, and points the two working lists at the entity's
' collections. Add and remove handlers edit those lists and then rebind the grids. Aceptar checks
' that there is at least one category, expands the start–end date range into one play date per
' day, and then hands off to the base class.
Imports Brivitia.Win
Imports Brivitia.Controles
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

Public Class TorneosDetalle
    Inherits BaseDetalle
#Region " Métodos Generados por Windows Form Designer "
    ''' <summary>
    ''' Helper shared by OnLoad and the search handlers; it is created in OnLoad, so the search
    ''' events depend on the form having loaded.
    ''' </summary>
    Private _publicos As Publicos
    Private _categorias As List(Of Brivitia.SiClub.Entidades.CategoriaTorneo)
    ''' <summary>
    ''' Fee chosen in the latest bscTarifas selection; btnAgregarTarifa_Click reads it, so a
    ''' selection must come before an add.
    ''' </summary>
    Private _tarif As Brivitia.SiClub.Entidades.TarifaGolf
    Private _tarifas As List(Of Brivitia.SiClub.Entidades.TorneoTarifaGolf)

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Stores the tournament in the base class field that OnLoad binds and casts back to Torneo.
    ''' </summary>
    Public Sub New(ByVal entidad As Brivitia.SiClub.Entidades.Torneo)
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        _entidad = entidad

    End Sub

#End Region
    ' Prepara el form para comenzar
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Ejecuto el On Load de la clase padre
        MyBase.OnLoad(e)

        _publicos = New Publicos()

        ' Cargo los combos que se vayan a utilizar.
        _publicos.CargaComboTiposTorneos(cmbTipoTorneo)

        ' Bindeo los controles con la entidad.
        BindearControles(_entidad)

        ' Configuraciones particulares para cada StateForm.
        If StateForm = Brivitia.Win.StateForm.Alta Then CargarProximoNumero()
        If StateForm = Brivitia.Win.StateForm.Alta Then chbEstado.Checked = True
        If StateForm = Brivitia.Win.StateForm.Alta Then dtpFechaInicio.Value = Date.Now
        If StateForm = Brivitia.Win.StateForm.Alta Then dtpFechaFin.Value = Date.Now

        ' The grids show these working lists, and every add or remove handler changes them.
        _categorias = DirectCast(_entidad, Torneo).CategoriasTorneos
        _tarifas = DirectCast(_entidad, Torneo).TarifasGolf
        Me.RefresarDatosCategorias()
        Me.RefresarDatosTarifas()

        ' The branch is overwritten with the current user's branch on every load, both for new and
        ' for existing tournaments.
        DirectCast(_entidad, Entidad).IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id

        ' If the end date is earlier than the start date, raising MinDate moves the picker's value
        ' up to the start date.
        dtpFechaFin.MinDate = dtpFechaInicio.Value
    End Sub
    Protected Overrides Function GetReglas() As Base
        Return New Reglas.Torneos
    End Function
    Private Sub RefresarDatosCategorias()
        ' Cargo la grilla.
        dgvCategorias.DataSource = _categorias.ToArray
        dgvCategorias.Refresh()
        Me.Refresh()
    End Sub
    Private Sub RefresarDatosTarifas()
        ' Cargo la grilla.
        dgvTarifas.DataSource = _tarifas.ToArray
        dgvTarifas.Refresh()
        Me.Refresh()
    End Sub
    Private Sub CargarProximoNumero()
        Dim reglasTorneos As Reglas.Torneos = New Reglas.Torneos
        ' The "####0" format prints at least one digit with no separators, for example 42 becomes
        ' "42" and 0 becomes "0".
        Me.txtId.Text = reglasTorneos.GetProximoId.ToString("####0")
    End Sub

    Private Sub dtpFechaInicio_ValueChanged( _
        ByVal sender As Object, _
        ByVal e As EventArgs) _
        Handles dtpFechaInicio.ValueChanged

        dtpFechaFin.MinDate = dtpFechaInicio.Value

    End Sub

    ''' <summary>
    ''' Categories are copied onto the entity before saving, and FechasJuego is rebuilt from the
    ''' pickers so it always matches the current date range.
    ''' </summary>
    Protected Overrides Sub Aceptar()

        If ValidarDatos() Then


            Dim fechaActual As Date
            Dim fechaFin As Date

            DirectCast(_entidad, Torneo).CategoriasTorneos = _categorias

            fechaActual = dtpFechaInicio.Value
            fechaFin = dtpFechaFin.Value

            DirectCast(_entidad, Torneo).FechasJuego.Clear()

            ' Se recorren las fechas
            Do

                DirectCast(_entidad, Torneo).FechasJuego.Add(fechaActual)

                fechaActual = fechaActual.AddDays(1)
            Loop Until Date.Compare(fechaActual, fechaFin) > 0


            ' HayError, read after the base call, decides whether the form closes or stays open
            ' with focus on txtId.
            MyBase.Aceptar()

            If Not HayError Then Me.Close()
            ' Pongo foco en los controles
            Me.txtId.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Only categories are required here; an empty fee list passes.
    ''' </summary>
    Private Function ValidarDatos() As Boolean
        If _categorias.Count = 0 Then
            MessageBox.Show("Debe cargar al menos una categoria.", Me.Text, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub bscCategoriaTorneo_BuscadorClick() Handles bscCategoriaTorneo.BuscadorClick
        Try
            Dim reglasCategorias As New Brivitia.SiClub.Reglas.CategoriasTorneos

            _publicos.PreparaGrillaCategoriasTorneos(Me.bscCategoriaTorneo)
            Me.bscCategoriaTorneo.Datos = reglasCategorias.GetPorNombre(Me.bscCategoriaTorneo.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCategoriaTorneo_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) _
        Handles bscCategoriaTorneo.BuscadorSeleccion

        Try
            If Not e.FilaDevuelta Is Nothing Then
                ' The id is kept as text in Tag and parsed back to an integer when the category is
                ' added.
                Me.bscCategoriaTorneo.Text = e.FilaDevuelta.Cells("NombreCategoriaTorneo").Value.ToString
                Me.bscCategoriaTorneo.Tag = e.FilaDevuelta.Cells("IdCategoriaTorneo").Value.ToString
                Me.btnAgregarCategoria.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub btnAgregarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarCategoria.Click
        Try
            Dim agregar As Boolean
            Dim category As Brivitia.SiClub.Entidades.CategoriaTorneo

            If Me.bscCategoriaTorneo.Selecciono = True Then
                agregar = True

                category = New Brivitia.SiClub.Entidades.CategoriaTorneo
                category.IdCategoriaTorneo = Integer.Parse(Me.bscCategoriaTorneo.Tag.ToString)
                category.NombreCategoriaTorneo = Me.bscCategoriaTorneo.Text

                ' Duplicates are found by IdCategoriaTorneo. If id 3 is already listed, picking it
                ' again shows a message and clears the search text instead.
                For Each cat As Brivitia.SiClub.Entidades.CategoriaTorneo In _categorias
                    If category.IdCategoriaTorneo = cat.IdCategoriaTorneo Then
                        agregar = False
                    End If
                Next

                If agregar Then
                    _categorias.Add(category)
                    Me.RefresarDatosCategorias()
                    Me.bscCategoriaTorneo.Text = String.Empty
                    Me.bscCategoriaTorneo.Focus()
                Else
                    MessageBox.Show("Ya existe la categoria.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.bscCategoriaTorneo.Text = String.Empty
                    Me.bscCategoriaTorneo.Focus()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnEliminarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarCategoria.Click
        Try
            If Not Me.dgvCategorias.SelectedCells Is Nothing Then
                For Each categoria As Brivitia.SiClub.Entidades.CategoriaTorneo In _categorias
                    ' Ids are compared as strings against the IdCategoriaTorneo cell of the row
                    ' that owns the first selected cell.
                    If categoria.IdCategoriaTorneo.ToString = Me.dgvCategorias.SelectedCells(0).OwningRow.Cells("IdCategoriaTorneo").Value.ToString Then
                        If categoria.NoSePuedeEliminar Then
                            MessageBox.Show("No se puede eliminar esta categoria porque esta siendo utilizada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit For
                        Else
                            ' Exit For follows the Remove right away, because going on with a For
                            ' Each over a List after changing it throws InvalidOperationException.
                            _categorias.Remove(categoria)
                            Exit For
                        End If
                    End If
                Next
            End If
            ' The grid is rebound even when nothing was removed.
            Me.RefresarDatosCategorias()
            Me.bscCategoriaTorneo.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscTarifas_BuscadorClick() Handles bscTarifas.BuscadorClick
        Try
            Dim reglasTarifas As New Brivitia.SiClub.Reglas.TarifasGolf
            _publicos.PreparaGrillaTarifas(Me.bscTarifas)

            Me.bscTarifas.Datos = reglasTarifas.GetPorNombre(Me.bscTarifas.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscTarifas_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscTarifas.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                ' The full fee is fetched by id for later use in btnAgregarTarifa_Click, and the
                ' amount box is prefilled with the suggested amount, which the user may edit
                ' before adding.
                Me._tarif = New Brivitia.SiClub.Reglas.TarifasGolf().GetUno(Integer.Parse(e.FilaDevuelta.Cells("IdTarifaGolf").Value.ToString))
                Me.bscTarifas.Text = e.FilaDevuelta.Cells("NombreTarifaGolf").Value.ToString
                Me.txtMontoTarifa.Text = e.FilaDevuelta.Cells("MontoSugerido").Value.ToString
                Me.btnAgregarTarifa.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnAgregarTarifa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAgregarTarifa.Click
        Try
            Dim agregar As Boolean

            If Me.bscTarifas.Selecciono = True Then

                agregar = True

                For Each tar As Brivitia.SiClub.Entidades.TorneoTarifaGolf In Me._tarifas
                    ' Duplicates are found by the IdTarifaGolf of the fee held in _tarif.
                    If Me._tarif.IdTarifaGolf = tar.TarifaGolf.IdTarifaGolf Then agregar = False
                Next

                If agregar Then

                    Dim tarif As Brivitia.SiClub.Entidades.TorneoTarifaGolf = New Brivitia.SiClub.Entidades.TorneoTarifaGolf

                    tarif.TarifaGolf = Me._tarif
                    ' In Alta mode txtId holds the proposed next id from CargarProximoNumero. If
                    ' the amount text is not a valid decimal, Decimal.Parse throws, the handler's
                    ' message box shows the error, and nothing is added.
                    tarif.IdTorneo = Integer.Parse(txtId.Text)
                    tarif.Monto = Decimal.Parse(txtMontoTarifa.Text)

                    Me._tarifas.Add(tarif)

                    Me.RefresarDatosTarifas()
                    Me.bscTarifas.Text = String.Empty
                    Me.txtMontoTarifa.Text = ""
                    Me.bscTarifas.Focus()

                Else
                    MessageBox.Show("Ya existe la tarifa.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.bscTarifas.Text = String.Empty
                    Me.bscTarifas.Focus()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub btnEliminartarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminartarifa.Click
        Try
            If Not Me.dgvTarifas.SelectedCells Is Nothing Then

                For Each tarif As Brivitia.SiClub.Entidades.TorneoTarifaGolf In Me._tarifas
                    ' The value in column DataGridViewTextBoxColumn6 is cast to TarifaGolf, and
                    ' rows are matched on its IdTarifaGolf. The removal then ends the loop right
                    ' away for the same reason as in the category removal.
                    If tarif.TarifaGolf.IdTarifaGolf = DirectCast(Me.dgvTarifas.SelectedCells(0).OwningRow.Cells("DataGridViewTextBoxColumn6").Value, Brivitia.SiClub.Entidades.TarifaGolf).IdTarifaGolf Then

                        Me._tarifas.Remove(tarif)
                        Exit For

                    End If
                Next

            End If
            Me.RefresarDatosTarifas()
            Me.bscTarifas.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub lnkAgregarTodasTarifas_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAgregarTodasTarifas.LinkClicked
        Try
            ' Answering No leaves the fee list unchanged.
            If MessageBox.Show("Esta seguro de agregar todas las tarifas?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Dim tarifas As List(Of Brivitia.SiClub.Entidades.TarifaGolf) = New Brivitia.SiClub.Reglas.TarifasGolf().GetTodos()
            Dim tarif As Brivitia.SiClub.Entidades.TorneoTarifaGolf
            Dim nuevas As New List(Of Brivitia.SiClub.Entidades.TorneoTarifaGolf)

            If String.IsNullOrEmpty(Me.txtMontoTarifa.Text) Then Me.txtMontoTarifa.Text = "0"

            ' Each fee is added at its own suggested amount, not at the amount in the text box.
            ' The list is built apart first, so if Integer.Parse fails on txtId, _tarifas is left
            ' as it was.
            For Each t As Brivitia.SiClub.Entidades.TarifaGolf In tarifas
                tarif = New Brivitia.SiClub.Entidades.TorneoTarifaGolf
                tarif.TarifaGolf = t
                tarif.IdTorneo = Integer.Parse(Me.txtId.Text)
                tarif.Monto = t.MontoSugerido
                nuevas.Add(tarif)
            Next

            ' Replaces the whole list, so fees added by hand and their edited amounts are dropped.
            Me._tarifas.Clear()
            Me._tarifas.AddRange(nuevas)

            Me.RefresarDatosTarifas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


End Class
