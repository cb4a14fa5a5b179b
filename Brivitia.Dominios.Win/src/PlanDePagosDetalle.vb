' Edits a payment (Pago) in a detail form that builds on BaseDetalle, which holds the entity in
' _entidad. OnLoad binds the entity to the controls, then unchecks each date picker whose date is
' Nothing. Aceptar does the reverse: it clears each date whose picker is unchecked, then hands off
' to the base accept. GetReglas supplies the Pagos rules to the base form.
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Dominios.Reglas

Namespace Brivitia.Dominios.Win
Public Class PlanDePagosDetalle
    Inherits Brivitia.Dominios.Win.BaseDetalle

    Public Sub New()
        MyBase.New()

        Me.InitializeComponent()

    End Sub

    ''' <summary>
    ''' The entity must be a Pago, because OnLoad and Aceptar both cast _entidad to that type.
    ''' </summary>
    Public Sub New(ByVal entidad As Pago)
        Me.InitializeComponent()
        Me._entidad = entidad
    End Sub

#Region "Eventos del Formulario"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Dim rLocalidades As New Brivitia.Reglas.Localidades
        rLocalidades.GetAll()

        'Recupera y Bindea los datos en los controles
        Me.BindearControles(Me._entidad)

        ' An unchecked picker stands for "no date", so each date equal to Nothing starts
        ' unchecked.
        With CType(Me._entidad, Dominios.Entidades.Pago)

            If .FechaActualizadoAl = Nothing Then
                Me.dtpActualizadoAl.Checked = False
            End If

            If .FechaCobro = Nothing Then
                Me.dtpFechaCobro.Checked = False
            End If

            If .FechaVencimiento = Nothing Then
                Me.dtpVencimientoCuota.Checked = False
            End If

        End With

    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.Dominios.Reglas.Pagos()
    End Function

    ''' <summary>
    ''' Binding leaves a value in each date even when its picker is unchecked, so these steps reset
    ''' those dates to Nothing before MyBase.Aceptar runs.
    ''' </summary>
    Protected Overrides Sub Aceptar()

        'Fecha Actualizado al
        If Not Me.dtpActualizadoAl.Checked Then
            CType(Me._entidad, Dominios.Entidades.Pago).FechaActualizadoAl = Nothing
        End If

        'Fecha Cobro
        If Not Me.dtpFechaCobro.Checked Then
            CType(Me._entidad, Dominios.Entidades.Pago).FechaCobro = Nothing
        End If

        'Fecha Vencimiento Cuota
        If Not Me.dtpVencimientoCuota.Checked Then
            CType(Me._entidad, Dominios.Entidades.Pago).FechaVencimiento = Nothing
        End If

        MyBase.Aceptar()
    End Sub

#End Region

    Private Sub chbDarDeBaja_CheckedStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDarDeBaja.CheckStateChanged

    End Sub
End Class
End Namespace
