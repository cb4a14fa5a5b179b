' Detail form for a real-estate debt record. On load it binds the entity to the controls and
' leaves the date pickers unchecked for dates that are unset. On accept it writes each unchecked
' picker back as an unset date before the base save. A checkbox fills or clears the collection
' date and the collected amount.
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Dominios.Entidades
Namespace Brivitia.Dominios.Win
Public Class PlanDeCuentasInmobiliarioDetalle
    Inherits BaseDetalle

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' The entity passed here is the one that OnLoad binds and Aceptar edits.
    ''' </summary>
    Public Sub New(ByVal entidad As Entidades.InmobiliarioDeuda)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Dim oReglaLocalidades As New Localidades()
        oReglaLocalidades.GetAll()
        MyBase.BindearControles(_entidad)
        Dim deudaInmobiliaria As Entidades.InmobiliarioDeuda = CType(_entidad, Entidades.InmobiliarioDeuda)

        ' In VB, comparing a Date to Nothing tests for its default value, so an unset date leaves
        ' its picker unchecked.
        If deudaInmobiliaria.FechaActualizadoAl = Nothing Then
            dtpActualizadoAl.Checked = False
        End If
        If deudaInmobiliaria.FechaPago = Nothing Then
            dtpFechaCobro.Checked = False
        End If
        If deudaInmobiliaria.FechaVencimiento = Nothing Then
            dtpVencimientoCuota.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Supplies the rules object that the base form uses for this entity type.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Dominios.Reglas.InmobiliarioDeuda()
    End Function
    Protected Overrides Sub Aceptar()
        ' An unchecked picker stores the default date, which is the same value OnLoad treats as
        ' unset. This must run before MyBase.Aceptar so the base save sees the cleared dates.
        If dtpActualizadoAl.Checked = False Then
            CType(_entidad, Entidades.InmobiliarioDeuda).FechaActualizadoAl = Nothing
        End If
        If dtpFechaCobro.Checked = False Then
            CType(_entidad, Entidades.InmobiliarioDeuda).FechaPago = Nothing
        End If
        If dtpVencimientoCuota.Checked = False Then
            CType(_entidad, Entidades.InmobiliarioDeuda).FechaVencimiento = Nothing
        End If
        MyBase.Aceptar()
    End Sub

    Private Sub chbDarDeBaja_CheckedStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDarDeBaja.CheckStateChanged
        Try
            If chbDarDeBaja.Checked Then
                Dim porParametroPartida As String = txtMarcaModelo.Text
                Dim rnParticular As New Dominios.Reglas.Inmobiliario()
                rnParticular.GetUno(Long.Parse(CType(_entidad, Entidades.InmobiliarioDeuda).Partida.ToString()), Integer.Parse(CType(_entidad, Entidades.InmobiliarioDeuda).IdTipoImpuesto.ToString()), Integer.Parse(CType(_entidad, Entidades.InmobiliarioDeuda).IdMunicipio.ToString()))
                Dim Fecha As Date = Nothing
                If Fecha <> Nothing Then
                    dtpFechaCobro.Text = Fecha.ToString()
                Else
                    dtpFechaCobro.Value = Date.Now

                End If
                ' Marking the debt as paid copies the approximate amount into the collected
                ' amount.
                txtImporteCobrado.Text = txtImporteAprox.Text
            Else
                ' Unmarking resets the collected amount to "0.00" and leaves the collection date
                ' unchecked, which Aceptar then saves as unset.
                dtpFechaCobro.Value = dtpFechaCobro.MinDate
                txtImporteCobrado.Text = "0.00"
                dtpFechaCobro.Value = Date.Now
                dtpFechaCobro.Checked = False
            End If
        Catch ex As Exception
            ' Any failure, such as a parse error, is shown in an information box titled with the
            ' form's caption.
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
End Namespace
