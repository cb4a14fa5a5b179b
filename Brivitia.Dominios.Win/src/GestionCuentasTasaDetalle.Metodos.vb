' Loads the debts, management records and alerts of one account, keyed by the Cuenta,
' IdTipoImpuesto and IdMunicipio of _entidad, into the grids of a detail form. RefrescarPGA is the
' main refresh path: it checks the tax type's EsGenerico flag to choose which debt rules to query,
' stores the results on the entity, then rebinds the management and alert grids and the
' promise-of-payment label. AlertasAdministrar handles alert changes and reloads afterwards.
' TotalDeuda sums the debt rows into a text box, and ConectarTeleprom checks that the _URL
' endpoint can be reached.
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Dominios.Win.Ayudantes

Imports Brivitia.Entidades
Imports Brivitia.Win
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabControl
Imports Brivitia.Controles
Imports System.Net
Namespace Brivitia.Dominios.Win
Partial Public Class GestionCuentasTasaDetalle

    Inherits Dominios.Win.BaseDetalle

#Region "Atributos"

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' Tells AlertasAdministrar which alert operation to run; ActivarDesactivar flips the alert's
    ''' Desactivar flag instead of opening a dialog.
    ''' </summary>
    Private Enum Estado
        Insertar
        Modificar
        Eliminar
        ActivarDesactivar
    End Enum

#End Region
  
