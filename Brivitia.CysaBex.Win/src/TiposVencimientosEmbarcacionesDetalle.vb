' Edits one vessel expiry type and the list of day-month dates that belongs to it. On load the
' controls bind to the entity in _entidad, a next code is proposed for a new record, and the grid
' is bound to the entity's Dias collection. The insert and delete buttons change that collection
' in place and then reload the grid. The date picker's year is forced to a fixed value so that
' only day and month tell dates apart. A secondary dialog works on the same entity, and confirming
' it triggers the accept button.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Win.Extensiones
Public Class TiposVencimientosEmbarcacionesDetalle
    Inherits BaseDetalle

    Private _titDias As Dictionary(Of String, String)
    Private _publicos As Publicos

    Public Sub New()
        MyBase.New()
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Opened from the menu: a new record.
        Me._entidad = New TipoVencimientoEmbarcacion
    End Sub

    Public Sub New(ByVal entidad As TipoVencimientoEmbarcacion)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me._entidad = entidad

    End Sub

    Private ReadOnly Property TipoVencimiento As TipoVencimientoEmbarcacion
        Get
            Return DirectCast(Me._entidad, TipoVencimientoEmbarcacion)
        End Get
    End Property


    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase._tituloNuevo = "Nuevo"
        MyBase.OnLoad(e)
        _publicos = New Publicos
        Me.BindearControles(Me._entidad)

        ' The code is proposed only for a new record. An existing record keeps the code it was
        ' bound with.
        If StateForm = Brivitia.Win.StateForm.Insertar Then
            CargarProximoCodigo()
        End If
        ' The visible columns are read before DataSource is set and then passed to
        ' AjustarColumnasGrilla after binding.
        _titDias = GetColumnasVisiblesGrilla(ugDias)
        ugDias.DataSource = TipoVencimiento.Dias
        AjustarColumnasGrilla(ugDias, _titDias)

    End Sub

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        Return New Brivitia.CysaBex.Cliente.TiposVencimientosEmbarcaciones
    End Function

    Protected Overrides Sub LimpiarControles()
        MyBase.LimpiarControles()
    End Sub

#Region " Codigos"

    Private Sub CargarProximoCodigo()
        Dim r As New Brivitia.CysaBex.Cliente.TiposVencimientosEmbarcaciones()
        ' The proposed code is the current maximum plus one, so a maximum of 7 gives "8".
        Me.txtIdTipoVencimientoEmbarcacion.Text = (r.GetCodigoMaximo() + 1).ToString
    End Sub


#End Region

#Region " Eventos"

    Private Sub dtpDiaMes_ValueChanged(sender As Object, e As EventArgs) Handles dtpDiaMes.ValueChanged
        ' This also drops the time of day. Setting Value raises ValueChanged again, but the second
        ' pass yields the same date, so it stops there. 1920 is a leap year, so 29 February is
        ' kept.
        dtpDiaMes.Value = New DateTime(1920, dtpDiaMes.Value.Month, dtpDiaMes.Value.Day)
    End Sub

    Private Sub btnInsertar_Click(sender As Object, e As EventArgs) Handles btnInsertar.Click
        Try
            ' The whole DateTime is compared. This finds duplicates only because every value has
            ' the same year and no time.
            If TipoVencimiento.Dias.Where(Function(x) x.DiaMes = dtpDiaMes.Value).Count > 0 Then
                ShowMessage("La fecha ya fue agregada al tipo de vencimiento")
                Return
            End If

            TipoVencimiento.Dias.Add(New TipoVencimientoEmbarcacionDia() With {.DiaMes = dtpDiaMes.Value})
            ugDias.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
            dtpDiaMes.Focus()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Try
            ' If no row is selected, the handler exits without asking anything.
            Dim dia As TipoVencimientoEmbarcacionDia = ugDias.FilaSeleccionada(Of TipoVencimientoEmbarcacionDia)()
            If dia Is Nothing Then Return

            If Me.ShowPregunta(String.Format("¿Desea eliminar el día {0:dd/MM}?", dia.DiaMes)) = Windows.Forms.DialogResult.Yes Then
                TipoVencimiento.Dias.Remove(dia)
                ugDias.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
                dtpDiaMes.Focus()
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub dtpDiaMes_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpDiaMes.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter in the picker adds the date, just as the insert button does.
            btnInsertar.PerformClick()
        End If
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Try

            ' The dialog gets this form's entity, so its changes act on the same Dias collection.
            Using frm As New TiposVencimientosEmbarcacionesDetalleAgregar(Me.TipoVencimiento)
                If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    btnAceptar.PerformClick()

                End If
            End Using

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub
#End Region

End Class
