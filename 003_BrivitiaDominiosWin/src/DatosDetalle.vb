Imports Brivitia.Dominios.Entidades

Namespace Brivitia.Dominios.Win
    ''' <summary>
    ''' A vehicle's file (opened from the vehicle lists and reports): the vehicle and its holder, which
    ''' Aceptar saves, and its periods, gestiones and alerts.
    ''' </summary>
    Public Class DatosDetalle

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
            If idDato <> 0 Then
                Me.dgvPagos.DataSource = New Brivitia.Dominios.Reglas.Pagos().GetDeUnDato(idDato)
                Me.dgvGestiones.DataSource = New Brivitia.Dominios.Reglas.Gestiones().GetDeUnDato(idDato)
                Me.dgvAlertas.DataSource = New Brivitia.Dominios.Reglas.Alertas().GetDeUnDato(idDato)
            End If
        End Sub

        Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
            Return New Brivitia.Dominios.Reglas.Datos()
        End Function

    End Class
End Namespace