#Region "Metodos"

    Private Sub RefrescarPGA()

        ' When the account is empty, only Deudas, Gestiones and Alertas are reset to empty lists;
        ' the grids and label keep whatever they showed before.
        If String.IsNullOrEmpty(_entidad.Cuenta.ToString()) Then
            _entidad.Deudas = New List(Of Deuda)
            _entidad.Gestiones = New List(Of GestionCuenta)
            _entidad.Alertas = New List(Of AlertaCuenta)
        Else
            ' Only one of Deudas or DeudasGenericas is refreshed and bound to dgvPlanPagos,
            ' depending on whether the tax type is generic.
            If New TiposImpuestos().GetUno(_entidad.IdTipoImpuesto).EsGenerico Then
                _entidad.DeudasGenericas = New DeudasGenericas().GetDeUnDato(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
                dgvPlanPagos.DataSource = _entidad.DeudasGenericas
            Else
                _entidad.Deudas = New Deudas().GetDeUnDato(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
                dgvPlanPagos.DataSource = _entidad.Deudas
            End If
            _entidad.Gestiones = New GestionesCuentas().GetDeUnDato(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
            _entidad.Alertas = New AlertasCuentas().GetDeUnaCuenta(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)

            ' Both loaders query the rules again through GetAll rather than binding the lists just
            ' stored on the entity.
            CargarGestiones()

            CargarAlertas()

            ' The label appears only when at least one installment is pending, and only then is
            ' its text looked up.
            lblPromesaDePagoActiva.Visible = HayPromesasDePagosPendientes()
            If lblPromesaDePagoActiva.Visible = True Then
                lblPromesaDePagoActiva.Text = TipoDePromesaActiva()
            End If
        End If

      
    End Sub

    Private Sub CargarDeudas()

        Dim Deudas As New List(Of Deuda)
        Deudas = New Reglas.Deudas().GetDeUnDato(Long.Parse(_entidad.Cuenta.ToString()), Integer.Parse(_entidad.IdTipoImpuesto.ToString()), Integer.Parse(_entidad.IdMunicipio.ToString()))
        dgvPlanPagos.DataSource = Deudas
        ' Columns are looked up by name after binding, so the bound type must expose properties
        ' with these names.
        dgvPlanPagos.Columns("ImporteActual").Visible = False
        dgvPlanPagos.Columns("Importe").Visible = False
    End Sub

    Private Sub CargarDeudasGenericas()

        Dim Deudas As New List(Of DeudaGenerica)
        Deudas = New Reglas.DeudasGenericas().GetDeUnDato(Long.Parse(_entidad.Cuenta.ToString()), Integer.Parse(_entidad.IdTipoImpuesto.ToString()), Integer.Parse(_entidad.IdMunicipio.ToString()))
        dgvPlanPagos.DataSource = Deudas
        dgvPlanPagos.Columns("ppImporteAproximado").Visible = False
    End Sub

    Private Sub CargarAlertas()
        ' The check box value goes to GetAll as the fourth argument, so toggling it changes which
        ' alerts the query returns.
        dgvAlertas.DataSource = New Reglas.AlertasCuentas().GetAll(Long.Parse(_entidad.Cuenta.ToString()), Integer.Parse(_entidad.IdTipoImpuesto.ToString()), Integer.Parse(_entidad.IdMunicipio.ToString()), chbOcultarAlertasPP.Checked)
    End Sub

    Private Sub CargarGestiones()
        dgvGestiones.DataSource = New Reglas.GestionesCuentas().GetAll(Long.Parse(_entidad.Cuenta.ToString()), Integer.Parse(_entidad.IdTipoImpuesto.ToString()), Integer.Parse(_entidad.IdMunicipio.ToString()))
    End Sub

    Private Sub AlertasAdministrar(ByVal estado As Estado)
        Dim reglasAlertas As New AlertasCuentas()
        Dim entidadAlerta As AlertaCuenta

        Select Case estado
            Case Estado.Insertar
                entidadAlerta = New AlertaCuenta
                entidadAlerta.Usuario = Usuario.Actual.Nombre
                entidadAlerta.Cuenta = _entidad
                Dim c As AlertasCuentasDetalle = New AlertasCuentasDetalle(entidadAlerta)
                c.StateForm = StateForm.Insert
                c.ShowDialog()
            Case Estado.Modificar
                ' Modify, delete and toggle all read the alert id from the grid's current row, so
                ' a row must be selected.
                entidadAlerta = New AlertasCuentas().GetUno(Long.Parse(dgvAlertas.CurrentRow.Cells("alidAlerta").Value.ToString()))
                Dim c As AlertasCuentasDetalle = New AlertasCuentasDetalle(entidadAlerta)
                c.StateForm = StateForm.Update
                c.ShowDialog()
            Case Estado.Eliminar
                If MessageBox.Show("Desea eliminar el alerta?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    entidadAlerta = New AlertasCuentas().GetUno(Long.Parse(dgvAlertas.CurrentRow.Cells("alidAlerta").Value.ToString()))
                    reglasAlertas.Borrar(entidadAlerta)
                    MessageBox.Show("El alerta ha sido eliminada exitosamente!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Case Estado.ActivarDesactivar
                entidadAlerta = New AlertasCuentas().GetUno(Long.Parse(dgvAlertas.CurrentRow.Cells("alidAlerta").Value.ToString()))
                ' Reactivating happens at once. Deactivating an alert whose FechaAlerta is still
                ' in the future asks for confirmation, and answering No leaves before Actualizar
                ' and before the reload below.
                If entidadAlerta.Desactivar Then
                    entidadAlerta.Desactivar = False
                Else
                    If entidadAlerta.FechaAlerta > DateTime.Now Then
                        If MessageBox.Show("La fecha de la Alerta aun no se ha cumplido. Esta seguro que desea desactivarla?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then
                            Exit Sub
                        End If
                    End If
                    entidadAlerta.Desactivar = True
                End If
                reglasAlertas.Actualizar(entidadAlerta)
        End Select
        ' Every completed path, including a declined deletion or a closed dialog, reloads the
        ' entity's alerts and rebinds the grid, so dialog edits show up.
        _entidad.Alertas = reglasAlertas.GetDeUnaCuenta(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
        CargarAlertas()
    End Sub

    Private Sub CargarDgvAlertas_TipoNotificacion()
        For Each tmpRow As DataGridViewRow In dgvAlertas.Rows
            ' Each alTipoNotificacion cell must hold a TipoNotificacion object, or CType throws.
            ' Its id is copied as text into the TipoNotificacion column.
            tmpRow.Cells("TipoNotificacion").Value = CType(tmpRow.Cells("alTipoNotificacion").Value, TipoNotificacion).IdTipoNotificacion.ToString()
        Next
        dgvAlertas.Refresh()
    End Sub

    Private Function HayPromesasDePagosPendientes() As Boolean
        Dim resultado As Boolean = True

        ' A count of zero or less gives False. Any positive count keeps the default True.
        Dim cantidadCuotasPendiente As Integer = New AcuerdosDetalles().cantidadCuotasPendientesPorDato(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)

        If cantidadCuotasPendiente <= 0 Then
            resultado = False
        End If

        Return resultado
    End Function

    Private Function TipoDePromesaActiva() As String

        ' The value "O" maps to the online text. Every other value, including Nothing, which VB
        ' compares as an empty string, maps to the postal text.
        Dim tipo As String = IIf(New Reglas.Acuerdos().GetTipoPromesaActiva(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio) = "O", "Promesa de Pago - Online", "Promesa de Pago - Postal")

        Return tipo

    End Function

    Private Sub ConectarTeleprom()

        Dim myReq As WebRequest
        ' The response is closed immediately because only reachability matters. A WebException
        ' with no response, such as a connection failure, shows the error. An HTTP error that
        ' returns a response is closed without any message. Other exception types are not caught.
        myReq = WebRequest.CreateDefault(New Uri(_URL))
        myReq.Method = "GET"

        Try
            myReq.GetResponse().Close()
        Catch ex As WebException
            If ex.Response Is Nothing Then
                MessageBox.Show(404 & "-No hay conexión con TELEPROM", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ex.Response.Close()
            End If
        End Try
    End Sub

    Private Sub TotalDeuda()

        Dim ReglasTipoImp As TiposImpuestos = New TiposImpuestos
        Dim EntidadTipoImp As Entidades.TipoImpuesto = ReglasTipoImp.GetUno(_entidad.IdTipoImpuesto)
        Dim dt As New DataTable

        ' Generic tax types add up the ImporteActual column, and the others add up Importe1. For
        ' example, rows of 100.50 and 49.50 give 150.00, formatted with the current culture.
        If EntidadTipoImp.EsGenerico = True Then
            Dim deudasGen As New Reglas.DeudasGenericas()
            dt = deudasGen.GetTotalDeuda(Long.Parse(_entidad.Cuenta.ToString()), Integer.Parse(_entidad.IdTipoImpuesto.ToString()), Integer.Parse(_entidad.IdMunicipio.ToString()))
        Else
            Dim deudas As New Reglas.Deudas()
            dt = deudas.GetTotalDeuda(Long.Parse(_entidad.Cuenta.ToString()), Integer.Parse(_entidad.IdTipoImpuesto.ToString()), Integer.Parse(_entidad.IdMunicipio.ToString()))
        End If
       
        Dim dcm_TotalDeuda As Decimal = 0
        For Each drw As DataRow In dt.Rows
            If EntidadTipoImp.EsGenerico = True Then
                ' A null cell becomes an empty string here, and Decimal.Parse throws on it. Values
                ' are parsed with the current culture, so they round-trip only if that culture's
                ' format matches.
                dcm_TotalDeuda = dcm_TotalDeuda + Decimal.Parse(drw("ImporteActual").ToString())
            Else
                dcm_TotalDeuda = dcm_TotalDeuda + Decimal.Parse(drw("Importe1").ToString())
            End If
        Next
        txtTotalDeuda.Text = dcm_TotalDeuda.ToString()

        Dim cantPagosCorrectos As Integer
        Dim reglaAlertas As New AlertasCuentas()
        cantPagosCorrectos = dt.Rows.Count

    End Sub

    ''' <summary>
    ''' When checked, the grid shows the results of GetDeudasConPagos. When unchecked, it shows the
    ''' full GetDeUnDato list. Both calls go through the non-generic Deudas rules whatever the tax
    ''' type is.
    ''' </summary>
    Private Sub chbPeriodosPagos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPeriodosPagos.CheckedChanged

        Try

            Dim regla As New Reglas.Deudas
            Dim deudas As New List(Of Deuda)

            If chbPeriodosPagos.Checked Then

                deudas = regla.GetDeudasConPagos(Long.Parse(_entidad.Cuenta.ToString()), Integer.Parse(_entidad.IdTipoImpuesto.ToString()), Integer.Parse(_entidad.IdMunicipio.ToString()))

            Else

                deudas = regla.GetDeUnDato(Long.Parse(_entidad.Cuenta.ToString()), Integer.Parse(_entidad.IdTipoImpuesto.ToString()), Integer.Parse(_entidad.IdMunicipio.ToString()))

            End If

            dgvPlanPagos.DataSource = deudas

        Catch ex As Exception

            ' Any failure in the query or the binding is reported as an information message, and
            ' the grid keeps its previous data source.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

#End Region

End Class
End Namespace
