Namespace Brivitia.Dominios.Win
Public Class PlanDeCuentasDetalle
    Inherits BaseDetalle
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the debt in the base class's _entidad, which OnLoad, Aceptar and the checkbox handler
    ''' all cast back to Deuda.
    ''' </summary>
    Public Sub New(ByVal entidad As Brivitia.Dominios.Entidades.Deuda)
        InitializeComponent()
        MyBase._entidad = entidad
    End Sub


    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Dim regla_Localidades As New Brivitia.Reglas.Localidades
        regla_Localidades.GetAll()

        ' The controls are bound first, so the date pickers unchecked below are not re-checked by
        ' the binding; a date equal to Nothing is the default Date value.
        BindearControles(MyBase._entidad)
        With Me
        
            '# Cargo los datos de la entidad
            With CType(MyBase._entidad, Brivitia.Dominios.Entidades.Deuda)

                If CDate(.FechaActualizadoAl) = Nothing Then Me.dtpActualizadoAl.Checked = False
                If CDate(.FechaPago) = Nothing Then Me.dtpFechaCobro.Checked = False
                If CDate(.FechaVencimiento) = Nothing Then Me.dtpVencimientoCuota.Checked = False

                
            End With
        End With


    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.Dominios.Reglas.Deudas
    End Function

    ''' <summary>
    ''' Nothing compared with a Boolean is False, so each date is cleared when its picker is
    ''' unchecked. This happens before the base Aceptar runs, so that step sees the cleared values.
    ''' </summary>
    Protected Overrides Sub Aceptar()
        If Nothing = Me.dtpActualizadoAl.Checked Then
            CType(Me._entidad, Brivitia.Dominios.Entidades.Deuda).FechaActualizadoAl = Nothing
        End If

        If Nothing = Me.dtpFechaCobro.Checked Then
            CType(Me._entidad, Brivitia.Dominios.Entidades.Deuda).FechaPago = Nothing
        End If

        If Nothing = Me.dtpVencimientoCuota.Checked Then
            CType(Me._entidad, Brivitia.Dominios.Entidades.Deuda).FechaVencimiento = Nothing
        End If
        MyBase.Aceptar()
    End Sub


    ''' <summary>
    ''' Checking the box fills the collection date and amount from the account's agreement;
    ''' unchecking resets them.
    ''' </summary>
    Private Sub chbDarDeBaja_CheckedStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDarDeBaja.CheckStateChanged
        Try

            If chbDarDeBaja.Checked Then

                Dim marca As String
                marca = txtMarcaModelo.Text
                ' Each key is converted through ToString and parsed, so a non-numeric value throws
                ' and ends up in the Catch below.
                Dim obj As Brivitia.Dominios.Entidades.Cuenta = New Brivitia.Dominios.Reglas.Cuentas().GetUno(Long.Parse(CType(_entidad, Brivitia.Dominios.Entidades.Deuda).Cuenta.ToString), Integer.Parse(CType(_entidad, Brivitia.Dominios.Entidades.Deuda).IdTipoImpuesto.ToString), Integer.Parse(CType(_entidad, Brivitia.Dominios.Entidades.Deuda).IdMunicipio.ToString))
                Dim fechaVenci As Date = New Brivitia.Dominios.Reglas.Acuerdos().GetVencimiento(obj.Cuenta, obj.IdTipoImpuesto, obj.IdMunicipio, marca)

                ' A default Date result means no due date was found, so the current time is used
                ' instead.
                If fechaVenci <> Nothing Then
                    dtpFechaCobro.Text = fechaVenci.ToString()
                Else
                    dtpFechaCobro.Value = DateTime.Now
                End If

                txtImporteCobrado.Text = txtImporteAprox.Text

            Else
                dtpFechaCobro.Value = dtpFechaCobro.MinDate
                dtpFechaCobro.Checked = False
                txtImporteCobrado.Text = "0.00"
            End If
        Catch ex As Exception
            ' Any failure, including a parse or lookup error, is only shown as an information
            ' message and the form stays open.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
End Namespace
