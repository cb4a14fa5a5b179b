' A Windows Forms detail window edits a DeudaGenerica entity on top of BaseDetalle. On load it
' binds the entity to the controls and unchecks each of the three date pickers whose matching date
' is Nothing. On accept it does the reverse: any unchecked picker clears its date on the entity
' before the base accept runs. Checking chbDarDeBaja fills the payment date and the collected
' amount, and unchecking it resets them.
Namespace Brivitia.Dominios.Win
Public Class DeudasGenericasDetalle
    Inherits BaseDetalle

#Region "Constructores"
    Public Sub New()
        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

    End Sub
    Public Sub New(ByVal entidad As Dominios.Entidades.DeudaGenerica)
        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        'Seteo la entidad del detalle.
        _entidad = entidad

    End Sub
#End Region

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Dim listado = New Brivitia.Reglas.Localidades().GetAll()

        'Bindeo la entidad a la ventana.
        BindearControles(_entidad)


        Dim deudagenerica As Dominios.Entidades.DeudaGenerica = _entidad
        ' Unchecking a picker marks the date as unset, so Aceptar will later write Nothing back
        ' for it.
        If deudagenerica.FechaActualizadoAl = Nothing Then
            dtpActualizadoAl.Checked = False
        End If

        If deudagenerica.FechaPago = Nothing Then
            dtpFechaCobro.Checked = False
        End If

        If deudagenerica.FechaVencimiento = Nothing Then
            dtpVencimientoCuota.Checked = False
        End If


    End Sub

    ''' <summary>
    ''' Gives the base form the DeudasGenericas rules object.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.Dominios.Reglas.DeudasGenericas()

    End Function


    ''' <summary>
    ''' The dates must be cleared before MyBase.Aceptar, so that the base accept sees the entity
    ''' with the cleared dates.
    ''' </summary>
    Protected Overrides Sub Aceptar()

        If dtpActualizadoAl.Checked = False Then
            CType(_entidad, Brivitia.Dominios.Entidades.DeudaGenerica).FechaActualizadoAl = Nothing
        End If

        If dtpFechaCobro.Checked = False Then

            CType(_entidad, Brivitia.Dominios.Entidades.DeudaGenerica).FechaPago = Nothing
        End If

        If dtpVencimientoCuota.Checked = False Then
            CType(_entidad, Brivitia.Dominios.Entidades.DeudaGenerica).FechaVencimiento = Nothing

        End If
        MyBase.Aceptar()
    End Sub

#Region "Eventos del fromulario"
    Private Sub chbDarDeBaja_CheckedStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDarDeBaja.CheckStateChanged

        Try
            If chbDarDeBaja.Checked Then


                Dim marcamodelo As String = txtMarcaModelo.Text


                Dim idcuenta As String

                Dim idcobroreglas As Brivitia.Dominios.Reglas.Cuentas = New Reglas.Cuentas()
                Dim datos As Brivitia.Dominios.Entidades.Cuenta
                ' The account is looked up by the entity's Cuenta, IdTipoImpuesto and IdMunicipio,
                ' each turned into text and parsed. A value that is not numeric throws, and the
                ' Catch below reports it.
                datos = idcobroreglas.GetUno(long.Parse(CType(_entidad, Dominios.Entidades.DeudaGenerica).Cuenta.ToString), integer.Parse(CType(_entidad, Dominios.Entidades.DeudaGenerica).IdTipoImpuesto.ToString), integer.Parse(CType(_entidad, Dominios.Entidades.DeudaGenerica).IdMunicipio.ToString))
                idcuenta = datos.IdCobroExpress

                Dim fechavencimiento As DateTime
                fechavencimiento = New Reglas.Acuerdos().GetVencimiento(datos.Cuenta, datos.IdTipoImpuesto, datos.IdMunicipio, marcamodelo)

                ' When GetVencimiento gives Nothing, the payment date falls back to the current
                ' time.
                If Not fechavencimiento = Nothing Then
                    dtpFechaCobro.Text = fechavencimiento.ToString()

                Else
                    dtpFechaCobro.Value = DateTime.Now
                End If


                txtImporteCobrado.Text = txtImporteAprox.Text

            Else
                ' The picker is reset to its minimum and unchecked, so Aceptar clears FechaPago.
                dtpFechaCobro.Value = dtpFechaCobro.MinDate
                dtpFechaCobro.Checked = False
                txtImporteCobrado.Text = "0.00"
            End If

        Catch ex As Exception
            ' Any failure is only shown to the user, and the checkbox keeps its new state.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

End Class
End Namespace
