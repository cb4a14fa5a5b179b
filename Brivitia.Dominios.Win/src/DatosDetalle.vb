Imports Brivitia.Dominios.Entidades

Namespace Brivitia.Dominios.Win
    ''' <summary>
    ''' A vehicle's file (opened from the vehicle lists and reports): the vehicle and its holder, which
    ''' Aceptar saves, its periods (a double-click edits one), gestiones and alerts, and its payment
    ''' promises.
    ''' </summary>
    Public Class DatosDetalle

        ''' <summary>
        ''' Keeps the vehicle for OnLoad, which binds it to the controls and reads its IdDato to
        ''' fill the grids.
        ''' </summary>
        Public Sub New(ByVal entidad As Dato)
            MyBase.New()
            Me.InitializeComponent()
            Me._entidad = entidad
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            MyBase.OnLoad(e)
            With Me.cmbTipoVehiculo
                .DisplayMember = TipoVehiculo.Columnas.NombreTipoVehiculo.ToString
                .ValueMember = TipoVehiculo.Columnas.IdTipoVehiculo.ToString
                .DataSource = New Brivitia.Dominios.Reglas.TiposVehiculos().GetAll()
            End With
            With Me.cmbLocalidad
                .DisplayMember = "NombreLocalidad"
                .ValueMember = "IdLocalidad"
                .DataSource = New Brivitia.Reglas.Localidades().GetAll()
            End With
            Me.BindearControles(Me._entidad)
            Dim idDato As Long = CType(Me._entidad, Dato).IdDato
            ' With an IdDato of 0, the payment, gestion and alert grids get no data source.
            If idDato <> 0 Then
                Me.dgvPagos.DataSource = New Brivitia.Dominios.Reglas.Pagos().GetDeUnDato(idDato)
                Me.dgvGestiones.DataSource = New Brivitia.Dominios.Reglas.Gestiones().GetDeUnDato(idDato)
                Me.dgvAlertas.DataSource = New Brivitia.Dominios.Reglas.Alertas().GetDeUnDato(idDato)
            End If
        End Sub

        ''' <summary>
        ''' Returns a new Datos rules object on each call.
        ''' </summary>
        Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
            Return New Brivitia.Dominios.Reglas.Datos()
        End Function

        Private Sub btnPromesas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPromesas.Click
            ' Opens the promise dialog with a new PromesaDePago tied to this vehicle; its result
            ' is ignored and no grid is refreshed.
            Using f As New PromesasDePagosABM(New PromesaDePago With {.Dato = CType(Me._entidad, Dato)})
                f.ShowDialog()
            End Using
        End Sub

        Private Sub dgvPagos_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvPagos.CellDoubleClick
            ' A double-click on the header row gives RowIndex -1, so nothing opens.
            If e.RowIndex < 0 Then Return
            ' Reloads the payment from the clicked row's IdPago cell; a value that is not a number
            ' makes Long.Parse throw, and nothing here catches it.
            Dim pago As Pago = New Brivitia.Dominios.Reglas.Pagos().GetUno(Long.Parse(Me.dgvPagos.Rows(e.RowIndex).Cells("IdPago").Value.ToString))
            Using f As New PlanDePagosDetalle(pago)
                f.StateForm = StateForm.Actualizar
                ' Only on OK is the payment grid reloaded for this vehicle, so the edits show up.
                If f.ShowDialog() = DialogResult.OK Then Me.dgvPagos.DataSource = New Brivitia.Dominios.Reglas.Pagos().GetDeUnDato(CType(Me._entidad, Dato).IdDato)
            End Using
        End Sub

    End Class
End Namespace
